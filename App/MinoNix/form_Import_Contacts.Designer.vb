Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Import_Contacts
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Import_Contacts))
        Me.Wizard1 = New DevComponents.DotNetBar.Wizard()
        Me.WizardPageIntro = New DevComponents.DotNetBar.WizardPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WizardPageFiles = New DevComponents.DotNetBar.WizardPage()
        Me.PanelEx_Files = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel_ImportFrom = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txt_File_ImportName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_ImportFile = New DevComponents.DotNetBar.ButtonX()
        Me.WizardPage_Fields = New DevComponents.DotNetBar.WizardPage()
        Me.PanelExFieldMap = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lbl_Record_Info = New System.Windows.Forms.Label()
        Me.rbtn_Records_Back = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Records_Next = New DevComponents.DotNetBar.ButtonX()
        Me.ListView_Data = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupPanel_Field_Select = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rbtn_Field_Update1 = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Field_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ListBox_Data = New System.Windows.Forms.ListBox()
        Me.rbtn_Field_ResetAll = New DevComponents.DotNetBar.ButtonX()
        Me.WizardPage_Links = New DevComponents.DotNetBar.WizardPage()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel13 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lbl_Record_LinkIndex = New System.Windows.Forms.Label()
        Me.rbtn_Records_Back_Link = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Records_Next_Link = New DevComponents.DotNetBar.ButtonX()
        Me.ListView_Links = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupPanel14 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rbtn_Link_Add = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Link_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel15 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ListBox_Link = New System.Windows.Forms.ListBox()
        Me.rbtn_Link_ResetAll = New DevComponents.DotNetBar.ButtonX()
        Me.WizardPage_Done = New DevComponents.DotNetBar.WizardPage()
        Me.PanelEx_Processing = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel12 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lbl_Progress = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox_Ready = New System.Windows.Forms.PictureBox()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PictureBox_Importing = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Done = New System.Windows.Forms.PictureBox()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Wizard1.SuspendLayout()
        Me.WizardPageIntro.SuspendLayout()
        Me.WizardPageFiles.SuspendLayout()
        Me.PanelEx_Files.SuspendLayout()
        Me.GroupPanel_ImportFrom.SuspendLayout()
        Me.WizardPage_Fields.SuspendLayout()
        Me.PanelExFieldMap.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel_Field_Select.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.WizardPage_Links.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.GroupPanel13.SuspendLayout()
        Me.GroupPanel14.SuspendLayout()
        Me.GroupPanel15.SuspendLayout()
        Me.WizardPage_Done.SuspendLayout()
        Me.PanelEx_Processing.SuspendLayout()
        Me.GroupPanel12.SuspendLayout()
        CType(Me.PictureBox_Ready, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Importing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Done, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Wizard1
        '
        Me.Wizard1.BackButtonWidth = 86
        Me.Wizard1.BackColor = System.Drawing.Color.Gray
        Me.Wizard1.CancelButtonWidth = 86
        Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.FinishButtonTabIndex = 3
        Me.Wizard1.FinishButtonWidth = 86
        '
        '
        '
        Me.Wizard1.FooterStyle.BackColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BackColorGradientAngle = 90
        Me.Wizard1.FooterStyle.BorderBottomWidth = 1
        Me.Wizard1.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderLeftWidth = 1
        Me.Wizard1.FooterStyle.BorderRightWidth = 1
        Me.Wizard1.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderTopWidth = 1
        Me.Wizard1.FooterStyle.Class = ""
        Me.Wizard1.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HeaderCaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderDescriptionIndent = 51
        Me.Wizard1.HeaderImageSize = New System.Drawing.Size(56, 48)
        '
        '
        '
        Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
        Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
        Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
        Me.Wizard1.HeaderStyle.BorderRightWidth = 1
        Me.Wizard1.HeaderStyle.BorderTopWidth = 1
        Me.Wizard1.HeaderStyle.Class = ""
        Me.Wizard1.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HelpButtonVisible = False
        Me.Wizard1.HelpButtonWidth = 86
        Me.Wizard1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.NextButtonWidth = 86
        Me.Wizard1.Size = New System.Drawing.Size(639, 424)
        Me.Wizard1.TabIndex = 0
        Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageIntro, Me.WizardPageFiles, Me.WizardPage_Fields, Me.WizardPage_Links, Me.WizardPage_Done})
        '
        'WizardPageIntro
        '
        Me.WizardPageIntro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageIntro.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPageIntro.Controls.Add(Me.Label1)
        Me.WizardPageIntro.InteriorPage = False
        Me.WizardPageIntro.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageIntro.Name = "WizardPageIntro"
        Me.WizardPageIntro.Size = New System.Drawing.Size(639, 378)
        '
        '
        '
        Me.WizardPageIntro.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageIntro.Style.BackgroundImage = CType(resources.GetObject("WizardPageIntro.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPageIntro.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.WizardPageIntro.Style.Class = ""
        Me.WizardPageIntro.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageIntro.StyleMouseDown.Class = ""
        Me.WizardPageIntro.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageIntro.StyleMouseOver.Class = ""
        Me.WizardPageIntro.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageIntro.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(29, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 146)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'WizardPageFiles
        '
        Me.WizardPageFiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageFiles.AntiAlias = False
        Me.WizardPageFiles.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPageFiles.Controls.Add(Me.PanelEx_Files)
        Me.WizardPageFiles.InteriorPage = False
        Me.WizardPageFiles.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageFiles.Name = "WizardPageFiles"
        Me.WizardPageFiles.Size = New System.Drawing.Size(639, 378)
        '
        '
        '
        Me.WizardPageFiles.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageFiles.Style.Class = ""
        Me.WizardPageFiles.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageFiles.StyleMouseDown.Class = ""
        Me.WizardPageFiles.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageFiles.StyleMouseOver.Class = ""
        Me.WizardPageFiles.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageFiles.TabIndex = 8
        '
        'PanelEx_Files
        '
        Me.PanelEx_Files.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Files.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Files.Controls.Add(Me.GroupPanel_ImportFrom)
        Me.PanelEx_Files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Files.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Files.Name = "PanelEx_Files"
        Me.PanelEx_Files.Size = New System.Drawing.Size(639, 378)
        Me.PanelEx_Files.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Files.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Files.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Files.Style.BackgroundImage = CType(resources.GetObject("PanelEx_Files.Style.BackgroundImage"), System.Drawing.Image)
        Me.PanelEx_Files.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Right
        Me.PanelEx_Files.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Files.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Files.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Files.Style.GradientAngle = 90
        Me.PanelEx_Files.TabIndex = 6
        '
        'GroupPanel_ImportFrom
        '
        Me.GroupPanel_ImportFrom.CanvasColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ImportFrom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ImportFrom.Controls.Add(Me.txt_File_ImportName)
        Me.GroupPanel_ImportFrom.Controls.Add(Me.rbtn_ImportFile)
        Me.GroupPanel_ImportFrom.Location = New System.Drawing.Point(16, 12)
        Me.GroupPanel_ImportFrom.Name = "GroupPanel_ImportFrom"
        Me.GroupPanel_ImportFrom.Size = New System.Drawing.Size(606, 122)
        '
        '
        '
        Me.GroupPanel_ImportFrom.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_ImportFrom.Style.BackColorGradientAngle = 90
        Me.GroupPanel_ImportFrom.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_ImportFrom.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportFrom.Style.BorderBottomWidth = 1
        Me.GroupPanel_ImportFrom.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_ImportFrom.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportFrom.Style.BorderLeftWidth = 1
        Me.GroupPanel_ImportFrom.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportFrom.Style.BorderRightWidth = 1
        Me.GroupPanel_ImportFrom.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportFrom.Style.BorderTopWidth = 1
        Me.GroupPanel_ImportFrom.Style.Class = ""
        Me.GroupPanel_ImportFrom.Style.CornerDiameter = 4
        Me.GroupPanel_ImportFrom.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ImportFrom.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ImportFrom.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ImportFrom.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_ImportFrom.StyleMouseDown.Class = ""
        Me.GroupPanel_ImportFrom.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_ImportFrom.StyleMouseOver.Class = ""
        Me.GroupPanel_ImportFrom.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_ImportFrom.TabIndex = 4
        Me.GroupPanel_ImportFrom.Text = "Choose the file you wish to import"
        '
        'txt_File_ImportName
        '
        '
        '
        '
        Me.txt_File_ImportName.Border.Class = "TextBoxBorder"
        Me.txt_File_ImportName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_File_ImportName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_File_ImportName.Location = New System.Drawing.Point(17, 29)
        Me.txt_File_ImportName.Name = "txt_File_ImportName"
        Me.txt_File_ImportName.Size = New System.Drawing.Size(565, 23)
        Me.txt_File_ImportName.TabIndex = 0
        Me.txt_File_ImportName.WatermarkText = "Enter or choose the text file you wish to import..."
        '
        'rbtn_ImportFile
        '
        Me.rbtn_ImportFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_ImportFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_ImportFile.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_ImportFile.Location = New System.Drawing.Point(495, 58)
        Me.rbtn_ImportFile.Name = "rbtn_ImportFile"
        Me.rbtn_ImportFile.Size = New System.Drawing.Size(87, 23)
        Me.rbtn_ImportFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_ImportFile.TabIndex = 1
        Me.rbtn_ImportFile.Text = "Open..."
        '
        'WizardPage_Fields
        '
        Me.WizardPage_Fields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Fields.AntiAlias = False
        Me.WizardPage_Fields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Fields.Controls.Add(Me.PanelExFieldMap)
        Me.WizardPage_Fields.InteriorPage = False
        Me.WizardPage_Fields.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Fields.Name = "WizardPage_Fields"
        Me.WizardPage_Fields.Size = New System.Drawing.Size(639, 378)
        '
        '
        '
        Me.WizardPage_Fields.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage_Fields.Style.Class = ""
        Me.WizardPage_Fields.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Fields.StyleMouseDown.Class = ""
        Me.WizardPage_Fields.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Fields.StyleMouseOver.Class = ""
        Me.WizardPage_Fields.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPage_Fields.TabIndex = 9
        '
        'PanelExFieldMap
        '
        Me.PanelExFieldMap.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExFieldMap.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExFieldMap.Controls.Add(Me.LabelX5)
        Me.PanelExFieldMap.Controls.Add(Me.LabelX3)
        Me.PanelExFieldMap.Controls.Add(Me.GroupPanel3)
        Me.PanelExFieldMap.Controls.Add(Me.ListView_Data)
        Me.PanelExFieldMap.Controls.Add(Me.GroupPanel_Field_Select)
        Me.PanelExFieldMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExFieldMap.Location = New System.Drawing.Point(0, 0)
        Me.PanelExFieldMap.Name = "PanelExFieldMap"
        Me.PanelExFieldMap.Size = New System.Drawing.Size(639, 378)
        Me.PanelExFieldMap.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExFieldMap.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExFieldMap.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExFieldMap.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExFieldMap.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExFieldMap.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExFieldMap.Style.GradientAngle = 90
        Me.PanelExFieldMap.TabIndex = 0
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(16, 34)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(681, 23)
        Me.LabelX5.TabIndex = 11
        Me.LabelX5.Text = "Connect your data to contact fields"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 12)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(698, 24)
        Me.LabelX3.TabIndex = 10
        Me.LabelX3.Text = "Connect your data to contact fields"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.lbl_Record_Info)
        Me.GroupPanel3.Controls.Add(Me.rbtn_Records_Back)
        Me.GroupPanel3.Controls.Add(Me.rbtn_Records_Next)
        Me.GroupPanel3.Location = New System.Drawing.Point(16, 285)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(313, 51)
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
        Me.GroupPanel3.TabIndex = 7
        Me.GroupPanel3.Text = "Preview Records"
        '
        'lbl_Record_Info
        '
        Me.lbl_Record_Info.Location = New System.Drawing.Point(100, 3)
        Me.lbl_Record_Info.Name = "lbl_Record_Info"
        Me.lbl_Record_Info.Size = New System.Drawing.Size(202, 23)
        Me.lbl_Record_Info.TabIndex = 7
        Me.lbl_Record_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtn_Records_Back
        '
        Me.rbtn_Records_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Records_Back.Image = CType(resources.GetObject("rbtn_Records_Back.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back.Location = New System.Drawing.Point(7, 3)
        Me.rbtn_Records_Back.Name = "rbtn_Records_Back"
        Me.rbtn_Records_Back.Size = New System.Drawing.Size(40, 23)
        Me.rbtn_Records_Back.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Records_Back.TabIndex = 6
        '
        'rbtn_Records_Next
        '
        Me.rbtn_Records_Next.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Records_Next.Image = CType(resources.GetObject("rbtn_Records_Next.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next.Location = New System.Drawing.Point(54, 3)
        Me.rbtn_Records_Next.Name = "rbtn_Records_Next"
        Me.rbtn_Records_Next.Size = New System.Drawing.Size(40, 23)
        Me.rbtn_Records_Next.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Records_Next.TabIndex = 5
        '
        'ListView_Data
        '
        '
        '
        '
        Me.ListView_Data.Border.Class = "ListViewBorder"
        Me.ListView_Data.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ListView_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView_Data.FullRowSelect = True
        Me.ListView_Data.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Data.Location = New System.Drawing.Point(336, 80)
        Me.ListView_Data.MultiSelect = False
        Me.ListView_Data.Name = "ListView_Data"
        Me.ListView_Data.Size = New System.Drawing.Size(291, 288)
        Me.ListView_Data.TabIndex = 2
        Me.ListView_Data.UseCompatibleStateImageBehavior = False
        Me.ListView_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 42
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Field"
        Me.ColumnHeader2.Width = 157
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Import From"
        Me.ColumnHeader3.Width = 173
        '
        'GroupPanel_Field_Select
        '
        Me.GroupPanel_Field_Select.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Field_Select.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_Update1)
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_Reset)
        Me.GroupPanel_Field_Select.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_ResetAll)
        Me.GroupPanel_Field_Select.Location = New System.Drawing.Point(16, 63)
        Me.GroupPanel_Field_Select.Name = "GroupPanel_Field_Select"
        Me.GroupPanel_Field_Select.Size = New System.Drawing.Size(313, 216)
        '
        '
        '
        Me.GroupPanel_Field_Select.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Field_Select.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Field_Select.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Field_Select.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Field_Select.Style.BorderBottomWidth = 1
        Me.GroupPanel_Field_Select.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Field_Select.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Field_Select.Style.BorderLeftWidth = 1
        Me.GroupPanel_Field_Select.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Field_Select.Style.BorderRightWidth = 1
        Me.GroupPanel_Field_Select.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Field_Select.Style.BorderTopWidth = 1
        Me.GroupPanel_Field_Select.Style.Class = ""
        Me.GroupPanel_Field_Select.Style.CornerDiameter = 4
        Me.GroupPanel_Field_Select.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Field_Select.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Field_Select.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Field_Select.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_Field_Select.StyleMouseDown.Class = ""
        Me.GroupPanel_Field_Select.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_Field_Select.StyleMouseOver.Class = ""
        Me.GroupPanel_Field_Select.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Field_Select.TabIndex = 1
        Me.GroupPanel_Field_Select.Text = "Field Connector"
        '
        'rbtn_Field_Update1
        '
        Me.rbtn_Field_Update1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_Update1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Field_Update1.Image = CType(resources.GetObject("rbtn_Field_Update1.Image"), System.Drawing.Image)
        Me.rbtn_Field_Update1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Field_Update1.Location = New System.Drawing.Point(244, 12)
        Me.rbtn_Field_Update1.Name = "rbtn_Field_Update1"
        Me.rbtn_Field_Update1.Size = New System.Drawing.Size(58, 128)
        Me.rbtn_Field_Update1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Field_Update1.TabIndex = 9
        Me.rbtn_Field_Update1.Text = "Connect"
        '
        'rbtn_Field_Reset
        '
        Me.rbtn_Field_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Field_Reset.Location = New System.Drawing.Point(244, 146)
        Me.rbtn_Field_Reset.Name = "rbtn_Field_Reset"
        Me.rbtn_Field_Reset.Size = New System.Drawing.Size(58, 23)
        Me.rbtn_Field_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Field_Reset.TabIndex = 5
        Me.rbtn_Field_Reset.Text = "Clear"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ListBox_Data)
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(233, 189)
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
        Me.GroupPanel2.TabIndex = 8
        Me.GroupPanel2.Text = "Import my information from:"
        '
        'ListBox_Data
        '
        Me.ListBox_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Data.FormattingEnabled = True
        Me.ListBox_Data.IntegralHeight = False
        Me.ListBox_Data.ItemHeight = 15
        Me.ListBox_Data.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Data.Name = "ListBox_Data"
        Me.ListBox_Data.Size = New System.Drawing.Size(227, 166)
        Me.ListBox_Data.TabIndex = 2
        '
        'rbtn_Field_ResetAll
        '
        Me.rbtn_Field_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_ResetAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Field_ResetAll.Location = New System.Drawing.Point(244, 169)
        Me.rbtn_Field_ResetAll.Name = "rbtn_Field_ResetAll"
        Me.rbtn_Field_ResetAll.Size = New System.Drawing.Size(58, 23)
        Me.rbtn_Field_ResetAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Field_ResetAll.TabIndex = 3
        Me.rbtn_Field_ResetAll.Text = "Clear All"
        '
        'WizardPage_Links
        '
        Me.WizardPage_Links.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Links.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Links.Controls.Add(Me.PanelEx6)
        Me.WizardPage_Links.InteriorPage = False
        Me.WizardPage_Links.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Links.Name = "WizardPage_Links"
        Me.WizardPage_Links.Size = New System.Drawing.Size(639, 378)
        '
        '
        '
        Me.WizardPage_Links.Style.Class = ""
        Me.WizardPage_Links.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Links.StyleMouseDown.Class = ""
        Me.WizardPage_Links.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Links.StyleMouseOver.Class = ""
        Me.WizardPage_Links.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPage_Links.TabIndex = 14
        Me.WizardPage_Links.Text = "WizardPage1"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx6.Controls.Add(Me.LabelX6)
        Me.PanelEx6.Controls.Add(Me.LabelX8)
        Me.PanelEx6.Controls.Add(Me.GroupPanel13)
        Me.PanelEx6.Controls.Add(Me.ListView_Links)
        Me.PanelEx6.Controls.Add(Me.GroupPanel14)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(639, 378)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 2
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(16, 34)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(698, 23)
        Me.LabelX6.TabIndex = 11
        Me.LabelX6.Text = "Connect to data that has website URLs (www.CompanySite.com) or document paths (c:" & _
            "\Documents and Settings\...)"
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(16, 12)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(698, 24)
        Me.LabelX8.TabIndex = 10
        Me.LabelX8.Text = "Import links to websites or documents"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupPanel13
        '
        Me.GroupPanel13.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel13.Controls.Add(Me.lbl_Record_LinkIndex)
        Me.GroupPanel13.Controls.Add(Me.rbtn_Records_Back_Link)
        Me.GroupPanel13.Controls.Add(Me.rbtn_Records_Next_Link)
        Me.GroupPanel13.Location = New System.Drawing.Point(16, 285)
        Me.GroupPanel13.Name = "GroupPanel13"
        Me.GroupPanel13.Size = New System.Drawing.Size(313, 51)
        '
        '
        '
        Me.GroupPanel13.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel13.Style.BackColorGradientAngle = 90
        Me.GroupPanel13.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel13.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel13.Style.BorderBottomWidth = 1
        Me.GroupPanel13.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel13.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel13.Style.BorderLeftWidth = 1
        Me.GroupPanel13.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel13.Style.BorderRightWidth = 1
        Me.GroupPanel13.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel13.Style.BorderTopWidth = 1
        Me.GroupPanel13.Style.Class = ""
        Me.GroupPanel13.Style.CornerDiameter = 4
        Me.GroupPanel13.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel13.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel13.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel13.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel13.StyleMouseDown.Class = ""
        Me.GroupPanel13.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel13.StyleMouseOver.Class = ""
        Me.GroupPanel13.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.TabIndex = 7
        Me.GroupPanel13.Text = "Preview Records"
        '
        'lbl_Record_LinkIndex
        '
        Me.lbl_Record_LinkIndex.Location = New System.Drawing.Point(97, 3)
        Me.lbl_Record_LinkIndex.Name = "lbl_Record_LinkIndex"
        Me.lbl_Record_LinkIndex.Size = New System.Drawing.Size(205, 23)
        Me.lbl_Record_LinkIndex.TabIndex = 7
        Me.lbl_Record_LinkIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtn_Records_Back_Link
        '
        Me.rbtn_Records_Back_Link.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back_Link.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Records_Back_Link.Image = CType(resources.GetObject("rbtn_Records_Back_Link.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back_Link.Location = New System.Drawing.Point(3, 3)
        Me.rbtn_Records_Back_Link.Name = "rbtn_Records_Back_Link"
        Me.rbtn_Records_Back_Link.Size = New System.Drawing.Size(40, 23)
        Me.rbtn_Records_Back_Link.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Records_Back_Link.TabIndex = 6
        '
        'rbtn_Records_Next_Link
        '
        Me.rbtn_Records_Next_Link.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next_Link.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Records_Next_Link.Image = CType(resources.GetObject("rbtn_Records_Next_Link.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next_Link.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next_Link.Location = New System.Drawing.Point(50, 3)
        Me.rbtn_Records_Next_Link.Name = "rbtn_Records_Next_Link"
        Me.rbtn_Records_Next_Link.Size = New System.Drawing.Size(40, 23)
        Me.rbtn_Records_Next_Link.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Records_Next_Link.TabIndex = 5
        '
        'ListView_Links
        '
        '
        '
        '
        Me.ListView_Links.Border.Class = "ListViewBorder"
        Me.ListView_Links.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ListView_Links.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView_Links.FullRowSelect = True
        Me.ListView_Links.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Links.Location = New System.Drawing.Point(336, 80)
        Me.ListView_Links.MultiSelect = False
        Me.ListView_Links.Name = "ListView_Links"
        Me.ListView_Links.Size = New System.Drawing.Size(291, 285)
        Me.ListView_Links.TabIndex = 2
        Me.ListView_Links.UseCompatibleStateImageBehavior = False
        Me.ListView_Links.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "#"
        Me.ColumnHeader10.Width = 42
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Link Name"
        Me.ColumnHeader11.Width = 160
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Import From"
        Me.ColumnHeader12.Width = 173
        '
        'GroupPanel14
        '
        Me.GroupPanel14.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_Add)
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_Reset)
        Me.GroupPanel14.Controls.Add(Me.GroupPanel15)
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_ResetAll)
        Me.GroupPanel14.Location = New System.Drawing.Point(16, 63)
        Me.GroupPanel14.Name = "GroupPanel14"
        Me.GroupPanel14.Size = New System.Drawing.Size(313, 216)
        '
        '
        '
        Me.GroupPanel14.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel14.Style.BackColorGradientAngle = 90
        Me.GroupPanel14.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel14.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel14.Style.BorderBottomWidth = 1
        Me.GroupPanel14.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel14.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel14.Style.BorderLeftWidth = 1
        Me.GroupPanel14.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel14.Style.BorderRightWidth = 1
        Me.GroupPanel14.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel14.Style.BorderTopWidth = 1
        Me.GroupPanel14.Style.Class = ""
        Me.GroupPanel14.Style.CornerDiameter = 4
        Me.GroupPanel14.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel14.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel14.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel14.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel14.StyleMouseDown.Class = ""
        Me.GroupPanel14.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel14.StyleMouseOver.Class = ""
        Me.GroupPanel14.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel14.TabIndex = 1
        Me.GroupPanel14.Text = "Field Connector"
        '
        'rbtn_Link_Add
        '
        Me.rbtn_Link_Add.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_Add.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Link_Add.Image = CType(resources.GetObject("rbtn_Link_Add.Image"), System.Drawing.Image)
        Me.rbtn_Link_Add.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Link_Add.Location = New System.Drawing.Point(244, 12)
        Me.rbtn_Link_Add.Name = "rbtn_Link_Add"
        Me.rbtn_Link_Add.Size = New System.Drawing.Size(58, 128)
        Me.rbtn_Link_Add.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Link_Add.TabIndex = 9
        Me.rbtn_Link_Add.Text = "Add"
        '
        'rbtn_Link_Reset
        '
        Me.rbtn_Link_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Link_Reset.Location = New System.Drawing.Point(244, 146)
        Me.rbtn_Link_Reset.Name = "rbtn_Link_Reset"
        Me.rbtn_Link_Reset.Size = New System.Drawing.Size(58, 23)
        Me.rbtn_Link_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Link_Reset.TabIndex = 5
        Me.rbtn_Link_Reset.Text = "Clear"
        '
        'GroupPanel15
        '
        Me.GroupPanel15.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel15.Controls.Add(Me.ListBox_Link)
        Me.GroupPanel15.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel15.Name = "GroupPanel15"
        Me.GroupPanel15.Size = New System.Drawing.Size(230, 189)
        '
        '
        '
        Me.GroupPanel15.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel15.Style.BackColorGradientAngle = 90
        Me.GroupPanel15.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel15.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel15.Style.BorderBottomWidth = 1
        Me.GroupPanel15.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel15.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel15.Style.BorderLeftWidth = 1
        Me.GroupPanel15.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel15.Style.BorderRightWidth = 1
        Me.GroupPanel15.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel15.Style.BorderTopWidth = 1
        Me.GroupPanel15.Style.Class = ""
        Me.GroupPanel15.Style.CornerDiameter = 4
        Me.GroupPanel15.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel15.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel15.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel15.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel15.StyleMouseDown.Class = ""
        Me.GroupPanel15.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel15.StyleMouseOver.Class = ""
        Me.GroupPanel15.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel15.TabIndex = 8
        Me.GroupPanel15.Text = "Import my information from:"
        '
        'ListBox_Link
        '
        Me.ListBox_Link.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Link.FormattingEnabled = True
        Me.ListBox_Link.IntegralHeight = False
        Me.ListBox_Link.ItemHeight = 15
        Me.ListBox_Link.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Link.Name = "ListBox_Link"
        Me.ListBox_Link.Size = New System.Drawing.Size(224, 166)
        Me.ListBox_Link.TabIndex = 1
        '
        'rbtn_Link_ResetAll
        '
        Me.rbtn_Link_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_ResetAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Link_ResetAll.Location = New System.Drawing.Point(244, 169)
        Me.rbtn_Link_ResetAll.Name = "rbtn_Link_ResetAll"
        Me.rbtn_Link_ResetAll.Size = New System.Drawing.Size(58, 23)
        Me.rbtn_Link_ResetAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rbtn_Link_ResetAll.TabIndex = 3
        Me.rbtn_Link_ResetAll.Text = "Clear All"
        '
        'WizardPage_Done
        '
        Me.WizardPage_Done.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Done.AntiAlias = False
        Me.WizardPage_Done.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Done.Controls.Add(Me.PanelEx_Processing)
        Me.WizardPage_Done.InteriorPage = False
        Me.WizardPage_Done.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Done.Name = "WizardPage_Done"
        Me.WizardPage_Done.Size = New System.Drawing.Size(639, 378)
        '
        '
        '
        Me.WizardPage_Done.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage_Done.Style.Class = ""
        Me.WizardPage_Done.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Done.StyleMouseDown.Class = ""
        Me.WizardPage_Done.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage_Done.StyleMouseOver.Class = ""
        Me.WizardPage_Done.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPage_Done.TabIndex = 10
        '
        'PanelEx_Processing
        '
        Me.PanelEx_Processing.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Processing.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Processing.Controls.Add(Me.GroupPanel12)
        Me.PanelEx_Processing.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx_Processing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Processing.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx_Processing.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Processing.Name = "PanelEx_Processing"
        Me.PanelEx_Processing.Size = New System.Drawing.Size(639, 378)
        Me.PanelEx_Processing.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Processing.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Processing.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Processing.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Processing.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Processing.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Processing.Style.GradientAngle = 90
        Me.PanelEx_Processing.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx_Processing.Style.MarginTop = 20
        Me.PanelEx_Processing.Style.WordWrap = True
        Me.PanelEx_Processing.TabIndex = 0
        Me.PanelEx_Processing.Text = "Select Finish to begin importing..."
        '
        'GroupPanel12
        '
        Me.GroupPanel12.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel12.Controls.Add(Me.lbl_Progress)
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Ready)
        Me.GroupPanel12.Controls.Add(Me.CheckBoxX1)
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Importing)
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Done)
        Me.GroupPanel12.Location = New System.Drawing.Point(39, 48)
        Me.GroupPanel12.Name = "GroupPanel12"
        Me.GroupPanel12.Size = New System.Drawing.Size(561, 262)
        '
        '
        '
        Me.GroupPanel12.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel12.Style.BackColorGradientAngle = 90
        Me.GroupPanel12.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel12.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel12.Style.BorderBottomWidth = 1
        Me.GroupPanel12.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel12.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel12.Style.BorderLeftWidth = 1
        Me.GroupPanel12.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel12.Style.BorderRightWidth = 1
        Me.GroupPanel12.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel12.Style.BorderTopWidth = 1
        Me.GroupPanel12.Style.Class = ""
        Me.GroupPanel12.Style.CornerDiameter = 4
        Me.GroupPanel12.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel12.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel12.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel12.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel12.StyleMouseDown.Class = ""
        Me.GroupPanel12.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel12.StyleMouseOver.Class = ""
        Me.GroupPanel12.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.TabIndex = 3
        Me.GroupPanel12.Text = "Import"
        '
        'lbl_Progress
        '
        '
        '
        '
        Me.lbl_Progress.BackgroundStyle.Class = ""
        Me.lbl_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Progress.Location = New System.Drawing.Point(336, 131)
        Me.lbl_Progress.Name = "lbl_Progress"
        Me.lbl_Progress.Size = New System.Drawing.Size(251, 23)
        Me.lbl_Progress.TabIndex = 6
        '
        'PictureBox_Ready
        '
        Me.PictureBox_Ready.Image = CType(resources.GetObject("PictureBox_Ready.Image"), System.Drawing.Image)
        Me.PictureBox_Ready.Location = New System.Drawing.Point(19, 20)
        Me.PictureBox_Ready.Name = "PictureBox_Ready"
        Me.PictureBox_Ready.Size = New System.Drawing.Size(250, 183)
        Me.PictureBox_Ready.TabIndex = 5
        Me.PictureBox_Ready.TabStop = False
        '
        'CheckBoxX1
        '
        '
        '
        '
        Me.CheckBoxX1.BackgroundStyle.Class = ""
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Location = New System.Drawing.Point(336, 101)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(216, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheckBoxX1.TabIndex = 3
        Me.CheckBoxX1.Text = "First row is labels"
        '
        'PictureBox_Importing
        '
        Me.PictureBox_Importing.Image = CType(resources.GetObject("PictureBox_Importing.Image"), System.Drawing.Image)
        Me.PictureBox_Importing.Location = New System.Drawing.Point(19, 20)
        Me.PictureBox_Importing.Name = "PictureBox_Importing"
        Me.PictureBox_Importing.Size = New System.Drawing.Size(250, 183)
        Me.PictureBox_Importing.TabIndex = 2
        Me.PictureBox_Importing.TabStop = False
        Me.PictureBox_Importing.Visible = False
        '
        'PictureBox_Done
        '
        Me.PictureBox_Done.Image = CType(resources.GetObject("PictureBox_Done.Image"), System.Drawing.Image)
        Me.PictureBox_Done.Location = New System.Drawing.Point(19, 20)
        Me.PictureBox_Done.Name = "PictureBox_Done"
        Me.PictureBox_Done.Size = New System.Drawing.Size(292, 183)
        Me.PictureBox_Done.TabIndex = 1
        Me.PictureBox_Done.TabStop = False
        Me.PictureBox_Done.Visible = False
        '
        'ProgressBarX1
        '
        '
        '
        '
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Location = New System.Drawing.Point(39, 334)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(561, 23)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBar_Processing"
        '
        'form_Import_Contacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 424)
        Me.Controls.Add(Me.Wizard1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Import_Contacts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "I m p o r t..."
        Me.Wizard1.ResumeLayout(False)
        Me.WizardPageIntro.ResumeLayout(False)
        Me.WizardPageFiles.ResumeLayout(False)
        Me.PanelEx_Files.ResumeLayout(False)
        Me.GroupPanel_ImportFrom.ResumeLayout(False)
        Me.WizardPage_Fields.ResumeLayout(False)
        Me.PanelExFieldMap.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel_Field_Select.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.WizardPage_Links.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.GroupPanel13.ResumeLayout(False)
        Me.GroupPanel14.ResumeLayout(False)
        Me.GroupPanel15.ResumeLayout(False)
        Me.WizardPage_Done.ResumeLayout(False)
        Me.PanelEx_Processing.ResumeLayout(False)
        Me.GroupPanel12.ResumeLayout(False)
        CType(Me.PictureBox_Ready, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Importing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Done, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPageIntro As DevComponents.DotNetBar.WizardPage
    Friend WithEvents WizardPageFiles As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rbtn_ImportFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_File_ImportName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel_ImportFrom As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PanelEx_Files As DevComponents.DotNetBar.PanelEx
    Friend WithEvents WizardPage_Fields As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelExFieldMap As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel_Field_Select As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ListView_Data As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbtn_Field_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Field_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Records_Back As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_Info As System.Windows.Forms.Label
    Friend WithEvents WizardPage_Done As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelEx_Processing As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents rbtn_Field_Update1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ListBox_Data As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox_Importing As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Done As System.Windows.Forms.PictureBox
    Friend WithEvents GroupPanel12 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PictureBox_Ready As System.Windows.Forms.PictureBox
    Friend WithEvents WizardPage_Links As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel13 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_LinkIndex As System.Windows.Forms.Label
    Friend WithEvents rbtn_Records_Back_Link As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next_Link As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListView_Links As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupPanel14 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Link_Add As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Link_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel15 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ListBox_Link As System.Windows.Forms.ListBox
    Friend WithEvents rbtn_Link_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Progress As DevComponents.DotNetBar.LabelX

End Class
End Namespace
