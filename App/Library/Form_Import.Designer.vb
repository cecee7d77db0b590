Namespace Library
Partial Class form_Import
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Import))
        Me.Wizard1 = New DevComponents.DotNetBar.Wizard
        Me.WizardPageIntro = New DevComponents.DotNetBar.WizardPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.WizardPageFiles = New DevComponents.DotNetBar.WizardPage
        Me.PanelEx_Files = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel_ImportTo = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txt_File_DestinationName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.rbtn_file_Destination = New DevComponents.DotNetBar.ButtonX
        Me.rdo_File_Destination_New = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.rdo_File_Destination_Current = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.GroupPanel_ImportFrom = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txt_File_ImportName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.rbtn_ImportFile = New DevComponents.DotNetBar.ButtonX
        Me.WizardPage_Names = New DevComponents.DotNetBar.WizardPage
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_Record_NameIndex = New System.Windows.Forms.Label
        Me.rbtn_Records_Back_Name = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Records_Next_Name = New DevComponents.DotNetBar.ButtonX
        Me.ListView_Name = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.rbtn_Name_Update1 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Name_Reset = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ListBox_Names = New System.Windows.Forms.ListBox
        Me.rbtn_Name_ResetAll = New DevComponents.DotNetBar.ButtonX
        Me.WizardPage_Addresses = New DevComponents.DotNetBar.WizardPage
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_Record_AddressIndex = New System.Windows.Forms.Label
        Me.rbtn_Records_Back_Address = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Records_Next_Address = New DevComponents.DotNetBar.ButtonX
        Me.ListView_Addresses = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.rbtn_Address_Update1 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Address_Reset = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ListBox_Address = New System.Windows.Forms.ListBox
        Me.rbtn_Address_ResetAll = New DevComponents.DotNetBar.ButtonX
        Me.WizardPage_Links = New DevComponents.DotNetBar.WizardPage
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel13 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_Record_LinkIndex = New System.Windows.Forms.Label
        Me.rbtn_Records_Back_Link = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Records_Next_Link = New DevComponents.DotNetBar.ButtonX
        Me.ListView_Links = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupPanel14 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.rbtn_Link_Add = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Link_Reset = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel15 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ListBox_Link = New System.Windows.Forms.ListBox
        Me.rbtn_Link_ResetAll = New DevComponents.DotNetBar.ButtonX
        Me.WizardPage_Fields = New DevComponents.DotNetBar.WizardPage
        Me.PanelExFieldMap = New DevComponents.DotNetBar.PanelEx
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_Record_Info = New System.Windows.Forms.Label
        Me.rbtn_Records_Back = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Records_Next = New DevComponents.DotNetBar.ButtonX
        Me.ListView_Data = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupPanel_Field_Select = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.rbtn_Field_Reset = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Field_Update1 = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ListBox_Data = New System.Windows.Forms.ListBox
        Me.rbtn_Field_ResetAll = New DevComponents.DotNetBar.ButtonX
        Me.WizardPage_Done = New DevComponents.DotNetBar.WizardPage
        Me.PanelEx_Processing = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel12 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.PictureBox_Ready = New System.Windows.Forms.PictureBox
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PictureBox_Importing = New System.Windows.Forms.PictureBox
        Me.PictureBox_Done = New System.Windows.Forms.PictureBox
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.Wizard1.SuspendLayout()
        Me.WizardPageIntro.SuspendLayout()
        Me.WizardPageFiles.SuspendLayout()
        Me.PanelEx_Files.SuspendLayout()
        Me.GroupPanel_ImportTo.SuspendLayout()
        Me.GroupPanel_ImportFrom.SuspendLayout()
        Me.WizardPage_Names.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        Me.GroupPanel8.SuspendLayout()
        Me.WizardPage_Addresses.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.WizardPage_Links.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.GroupPanel13.SuspendLayout()
        Me.GroupPanel14.SuspendLayout()
        Me.GroupPanel15.SuspendLayout()
        Me.WizardPage_Fields.SuspendLayout()
        Me.PanelExFieldMap.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel_Field_Select.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.WizardPage_Done.SuspendLayout()
        Me.PanelEx_Processing.SuspendLayout()
        Me.GroupPanel12.SuspendLayout()
        CType(Me.PictureBox_Ready, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Importing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Done, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Wizard1
        Me.Wizard1.BackColor = System.Drawing.Color.Gray
        Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.FinishButtonTabIndex = 3
        Me.Wizard1.FooterStyle.BackColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BackColorGradientAngle = 90
        Me.Wizard1.FooterStyle.BorderBottomWidth = 1
        Me.Wizard1.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderLeftWidth = 1
        Me.Wizard1.FooterStyle.BorderRightWidth = 1
        Me.Wizard1.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderTopWidth = 1
        Me.Wizard1.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
        Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
        Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
        Me.Wizard1.HeaderStyle.BorderRightWidth = 1
        Me.Wizard1.HeaderStyle.BorderTopWidth = 1
        Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HelpButtonVisible = False
        Me.Wizard1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Size = New System.Drawing.Size(624, 424)
        Me.Wizard1.TabIndex = 0
        Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageIntro, Me.WizardPageFiles, Me.WizardPage_Names, Me.WizardPage_Addresses, Me.WizardPage_Links, Me.WizardPage_Fields, Me.WizardPage_Done})
        'WizardPageIntro
        Me.WizardPageIntro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPageIntro.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPageIntro.Controls.Add(Me.Label1)
        Me.WizardPageIntro.Controls.Add(Me.Label3)
        Me.WizardPageIntro.InteriorPage = False
        Me.WizardPageIntro.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageIntro.Name = "WizardPageIntro"
        Me.WizardPageIntro.Size = New System.Drawing.Size(624, 378)
        Me.WizardPageIntro.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageIntro.Style.BackgroundImage = CType(resources.GetObject("WizardPageIntro.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPageIntro.Style.BorderColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.WizardPageIntro.TabIndex = 7
        'Label1
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(25, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 99)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        'Label3
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(404, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "To continue, click Next."
        'WizardPageFiles
        Me.WizardPageFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPageFiles.AntiAlias = False
        Me.WizardPageFiles.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPageFiles.Controls.Add(Me.PanelEx_Files)
        Me.WizardPageFiles.InteriorPage = False
        Me.WizardPageFiles.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageFiles.Name = "WizardPageFiles"
        Me.WizardPageFiles.Size = New System.Drawing.Size(624, 378)
        Me.WizardPageFiles.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageFiles.TabIndex = 8
        'PanelEx_Files
        Me.PanelEx_Files.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Files.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Files.Controls.Add(Me.GroupPanel_ImportTo)
        Me.PanelEx_Files.Controls.Add(Me.GroupPanel_ImportFrom)
        Me.PanelEx_Files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Files.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Files.Name = "PanelEx_Files"
        Me.PanelEx_Files.Size = New System.Drawing.Size(624, 378)
        Me.PanelEx_Files.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Files.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Files.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Files.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Files.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Files.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Files.Style.GradientAngle = 90
        Me.PanelEx_Files.TabIndex = 6
        'GroupPanel_ImportTo
        Me.GroupPanel_ImportTo.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ImportTo.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_ImportTo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ImportTo.Controls.Add(Me.txt_File_DestinationName)
        Me.GroupPanel_ImportTo.Controls.Add(Me.rbtn_file_Destination)
        Me.GroupPanel_ImportTo.Controls.Add(Me.rdo_File_Destination_New)
        Me.GroupPanel_ImportTo.Controls.Add(Me.rdo_File_Destination_Current)
        Me.GroupPanel_ImportTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel_ImportTo.Location = New System.Drawing.Point(23, 197)
        Me.GroupPanel_ImportTo.Name = "GroupPanel_ImportTo"
        Me.GroupPanel_ImportTo.Size = New System.Drawing.Size(578, 124)
        Me.GroupPanel_ImportTo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_ImportTo.Style.BackColorGradientAngle = 90
        Me.GroupPanel_ImportTo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_ImportTo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportTo.Style.BorderBottomWidth = 1
        Me.GroupPanel_ImportTo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_ImportTo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportTo.Style.BorderLeftWidth = 1
        Me.GroupPanel_ImportTo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportTo.Style.BorderRightWidth = 1
        Me.GroupPanel_ImportTo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ImportTo.Style.BorderTopWidth = 1
        Me.GroupPanel_ImportTo.Style.CornerDiameter = 4
        Me.GroupPanel_ImportTo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ImportTo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ImportTo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ImportTo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_ImportTo.TabIndex = 5
        Me.GroupPanel_ImportTo.Text = "Select the destination"
        Me.GroupPanel_ImportTo.TitleImage = CType(resources.GetObject("GroupPanel_ImportTo.TitleImage"), System.Drawing.Image)
        'txt_File_DestinationName
        Me.txt_File_DestinationName.Border.Class = "TextBoxBorder"
        Me.txt_File_DestinationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_File_DestinationName.Location = New System.Drawing.Point(53, 65)
        Me.txt_File_DestinationName.Name = "txt_File_DestinationName"
        Me.txt_File_DestinationName.Size = New System.Drawing.Size(431, 20)
        Me.txt_File_DestinationName.TabIndex = 6
        Me.txt_File_DestinationName.WatermarkText = "Enter or choose the name of the new pipeline..."
        'rbtn_file_Destination
        Me.rbtn_file_Destination.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_file_Destination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_file_Destination.Location = New System.Drawing.Point(490, 65)
        Me.rbtn_file_Destination.Name = "rbtn_file_Destination"
        Me.rbtn_file_Destination.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_file_Destination.TabIndex = 7
        Me.rbtn_file_Destination.Text = "Select a file..."
        'rdo_File_Destination_New
        Me.rdo_File_Destination_New.BackColor = System.Drawing.Color.Transparent
        Me.rdo_File_Destination_New.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_File_Destination_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_File_Destination_New.Location = New System.Drawing.Point(53, 36)
        Me.rdo_File_Destination_New.Name = "rdo_File_Destination_New"
        Me.rdo_File_Destination_New.Size = New System.Drawing.Size(199, 23)
        Me.rdo_File_Destination_New.TabIndex = 5
        Me.rdo_File_Destination_New.Text = "Import into a new pipeline..."
        'rdo_File_Destination_Current
        Me.rdo_File_Destination_Current.BackColor = System.Drawing.Color.Transparent
        Me.rdo_File_Destination_Current.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_File_Destination_Current.Checked = True
        Me.rdo_File_Destination_Current.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_File_Destination_Current.CheckValue = "Y"
        Me.rdo_File_Destination_Current.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_File_Destination_Current.Location = New System.Drawing.Point(53, 7)
        Me.rdo_File_Destination_Current.Name = "rdo_File_Destination_Current"
        Me.rdo_File_Destination_Current.Size = New System.Drawing.Size(199, 23)
        Me.rdo_File_Destination_Current.TabIndex = 4
        Me.rdo_File_Destination_Current.Text = "Merge into the current pipeline"
        'GroupPanel_ImportFrom
        Me.GroupPanel_ImportFrom.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ImportFrom.CanvasColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ImportFrom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ImportFrom.Controls.Add(Me.txt_File_ImportName)
        Me.GroupPanel_ImportFrom.Controls.Add(Me.rbtn_ImportFile)
        Me.GroupPanel_ImportFrom.Location = New System.Drawing.Point(23, 40)
        Me.GroupPanel_ImportFrom.Name = "GroupPanel_ImportFrom"
        Me.GroupPanel_ImportFrom.Size = New System.Drawing.Size(578, 122)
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
        Me.GroupPanel_ImportFrom.Style.CornerDiameter = 4
        Me.GroupPanel_ImportFrom.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ImportFrom.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ImportFrom.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ImportFrom.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_ImportFrom.TabIndex = 4
        Me.GroupPanel_ImportFrom.Text = "Choose the file you wish to import"
        Me.GroupPanel_ImportFrom.TitleImage = CType(resources.GetObject("GroupPanel_ImportFrom.TitleImage"), System.Drawing.Image)
        'txt_File_ImportName
        Me.txt_File_ImportName.Border.Class = "TextBoxBorder"
        Me.txt_File_ImportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_File_ImportName.Location = New System.Drawing.Point(53, 29)
        Me.txt_File_ImportName.Name = "txt_File_ImportName"
        Me.txt_File_ImportName.Size = New System.Drawing.Size(431, 20)
        Me.txt_File_ImportName.TabIndex = 0
        Me.txt_File_ImportName.WatermarkText = "Enter or choose the text file you wish to import..."
        'rbtn_ImportFile
        Me.rbtn_ImportFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_ImportFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_ImportFile.Location = New System.Drawing.Point(490, 29)
        Me.rbtn_ImportFile.Name = "rbtn_ImportFile"
        Me.rbtn_ImportFile.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_ImportFile.TabIndex = 1
        Me.rbtn_ImportFile.Text = "Open..."
        'WizardPage_Names
        Me.WizardPage_Names.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Names.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Names.Controls.Add(Me.PanelEx3)
        Me.WizardPage_Names.InteriorPage = False
        Me.WizardPage_Names.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Names.Name = "WizardPage_Names"
        Me.WizardPage_Names.Size = New System.Drawing.Size(624, 378)
        Me.WizardPage_Names.TabIndex = 11
        Me.WizardPage_Names.Text = "WizardPage5"
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.GroupPanel6)
        Me.PanelEx3.Controls.Add(Me.ListView_Name)
        Me.PanelEx3.Controls.Add(Me.GroupPanel7)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(624, 378)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        'LabelX4
        Me.LabelX4.Location = New System.Drawing.Point(14, DQ)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(598, 23)
        Me.LabelX4.TabIndex = 10
        Me.LabelX4.Text = "If your import file has name information in a single field, skip this step and im" & _
            "port the name in Step 4"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX1
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(14, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(598, 24)
        Me.LabelX1.TabIndex = 9
        Me.LabelX1.Text = "Step 1: Connect to first / last name data - if necessary"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'GroupPanel6
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.lbl_Record_NameIndex)
        Me.GroupPanel6.Controls.Add(Me.rbtn_Records_Back_Name)
        Me.GroupPanel6.Controls.Add(Me.rbtn_Records_Next_Name)
        Me.GroupPanel6.Location = New System.Drawing.Point(14, 285)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(268, 51)
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel6.TabIndex = 7
        Me.GroupPanel6.Text = "Preview Records"
        'lbl_Record_NameIndex
        Me.lbl_Record_NameIndex.Location = New System.Drawing.Point(86, 3)
        Me.lbl_Record_NameIndex.Name = "lbl_Record_NameIndex"
        Me.lbl_Record_NameIndex.Size = New System.Drawing.Size(173, 23)
        Me.lbl_Record_NameIndex.TabIndex = 7
        Me.lbl_Record_NameIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rbtn_Records_Back_Name
        Me.rbtn_Records_Back_Name.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back_Name.Image = CType(resources.GetObject("rbtn_Records_Back_Name.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back_Name.Location = New System.Drawing.Point(6, 3)
        Me.rbtn_Records_Back_Name.Name = "rbtn_Records_Back_Name"
        Me.rbtn_Records_Back_Name.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Back_Name.TabIndex = 6
        'rbtn_Records_Next_Name
        Me.rbtn_Records_Next_Name.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next_Name.Image = CType(resources.GetObject("rbtn_Records_Next_Name.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next_Name.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next_Name.Location = New System.Drawing.Point(46, 3)
        Me.rbtn_Records_Next_Name.Name = "rbtn_Records_Next_Name"
        Me.rbtn_Records_Next_Name.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Next_Name.TabIndex = 5
        'ListView_Name
        Me.ListView_Name.Border.Class = "ListViewBorder"
        Me.ListView_Name.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView_Name.FullRowSelect = True
        Me.ListView_Name.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Name.Location = New System.Drawing.Point(288, 80)
        Me.ListView_Name.MultiSelect = False
        Me.ListView_Name.Name = "ListView_Name"
        Me.ListView_Name.Size = New System.Drawing.Size(324, 286)
        Me.ListView_Name.TabIndex = 2
        Me.ListView_Name.UseCompatibleStateImageBehavior = False
        Me.ListView_Name.View = System.Windows.Forms.View.Details
        'ColumnHeader7
        Me.ColumnHeader7.Text = "#"
        Me.ColumnHeader7.Width = 42
        'ColumnHeader8
        Me.ColumnHeader8.Text = "Field"
        Me.ColumnHeader8.Width = 108
        'ColumnHeader9
        Me.ColumnHeader9.Text = "Import From"
        Me.ColumnHeader9.Width = 173
        'GroupPanel7
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.rbtn_Name_Update1)
        Me.GroupPanel7.Controls.Add(Me.rbtn_Name_Reset)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel8)
        Me.GroupPanel7.Controls.Add(Me.rbtn_Name_ResetAll)
        Me.GroupPanel7.Location = New System.Drawing.Point(14, 63)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(268, 216)
        Me.GroupPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.TabIndex = 1
        Me.GroupPanel7.Text = "Field Connector"
        'rbtn_Name_Update1
        Me.rbtn_Name_Update1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Name_Update1.Image = CType(resources.GetObject("rbtn_Name_Update1.Image"), System.Drawing.Image)
        Me.rbtn_Name_Update1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Name_Update1.Location = New System.Drawing.Point(209, 12)
        Me.rbtn_Name_Update1.Name = "rbtn_Name_Update1"
        Me.rbtn_Name_Update1.Size = New System.Drawing.Size(50, 128)
        Me.rbtn_Name_Update1.TabIndex = 9
        Me.rbtn_Name_Update1.Text = "Connect"
        'rbtn_Name_Reset
        Me.rbtn_Name_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Name_Reset.Location = New System.Drawing.Point(210, 146)
        Me.rbtn_Name_Reset.Name = "rbtn_Name_Reset"
        Me.rbtn_Name_Reset.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Name_Reset.TabIndex = 5
        Me.rbtn_Name_Reset.Text = "Clear"
        'GroupPanel8
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.ListBox_Names)
        Me.GroupPanel8.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(200, 189)
        Me.GroupPanel8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel8.TabIndex = 8
        Me.GroupPanel8.Text = "Import my information from:"
        'ListBox_Names
        Me.ListBox_Names.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Names.FormattingEnabled = True
        Me.ListBox_Names.IntegralHeight = False
        Me.ListBox_Names.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Names.Name = "ListBox_Names"
        Me.ListBox_Names.Size = New System.Drawing.Size(194, 168)
        Me.ListBox_Names.TabIndex = 0
        'rbtn_Name_ResetAll
        Me.rbtn_Name_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Name_ResetAll.Location = New System.Drawing.Point(210, 169)
        Me.rbtn_Name_ResetAll.Name = "rbtn_Name_ResetAll"
        Me.rbtn_Name_ResetAll.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Name_ResetAll.TabIndex = 3
        Me.rbtn_Name_ResetAll.Text = "Clear All"
        'WizardPage_Addresses
        Me.WizardPage_Addresses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Addresses.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Addresses.Controls.Add(Me.PanelEx1)
        Me.WizardPage_Addresses.InteriorPage = False
        Me.WizardPage_Addresses.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Addresses.Name = "WizardPage_Addresses"
        Me.WizardPage_Addresses.Size = New System.Drawing.Size(624, 378)
        Me.WizardPage_Addresses.TabIndex = 12
        Me.WizardPage_Addresses.Text = "WizardPage5"
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.ListView_Addresses)
        Me.PanelEx1.Controls.Add(Me.GroupPanel4)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(624, 378)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        'LabelX2
        Me.LabelX2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(14, 12)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(598, 24)
        Me.LabelX2.TabIndex = 10
        Me.LabelX2.Text = "Step 2: Connect to the address information"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.lbl_Record_AddressIndex)
        Me.GroupPanel1.Controls.Add(Me.rbtn_Records_Back_Address)
        Me.GroupPanel1.Controls.Add(Me.rbtn_Records_Next_Address)
        Me.GroupPanel1.Location = New System.Drawing.Point(14, 285)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(268, 51)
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
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 7
        Me.GroupPanel1.Text = "Preview Records"
        'lbl_Record_AddressIndex
        Me.lbl_Record_AddressIndex.Location = New System.Drawing.Point(83, 3)
        Me.lbl_Record_AddressIndex.Name = "lbl_Record_AddressIndex"
        Me.lbl_Record_AddressIndex.Size = New System.Drawing.Size(176, 23)
        Me.lbl_Record_AddressIndex.TabIndex = 7
        Me.lbl_Record_AddressIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rbtn_Records_Back_Address
        Me.rbtn_Records_Back_Address.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back_Address.Image = CType(resources.GetObject("rbtn_Records_Back_Address.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back_Address.Location = New System.Drawing.Point(3, 3)
        Me.rbtn_Records_Back_Address.Name = "rbtn_Records_Back_Address"
        Me.rbtn_Records_Back_Address.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Back_Address.TabIndex = 6
        'rbtn_Records_Next_Address
        Me.rbtn_Records_Next_Address.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next_Address.Image = CType(resources.GetObject("rbtn_Records_Next_Address.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next_Address.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next_Address.Location = New System.Drawing.Point(43, 3)
        Me.rbtn_Records_Next_Address.Name = "rbtn_Records_Next_Address"
        Me.rbtn_Records_Next_Address.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Next_Address.TabIndex = 5
        'ListView_Addresses
        Me.ListView_Addresses.Border.Class = "ListViewBorder"
        Me.ListView_Addresses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView_Addresses.FullRowSelect = True
        Me.ListView_Addresses.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Addresses.Location = New System.Drawing.Point(288, 80)
        Me.ListView_Addresses.MultiSelect = False
        Me.ListView_Addresses.Name = "ListView_Addresses"
        Me.ListView_Addresses.Size = New System.Drawing.Size(324, 285)
        Me.ListView_Addresses.TabIndex = 2
        Me.ListView_Addresses.UseCompatibleStateImageBehavior = False
        Me.ListView_Addresses.View = System.Windows.Forms.View.Details
        'ColumnHeader4
        Me.ColumnHeader4.Text = "#"
        Me.ColumnHeader4.Width = 42
        'ColumnHeader5
        Me.ColumnHeader5.Text = "Field"
        Me.ColumnHeader5.Width = 108
        'ColumnHeader6
        Me.ColumnHeader6.Text = "Import From"
        Me.ColumnHeader6.Width = 173
        'GroupPanel4
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.rbtn_Address_Update1)
        Me.GroupPanel4.Controls.Add(Me.rbtn_Address_Reset)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel4.Controls.Add(Me.rbtn_Address_ResetAll)
        Me.GroupPanel4.Location = New System.Drawing.Point(14, 63)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(268, 216)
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
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.TabIndex = 1
        Me.GroupPanel4.Text = "Field Connector"
        'rbtn_Address_Update1
        Me.rbtn_Address_Update1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Address_Update1.Image = CType(resources.GetObject("rbtn_Address_Update1.Image"), System.Drawing.Image)
        Me.rbtn_Address_Update1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Address_Update1.Location = New System.Drawing.Point(209, 12)
        Me.rbtn_Address_Update1.Name = "rbtn_Address_Update1"
        Me.rbtn_Address_Update1.Size = New System.Drawing.Size(50, 128)
        Me.rbtn_Address_Update1.TabIndex = 9
        Me.rbtn_Address_Update1.Text = "Connect"
        'rbtn_Address_Reset
        Me.rbtn_Address_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Address_Reset.Location = New System.Drawing.Point(209, 146)
        Me.rbtn_Address_Reset.Name = "rbtn_Address_Reset"
        Me.rbtn_Address_Reset.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Address_Reset.TabIndex = 5
        Me.rbtn_Address_Reset.Text = "Clear"
        'GroupPanel5
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.ListBox_Address)
        Me.GroupPanel5.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(197, 189)
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.TabIndex = 8
        Me.GroupPanel5.Text = "Import my information from:"
        'ListBox_Address
        Me.ListBox_Address.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Address.FormattingEnabled = True
        Me.ListBox_Address.IntegralHeight = False
        Me.ListBox_Address.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Address.Name = "ListBox_Address"
        Me.ListBox_Address.Size = New System.Drawing.Size(191, 168)
        Me.ListBox_Address.TabIndex = 1
        'rbtn_Address_ResetAll
        Me.rbtn_Address_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Address_ResetAll.Location = New System.Drawing.Point(209, 169)
        Me.rbtn_Address_ResetAll.Name = "rbtn_Address_ResetAll"
        Me.rbtn_Address_ResetAll.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Address_ResetAll.TabIndex = 3
        Me.rbtn_Address_ResetAll.Text = "Clear All"
        'WizardPage_Links
        Me.WizardPage_Links.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Links.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Links.Controls.Add(Me.PanelEx6)
        Me.WizardPage_Links.InteriorPage = False
        Me.WizardPage_Links.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Links.Name = "WizardPage_Links"
        Me.WizardPage_Links.Size = New System.Drawing.Size(624, 378)
        Me.WizardPage_Links.TabIndex = 14
        Me.WizardPage_Links.Text = "WizardPage1"
        'PanelEx6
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
        Me.PanelEx6.Size = New System.Drawing.Size(624, 378)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 2
        'LabelX6
        Me.LabelX6.Location = New System.Drawing.Point(14, DQ)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(598, 23)
        Me.LabelX6.TabIndex = 11
        Me.LabelX6.Text = "Connect to data that has website URLs (www.CompanySite.com) or document paths (c:" & _
            "\Documents and Settings\...)"
        'LabelX8
        Me.LabelX8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(14, 12)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(598, 24)
        Me.LabelX8.TabIndex = 10
        Me.LabelX8.Text = "Step 3: Import links to websites or documents"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        'GroupPanel13
        Me.GroupPanel13.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel13.Controls.Add(Me.lbl_Record_LinkIndex)
        Me.GroupPanel13.Controls.Add(Me.rbtn_Records_Back_Link)
        Me.GroupPanel13.Controls.Add(Me.rbtn_Records_Next_Link)
        Me.GroupPanel13.Location = New System.Drawing.Point(14, 285)
        Me.GroupPanel13.Name = "GroupPanel13"
        Me.GroupPanel13.Size = New System.Drawing.Size(268, 51)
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
        Me.GroupPanel13.Style.CornerDiameter = 4
        Me.GroupPanel13.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel13.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel13.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel13.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel13.TabIndex = 7
        Me.GroupPanel13.Text = "Preview Records"
        'lbl_Record_LinkIndex
        Me.lbl_Record_LinkIndex.Location = New System.Drawing.Point(83, 3)
        Me.lbl_Record_LinkIndex.Name = "lbl_Record_LinkIndex"
        Me.lbl_Record_LinkIndex.Size = New System.Drawing.Size(176, 23)
        Me.lbl_Record_LinkIndex.TabIndex = 7
        Me.lbl_Record_LinkIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rbtn_Records_Back_Link
        Me.rbtn_Records_Back_Link.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back_Link.Image = CType(resources.GetObject("rbtn_Records_Back_Link.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back_Link.Location = New System.Drawing.Point(3, 3)
        Me.rbtn_Records_Back_Link.Name = "rbtn_Records_Back_Link"
        Me.rbtn_Records_Back_Link.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Back_Link.TabIndex = 6
        'rbtn_Records_Next_Link
        Me.rbtn_Records_Next_Link.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next_Link.Image = CType(resources.GetObject("rbtn_Records_Next_Link.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next_Link.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next_Link.Location = New System.Drawing.Point(43, 3)
        Me.rbtn_Records_Next_Link.Name = "rbtn_Records_Next_Link"
        Me.rbtn_Records_Next_Link.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Next_Link.TabIndex = 5
        'ListView_Links
        Me.ListView_Links.Border.Class = "ListViewBorder"
        Me.ListView_Links.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView_Links.FullRowSelect = True
        Me.ListView_Links.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Links.Location = New System.Drawing.Point(288, 80)
        Me.ListView_Links.MultiSelect = False
        Me.ListView_Links.Name = "ListView_Links"
        Me.ListView_Links.Size = New System.Drawing.Size(324, 285)
        Me.ListView_Links.TabIndex = 2
        Me.ListView_Links.UseCompatibleStateImageBehavior = False
        Me.ListView_Links.View = System.Windows.Forms.View.Details
        'ColumnHeader10
        Me.ColumnHeader10.Text = "#"
        Me.ColumnHeader10.Width = 42
        'ColumnHeader11
        Me.ColumnHeader11.Text = "Link Name"
        Me.ColumnHeader11.Width = 108
        'ColumnHeader12
        Me.ColumnHeader12.Text = "Import From"
        Me.ColumnHeader12.Width = 173
        'GroupPanel14
        Me.GroupPanel14.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_Add)
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_Reset)
        Me.GroupPanel14.Controls.Add(Me.GroupPanel15)
        Me.GroupPanel14.Controls.Add(Me.rbtn_Link_ResetAll)
        Me.GroupPanel14.Location = New System.Drawing.Point(14, 63)
        Me.GroupPanel14.Name = "GroupPanel14"
        Me.GroupPanel14.Size = New System.Drawing.Size(268, 216)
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
        Me.GroupPanel14.Style.CornerDiameter = 4
        Me.GroupPanel14.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel14.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel14.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel14.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel14.TabIndex = 1
        Me.GroupPanel14.Text = "Field Connector"
        'rbtn_Link_Add
        Me.rbtn_Link_Add.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_Add.Image = CType(resources.GetObject("rbtn_Link_Add.Image"), System.Drawing.Image)
        Me.rbtn_Link_Add.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Link_Add.Location = New System.Drawing.Point(209, 12)
        Me.rbtn_Link_Add.Name = "rbtn_Link_Add"
        Me.rbtn_Link_Add.Size = New System.Drawing.Size(50, 128)
        Me.rbtn_Link_Add.TabIndex = 9
        Me.rbtn_Link_Add.Text = "Add"
        'rbtn_Link_Reset
        Me.rbtn_Link_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_Reset.Location = New System.Drawing.Point(209, 146)
        Me.rbtn_Link_Reset.Name = "rbtn_Link_Reset"
        Me.rbtn_Link_Reset.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Link_Reset.TabIndex = 5
        Me.rbtn_Link_Reset.Text = "Clear"
        'GroupPanel15
        Me.GroupPanel15.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel15.Controls.Add(Me.ListBox_Link)
        Me.GroupPanel15.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel15.Name = "GroupPanel15"
        Me.GroupPanel15.Size = New System.Drawing.Size(197, 189)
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
        Me.GroupPanel15.Style.CornerDiameter = 4
        Me.GroupPanel15.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel15.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel15.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel15.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel15.TabIndex = 8
        Me.GroupPanel15.Text = "Import my information from:"
        'ListBox_Link
        Me.ListBox_Link.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Link.FormattingEnabled = True
        Me.ListBox_Link.IntegralHeight = False
        Me.ListBox_Link.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Link.Name = "ListBox_Link"
        Me.ListBox_Link.Size = New System.Drawing.Size(191, 168)
        Me.ListBox_Link.TabIndex = 1
        'rbtn_Link_ResetAll
        Me.rbtn_Link_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Link_ResetAll.Location = New System.Drawing.Point(209, 169)
        Me.rbtn_Link_ResetAll.Name = "rbtn_Link_ResetAll"
        Me.rbtn_Link_ResetAll.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Link_ResetAll.TabIndex = 3
        Me.rbtn_Link_ResetAll.Text = "Clear All"
        'WizardPage_Fields
        Me.WizardPage_Fields.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Fields.AntiAlias = False
        Me.WizardPage_Fields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Fields.Controls.Add(Me.PanelExFieldMap)
        Me.WizardPage_Fields.InteriorPage = False
        Me.WizardPage_Fields.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Fields.Name = "WizardPage_Fields"
        Me.WizardPage_Fields.Size = New System.Drawing.Size(624, 378)
        Me.WizardPage_Fields.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage_Fields.TabIndex = 9
        'PanelExFieldMap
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
        Me.PanelExFieldMap.Size = New System.Drawing.Size(624, 378)
        Me.PanelExFieldMap.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExFieldMap.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExFieldMap.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExFieldMap.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExFieldMap.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExFieldMap.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExFieldMap.Style.GradientAngle = 90
        Me.PanelExFieldMap.TabIndex = 0
        'LabelX5
        Me.LabelX5.Location = New System.Drawing.Point(116, DQ)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(393, 23)
        Me.LabelX5.TabIndex = 11
        Me.LabelX5.Text = "This is the last step before importing - connect the rest of your import data"
        'LabelX3
        Me.LabelX3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(14, 12)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(598, 24)
        Me.LabelX3.TabIndex = 10
        Me.LabelX3.Text = "Step 4: Connect other fields"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.lbl_Record_Info)
        Me.GroupPanel3.Controls.Add(Me.rbtn_Records_Back)
        Me.GroupPanel3.Controls.Add(Me.rbtn_Records_Next)
        Me.GroupPanel3.Location = New System.Drawing.Point(14, 285)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(268, 51)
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
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.TabIndex = 7
        Me.GroupPanel3.Text = "Preview Records"
        'lbl_Record_Info
        Me.lbl_Record_Info.Location = New System.Drawing.Point(86, 3)
        Me.lbl_Record_Info.Name = "lbl_Record_Info"
        Me.lbl_Record_Info.Size = New System.Drawing.Size(173, 23)
        Me.lbl_Record_Info.TabIndex = 7
        Me.lbl_Record_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rbtn_Records_Back
        Me.rbtn_Records_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Back.Image = CType(resources.GetObject("rbtn_Records_Back.Image"), System.Drawing.Image)
        Me.rbtn_Records_Back.Location = New System.Drawing.Point(6, 3)
        Me.rbtn_Records_Back.Name = "rbtn_Records_Back"
        Me.rbtn_Records_Back.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Back.TabIndex = 6
        'rbtn_Records_Next
        Me.rbtn_Records_Next.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Records_Next.Image = CType(resources.GetObject("rbtn_Records_Next.Image"), System.Drawing.Image)
        Me.rbtn_Records_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Records_Next.Location = New System.Drawing.Point(46, 3)
        Me.rbtn_Records_Next.Name = "rbtn_Records_Next"
        Me.rbtn_Records_Next.Size = New System.Drawing.Size(DQ, 23)
        Me.rbtn_Records_Next.TabIndex = 5
        'ListView_Data
        Me.ListView_Data.Border.Class = "ListViewBorder"
        Me.ListView_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView_Data.FullRowSelect = True
        Me.ListView_Data.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Data.Location = New System.Drawing.Point(288, 80)
        Me.ListView_Data.MultiSelect = False
        Me.ListView_Data.Name = "ListView_Data"
        Me.ListView_Data.Size = New System.Drawing.Size(324, 288)
        Me.ListView_Data.TabIndex = 2
        Me.ListView_Data.UseCompatibleStateImageBehavior = False
        Me.ListView_Data.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 42
        'ColumnHeader2
        Me.ColumnHeader2.Text = "Field"
        Me.ColumnHeader2.Width = 108
        'ColumnHeader3
        Me.ColumnHeader3.Text = "Import From"
        Me.ColumnHeader3.Width = 173
        'GroupPanel_Field_Select
        Me.GroupPanel_Field_Select.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Field_Select.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_Reset)
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_Update1)
        Me.GroupPanel_Field_Select.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel_Field_Select.Controls.Add(Me.rbtn_Field_ResetAll)
        Me.GroupPanel_Field_Select.Location = New System.Drawing.Point(14, 63)
        Me.GroupPanel_Field_Select.Name = "GroupPanel_Field_Select"
        Me.GroupPanel_Field_Select.Size = New System.Drawing.Size(268, 216)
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
        Me.GroupPanel_Field_Select.Style.CornerDiameter = 4
        Me.GroupPanel_Field_Select.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Field_Select.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Field_Select.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Field_Select.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Field_Select.TabIndex = 1
        Me.GroupPanel_Field_Select.Text = "Field Connector"
        'rbtn_Field_Reset
        Me.rbtn_Field_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_Reset.Location = New System.Drawing.Point(209, 146)
        Me.rbtn_Field_Reset.Name = "rbtn_Field_Reset"
        Me.rbtn_Field_Reset.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Field_Reset.TabIndex = 5
        Me.rbtn_Field_Reset.Text = "Clear"
        'rbtn_Field_Update1
        Me.rbtn_Field_Update1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_Update1.Image = CType(resources.GetObject("rbtn_Field_Update1.Image"), System.Drawing.Image)
        Me.rbtn_Field_Update1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Field_Update1.Location = New System.Drawing.Point(209, 12)
        Me.rbtn_Field_Update1.Name = "rbtn_Field_Update1"
        Me.rbtn_Field_Update1.Size = New System.Drawing.Size(50, 128)
        Me.rbtn_Field_Update1.TabIndex = 9
        Me.rbtn_Field_Update1.Text = "Connect"
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ListBox_Data)
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(200, 189)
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
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 8
        Me.GroupPanel2.Text = "Import my information from:"
        'ListBox_Data
        Me.ListBox_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Data.FormattingEnabled = True
        Me.ListBox_Data.IntegralHeight = False
        Me.ListBox_Data.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Data.Name = "ListBox_Data"
        Me.ListBox_Data.Size = New System.Drawing.Size(194, 168)
        Me.ListBox_Data.TabIndex = 2
        'rbtn_Field_ResetAll
        Me.rbtn_Field_ResetAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_ResetAll.Location = New System.Drawing.Point(209, 169)
        Me.rbtn_Field_ResetAll.Name = "rbtn_Field_ResetAll"
        Me.rbtn_Field_ResetAll.Size = New System.Drawing.Size(50, 23)
        Me.rbtn_Field_ResetAll.TabIndex = 3
        Me.rbtn_Field_ResetAll.Text = "Clear All"
        'WizardPage_Done
        Me.WizardPage_Done.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage_Done.AntiAlias = False
        Me.WizardPage_Done.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WizardPage_Done.Controls.Add(Me.PanelEx_Processing)
        Me.WizardPage_Done.InteriorPage = False
        Me.WizardPage_Done.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage_Done.Name = "WizardPage_Done"
        Me.WizardPage_Done.Size = New System.Drawing.Size(624, 378)
        Me.WizardPage_Done.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage_Done.TabIndex = 10
        'PanelEx_Processing
        Me.PanelEx_Processing.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Processing.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Processing.Controls.Add(Me.GroupPanel12)
        Me.PanelEx_Processing.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx_Processing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Processing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx_Processing.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Processing.Name = "PanelEx_Processing"
        Me.PanelEx_Processing.Size = New System.Drawing.Size(624, 378)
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
        'GroupPanel12
        Me.GroupPanel12.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Ready)
        Me.GroupPanel12.Controls.Add(Me.CheckBoxX1)
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Importing)
        Me.GroupPanel12.Controls.Add(Me.PictureBox_Done)
        Me.GroupPanel12.Location = New System.Drawing.Point(47, 48)
        Me.GroupPanel12.Name = "GroupPanel12"
        Me.GroupPanel12.Size = New System.Drawing.Size(522, 262)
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
        Me.GroupPanel12.Style.CornerDiameter = 4
        Me.GroupPanel12.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel12.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel12.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel12.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel12.TabIndex = 3
        Me.GroupPanel12.Text = "Import"
        'PictureBox_Ready
        Me.PictureBox_Ready.Image = CType(resources.GetObject("PictureBox_Ready.Image"), System.Drawing.Image)
        Me.PictureBox_Ready.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox_Ready.Name = "PictureBox_Ready"
        Me.PictureBox_Ready.Size = New System.Drawing.Size(250, 183)
        Me.PictureBox_Ready.TabIndex = 5
        Me.PictureBox_Ready.TabStop = False
        'CheckBoxX1
        Me.CheckBoxX1.Location = New System.Drawing.Point(288, 101)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(185, 23)
        Me.CheckBoxX1.TabIndex = 3
        Me.CheckBoxX1.Text = "First row is labels"
        'PictureBox_Importing
        Me.PictureBox_Importing.Image = CType(resources.GetObject("PictureBox_Importing.Image"), System.Drawing.Image)
        Me.PictureBox_Importing.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox_Importing.Name = "PictureBox_Importing"
        Me.PictureBox_Importing.Size = New System.Drawing.Size(250, 183)
        Me.PictureBox_Importing.TabIndex = 2
        Me.PictureBox_Importing.TabStop = False
        Me.PictureBox_Importing.Visible = False
        'PictureBox_Done
        Me.PictureBox_Done.Image = CType(resources.GetObject("PictureBox_Done.Image"), System.Drawing.Image)
        Me.PictureBox_Done.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox_Done.Name = "PictureBox_Done"
        Me.PictureBox_Done.Size = New System.Drawing.Size(250, 183)
        Me.PictureBox_Done.TabIndex = 1
        Me.PictureBox_Done.TabStop = False
        Me.PictureBox_Done.Visible = False
        'ProgressBarX1
        Me.ProgressBarX1.Location = New System.Drawing.Point(47, 334)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(522, 23)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBar_Processing"
        'form_Import
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 424)
        Me.Controls.Add(Me.Wizard1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Import"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "I m p o r t..."
        Me.Wizard1.ResumeLayout(False)
        Me.WizardPageIntro.ResumeLayout(False)
        Me.WizardPageFiles.ResumeLayout(False)
        Me.PanelEx_Files.ResumeLayout(False)
        Me.GroupPanel_ImportTo.ResumeLayout(False)
        Me.GroupPanel_ImportFrom.ResumeLayout(False)
        Me.WizardPage_Names.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel8.ResumeLayout(False)
        Me.WizardPage_Addresses.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.WizardPage_Links.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.GroupPanel13.ResumeLayout(False)
        Me.GroupPanel14.ResumeLayout(False)
        Me.GroupPanel15.ResumeLayout(False)
        Me.WizardPage_Fields.ResumeLayout(False)
        Me.PanelExFieldMap.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel_Field_Select.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.WizardPage_Done.ResumeLayout(False)
        Me.PanelEx_Processing.ResumeLayout(False)
        Me.GroupPanel12.ResumeLayout(False)
        CType(Me.PictureBox_Ready, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Importing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Done, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
