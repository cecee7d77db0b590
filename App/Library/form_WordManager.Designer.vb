Namespace MinoNix
Partial Class form_WordManager
	Inherits DevComponents.DotNetBar.Office2007RibbonForm

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_WordManager))
        Me.ribbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel_Fields = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar_Mailing_Merge = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Mailing_Merge_Document = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_Merge_Merged = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_Merge_Labels = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_Merge_Email = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Mailing_Options = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer_Options = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Mailing_Options_Records = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Mailing_Options_PageBreak = New DevComponents.DotNetBar.CheckBoxItem
        Me.RibbonBar_Mailing_Records = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer_Mailing_DataRecords = New DevComponents.DotNetBar.ItemContainer
        Me.lbl_Mailing_DataRecords_Count = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer_Mailing_DataRecords1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Mailing_DataRecords_First = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_DataRecords_Back = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_DataRecords_Next = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Mailing_DataRecords_Last = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel_Records = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel_Insert = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar_Insert_Break = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Insert_Break_Page = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Break_Section = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Insert_Fields = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Insert_Fields_DataFieldList = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Fields_PropertiesList = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Insert_Text = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer_Insert_Text = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer_Insert_Text1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Insert_Text_Date = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Text_Time = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer_Insert_Text2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Insert_Text_Hyperlink = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Text_PageNumber = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Insert_Items = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Insert_Items_Table = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Items_Picture = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Insert_Items_Header = New DevComponents.DotNetBar.ButtonItem
        Me.ribbonPanel_Home = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar_Home_Applications = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_Applications_DesktopSalesManager = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Home_Clipboard = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_Clipboard_Paste = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer_Home_Clipboard = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Home_Clipboard_Cut = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_Clipboard_Copy = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Home_Formatting = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_Format_Bullet = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_Format_Paragraph = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_Format_Borders = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Home_Search = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_Search_Find = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_Search_Replace = New DevComponents.DotNetBar.ButtonItem
        Me.ribbonBar_Home_Setup = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_Page_PrintSetup = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_Page_Size = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Home_File = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Home_File_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_Open1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_Print = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Home_File_Preview = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel_Community = New DevComponents.DotNetBar.RibbonPanel
        Me.ribbonTab_Home = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItemGroup1 = New DevComponents.DotNetBar.RibbonTabItemGroup
        Me.RibbonTabItem_Insert = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Records = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Mailing = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Community = New DevComponents.DotNetBar.RibbonTabItem
        Me.txt_KeywordSearch = New DevComponents.DotNetBar.TextBoxItem
        Me.rbtn_Help = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Help_QuickStart = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Help_IndexNoKeyword = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Help_Screencast = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Help_UsersGuide = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.buttonChangeStyle = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_StyleOffice2007Blue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_StyleOffice2007Black = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_StyleOffice2007Silver = New DevComponents.DotNetBar.ButtonItem
        Me.buttonStyleCustom = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.ButtonFile = New DevComponents.DotNetBar.Office2007StartButton
        Me.menuFileContainer = New DevComponents.DotNetBar.ItemContainer
        Me.menuFileTwoColumnContainer = New DevComponents.DotNetBar.ItemContainer
        Me.menuFileItems = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_File_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Print = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Close = New DevComponents.DotNetBar.ButtonItem
        Me.menuFileBottomContainer = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_File_Options = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Exit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_QAT_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_QAT_New = New DevComponents.DotNetBar.ButtonItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Address = New DevComponents.DotNetBar.GalleryGroup
        Me.Shipping = New DevComponents.DotNetBar.GalleryGroup
        Me.ReturnLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.AddressLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.BarCode = New DevComponents.DotNetBar.GalleryGroup
        Me.ShippingLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.ReturnAddressLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.ToFromLabel = New DevComponents.DotNetBar.GalleryGroup
        Me.SendReplyLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.FileFolderLabels = New DevComponents.DotNetBar.GalleryGroup
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.lbl_Bottom_Hint = New DevComponents.DotNetBar.LabelItem
        Me.lbl_Bottom_Filter = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Bottom_ZoomIn = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_ZoomOut = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_Zoom = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_Zoom100 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_FullPage = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_PageWidth = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_DoublePage = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Bottom_Thumbnails = New DevComponents.DotNetBar.ButtonItem
        Me.lbl_Bottom_Units = New DevComponents.DotNetBar.LabelItem
        Me.lbl_Bottom_Page = New DevComponents.DotNetBar.LabelItem
        Me.lbl_Bottom_Line = New DevComponents.DotNetBar.LabelItem
        Me.lbl_Bottom_INS = New DevComponents.DotNetBar.LabelItem
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.editor = New WPDynamic.WPDLLInt
        Me.TabItem_Editor = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.Control_Browser1 = New MinoNix.control_Browser
        Me.TabItem_Browser = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.pipeline_All = New MinoNix.control_Pipeline_Display
        Me.TabItem_DataSource = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.rbtn_StyleOffice2007Vista = New DevComponents.DotNetBar.ButtonItem
        Me.ribbonControl1.SuspendLayout()
        Me.RibbonPanel_Fields.SuspendLayout()
        Me.RibbonPanel_Insert.SuspendLayout()
        Me.ribbonPanel_Home.SuspendLayout()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.BackColor = System.Drawing.SystemColors.Control
        Me.ribbonControl1.CaptionVisible = True
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel_Fields)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel_Records)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel_Insert)
        Me.ribbonControl1.Controls.Add(Me.ribbonPanel_Home)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel_Community)
        Me.ribbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ribbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ribbonTab_Home, Me.RibbonTabItem_Insert, Me.RibbonTabItem_Records, Me.RibbonTabItem_Mailing, Me.RibbonTabItem_Community, Me.txt_KeywordSearch, Me.rbtn_Help, Me.buttonChangeStyle})
        Me.ribbonControl1.Location = New System.Drawing.Point(8, 2)
        Me.ribbonControl1.MdiSystemItemVisible = False
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
        Me.ribbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.ribbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonFile, Me.rbtn_QAT_Save, Me.rbtn_QAT_New})
        Me.ribbonControl1.Size = New System.Drawing.Size(856, 144)
        Me.ribbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ribbonControl1.TabGroupHeight = 14
        Me.ribbonControl1.TabGroups.AddRange(New DevComponents.DotNetBar.RibbonTabItemGroup() {Me.RibbonTabItemGroup1})
        Me.ribbonControl1.TabGroupsVisible = True
        Me.ribbonControl1.TabIndex = 12
        '
        'RibbonPanel_Fields
        '
        Me.RibbonPanel_Fields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel_Fields.Controls.Add(Me.RibbonBar_Mailing_Merge)
        Me.RibbonPanel_Fields.Controls.Add(Me.RibbonBar_Mailing_Options)
        Me.RibbonPanel_Fields.Controls.Add(Me.RibbonBar_Mailing_Records)
        Me.RibbonPanel_Fields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Fields.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel_Fields.Name = "RibbonPanel_Fields"
        Me.RibbonPanel_Fields.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel_Fields.Size = New System.Drawing.Size(856, 86)
        Me.RibbonPanel_Fields.TabIndex = 6
        '
        'RibbonBar_Mailing_Merge
        '
        Me.RibbonBar_Mailing_Merge.AutoOverflowEnabled = True
        Me.RibbonBar_Mailing_Merge.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Mailing_Merge.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Mailing_Merge_Document, Me.rbtn_Mailing_Merge_Merged, Me.rbtn_Mailing_Merge_Labels, Me.rbtn_Mailing_Merge_Email})
        Me.RibbonBar_Mailing_Merge.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Mailing_Merge.Location = New System.Drawing.Point(232, 0)
        Me.RibbonBar_Mailing_Merge.Name = "RibbonBar_Mailing_Merge"
        Me.RibbonBar_Mailing_Merge.Size = New System.Drawing.Size(208, 83)
        Me.RibbonBar_Mailing_Merge.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Mailing_Merge.TabIndex = 3
        Me.RibbonBar_Mailing_Merge.Text = "Action"
        Me.RibbonBar_Mailing_Merge.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Mailing_Merge_Document
        '
        Me.rbtn_Mailing_Merge_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Mailing_Merge_Document.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.rbtn_Mailing_Merge_Document.Image = CType(resources.GetObject("rbtn_Mailing_Merge_Document.Image"), System.Drawing.Image)
        Me.rbtn_Mailing_Merge_Document.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_Merge_Document.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Mailing_Merge_Document.Name = "rbtn_Mailing_Merge_Document"
        Me.rbtn_Mailing_Merge_Document.OptionGroup = "Merge"
        Me.rbtn_Mailing_Merge_Document.Text = "Document"
        Me.rbtn_Mailing_Merge_Document.Tooltip = "Show the original document"
        '
        'rbtn_Mailing_Merge_Merged
        '
        Me.rbtn_Mailing_Merge_Merged.BeginGroup = True
        Me.rbtn_Mailing_Merge_Merged.Image = CType(resources.GetObject("rbtn_Mailing_Merge_Merged.Image"), System.Drawing.Image)
        Me.rbtn_Mailing_Merge_Merged.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_Merge_Merged.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Mailing_Merge_Merged.Name = "rbtn_Mailing_Merge_Merged"
        Me.rbtn_Mailing_Merge_Merged.OptionGroup = "Merge"
        Me.rbtn_Mailing_Merge_Merged.Text = "Merge"
        Me.rbtn_Mailing_Merge_Merged.Tooltip = "Create documents using data merged from each record"
        '
        'rbtn_Mailing_Merge_Labels
        '
        Me.rbtn_Mailing_Merge_Labels.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Mailing_Merge_Labels.Image = CType(resources.GetObject("rbtn_Mailing_Merge_Labels.Image"), System.Drawing.Image)
        Me.rbtn_Mailing_Merge_Labels.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_Merge_Labels.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Mailing_Merge_Labels.Name = "rbtn_Mailing_Merge_Labels"
        Me.rbtn_Mailing_Merge_Labels.OptionGroup = "Merge"
        Me.rbtn_Mailing_Merge_Labels.Text = "Labels"
        Me.rbtn_Mailing_Merge_Labels.Tooltip = "Create mailing labels with data merged from each record"
        '
        'rbtn_Mailing_Merge_Email
        '
        Me.rbtn_Mailing_Merge_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Mailing_Merge_Email.Image = CType(resources.GetObject("rbtn_Mailing_Merge_Email.Image"), System.Drawing.Image)
        Me.rbtn_Mailing_Merge_Email.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_Merge_Email.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Mailing_Merge_Email.Name = "rbtn_Mailing_Merge_Email"
        Me.rbtn_Mailing_Merge_Email.Text = "Email"
        Me.rbtn_Mailing_Merge_Email.Tooltip = "Send an email to each record"
        '
        'RibbonBar_Mailing_Options
        '
        Me.RibbonBar_Mailing_Options.AutoOverflowEnabled = True
        Me.RibbonBar_Mailing_Options.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Mailing_Options.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Options})
        Me.RibbonBar_Mailing_Options.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Mailing_Options.Location = New System.Drawing.Point(131, 0)
        Me.RibbonBar_Mailing_Options.Name = "RibbonBar_Mailing_Options"
        Me.RibbonBar_Mailing_Options.Size = New System.Drawing.Size(101, 83)
        Me.RibbonBar_Mailing_Options.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Mailing_Options.TabIndex = 2
        Me.RibbonBar_Mailing_Options.Text = "Options"
        Me.RibbonBar_Mailing_Options.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer_Options
        '
        Me.ItemContainer_Options.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer_Options.ItemSpacing = 3
        Me.ItemContainer_Options.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Options.Name = "ItemContainer_Options"
        Me.ItemContainer_Options.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Mailing_Options_Records, Me.chk_Mailing_Options_PageBreak})
        Me.ItemContainer_Options.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'chk_Mailing_Options_Records
        '
        Me.chk_Mailing_Options_Records.Name = "chk_Mailing_Options_Records"
        Me.chk_Mailing_Options_Records.Text = "See Records"
        Me.chk_Mailing_Options_Records.Tooltip = "Show records rather than data fields"
        '
        'chk_Mailing_Options_PageBreak
        '
        Me.chk_Mailing_Options_PageBreak.Name = "chk_Mailing_Options_PageBreak"
        Me.chk_Mailing_Options_PageBreak.Text = "Page Break"
        Me.chk_Mailing_Options_PageBreak.Tooltip = "Create a page break before the next document"
        '
        'RibbonBar_Mailing_Records
        '
        Me.RibbonBar_Mailing_Records.AutoOverflowEnabled = True
        Me.RibbonBar_Mailing_Records.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Mailing_Records.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Mailing_DataRecords})
        Me.RibbonBar_Mailing_Records.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Mailing_Records.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar_Mailing_Records.Name = "RibbonBar_Mailing_Records"
        Me.RibbonBar_Mailing_Records.Size = New System.Drawing.Size(128, 83)
        Me.RibbonBar_Mailing_Records.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Mailing_Records.TabIndex = 1
        Me.RibbonBar_Mailing_Records.Text = "Records"
        '
        'ItemContainer_Mailing_DataRecords
        '
        Me.ItemContainer_Mailing_DataRecords.ItemSpacing = 5
        Me.ItemContainer_Mailing_DataRecords.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Mailing_DataRecords.Name = "ItemContainer_Mailing_DataRecords"
        Me.ItemContainer_Mailing_DataRecords.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Mailing_DataRecords_Count, Me.ItemContainer_Mailing_DataRecords1})
        Me.ItemContainer_Mailing_DataRecords.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'lbl_Mailing_DataRecords_Count
        '
        Me.lbl_Mailing_DataRecords_Count.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.lbl_Mailing_DataRecords_Count.Name = "lbl_Mailing_DataRecords_Count"
        Me.lbl_Mailing_DataRecords_Count.Text = "No records"
        Me.lbl_Mailing_DataRecords_Count.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer_Mailing_DataRecords1
        '
        Me.ItemContainer_Mailing_DataRecords1.BeginGroup = True
        Me.ItemContainer_Mailing_DataRecords1.ItemSpacing = 5
        Me.ItemContainer_Mailing_DataRecords1.Name = "ItemContainer_Mailing_DataRecords1"
        Me.ItemContainer_Mailing_DataRecords1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Mailing_DataRecords_First, Me.rbtn_Mailing_DataRecords_Back, Me.rbtn_Mailing_DataRecords_Next, Me.rbtn_Mailing_DataRecords_Last})
        '
        'rbtn_Mailing_DataRecords_First
        '
        Me.rbtn_Mailing_DataRecords_First.Image = My.Resources.Resources._16RecordFirst
        Me.rbtn_Mailing_DataRecords_First.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_DataRecords_First.Name = "rbtn_Mailing_DataRecords_First"
        Me.rbtn_Mailing_DataRecords_First.Text = "ButtonItem1"
        '
        'rbtn_Mailing_DataRecords_Back
        '
        Me.rbtn_Mailing_DataRecords_Back.Image = My.Resources.Resources._16RecordBack
        Me.rbtn_Mailing_DataRecords_Back.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_DataRecords_Back.Name = "rbtn_Mailing_DataRecords_Back"
        Me.rbtn_Mailing_DataRecords_Back.Text = "ButtonItem2"
        '
        'rbtn_Mailing_DataRecords_Next
        '
        Me.rbtn_Mailing_DataRecords_Next.Image = My.Resources.Resources._16RecordNext
        Me.rbtn_Mailing_DataRecords_Next.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_DataRecords_Next.Name = "rbtn_Mailing_DataRecords_Next"
        Me.rbtn_Mailing_DataRecords_Next.Text = "ButtonItem6"
        '
        'rbtn_Mailing_DataRecords_Last
        '
        Me.rbtn_Mailing_DataRecords_Last.Image = My.Resources.Resources._16RecordLast
        Me.rbtn_Mailing_DataRecords_Last.ImagePaddingHorizontal = 8
        Me.rbtn_Mailing_DataRecords_Last.Name = "rbtn_Mailing_DataRecords_Last"
        Me.rbtn_Mailing_DataRecords_Last.Text = "ButtonItem7"
        '
        'RibbonPanel_Records
        '
        Me.RibbonPanel_Records.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel_Records.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Records.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel_Records.Name = "RibbonPanel_Records"
        Me.RibbonPanel_Records.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel_Records.Size = New System.Drawing.Size(856, 86)
        Me.RibbonPanel_Records.TabIndex = 9
        Me.RibbonPanel_Records.Visible = False
        '
        'RibbonPanel_Insert
        '
        Me.RibbonPanel_Insert.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel_Insert.Controls.Add(Me.RibbonBar_Insert_Break)
        Me.RibbonPanel_Insert.Controls.Add(Me.RibbonBar_Insert_Fields)
        Me.RibbonPanel_Insert.Controls.Add(Me.RibbonBar_Insert_Text)
        Me.RibbonPanel_Insert.Controls.Add(Me.RibbonBar_Insert_Items)
        Me.RibbonPanel_Insert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Insert.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel_Insert.Name = "RibbonPanel_Insert"
        Me.RibbonPanel_Insert.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel_Insert.Size = New System.Drawing.Size(856, 86)
        Me.RibbonPanel_Insert.TabIndex = 8
        Me.RibbonPanel_Insert.Visible = False
        '
        'RibbonBar_Insert_Break
        '
        Me.RibbonBar_Insert_Break.AutoOverflowEnabled = True
        Me.RibbonBar_Insert_Break.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Insert_Break.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Insert_Break_Page, Me.rbtn_Insert_Break_Section})
        Me.RibbonBar_Insert_Break.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Insert_Break.Location = New System.Drawing.Point(433, 0)
        Me.RibbonBar_Insert_Break.Name = "RibbonBar_Insert_Break"
        Me.RibbonBar_Insert_Break.Size = New System.Drawing.Size(93, 83)
        Me.RibbonBar_Insert_Break.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Insert_Break.TabIndex = 8
        Me.RibbonBar_Insert_Break.Text = "Break"
        Me.RibbonBar_Insert_Break.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Insert_Break_Page
        '
        Me.rbtn_Insert_Break_Page.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Break_Page.Image = CType(resources.GetObject("rbtn_Insert_Break_Page.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Break_Page.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Break_Page.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Insert_Break_Page.Name = "rbtn_Insert_Break_Page"
        Me.rbtn_Insert_Break_Page.Text = "Page"
        '
        'rbtn_Insert_Break_Section
        '
        Me.rbtn_Insert_Break_Section.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Break_Section.Image = CType(resources.GetObject("rbtn_Insert_Break_Section.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Break_Section.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Break_Section.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Insert_Break_Section.Name = "rbtn_Insert_Break_Section"
        Me.rbtn_Insert_Break_Section.Text = "Section"
        '
        'RibbonBar_Insert_Fields
        '
        Me.RibbonBar_Insert_Fields.AutoOverflowEnabled = True
        Me.RibbonBar_Insert_Fields.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Insert_Fields.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Insert_Fields_DataFieldList, Me.rbtn_Insert_Fields_PropertiesList})
        Me.RibbonBar_Insert_Fields.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Insert_Fields.Location = New System.Drawing.Point(305, 0)
        Me.RibbonBar_Insert_Fields.Name = "RibbonBar_Insert_Fields"
        Me.RibbonBar_Insert_Fields.Size = New System.Drawing.Size(128, 83)
        Me.RibbonBar_Insert_Fields.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Insert_Fields.TabIndex = 6
        Me.RibbonBar_Insert_Fields.Text = "Mailing Fields"
        '
        'rbtn_Insert_Fields_DataFieldList
        '
        Me.rbtn_Insert_Fields_DataFieldList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Fields_DataFieldList.Image = CType(resources.GetObject("rbtn_Insert_Fields_DataFieldList.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Fields_DataFieldList.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Fields_DataFieldList.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Insert_Fields_DataFieldList.Name = "rbtn_Insert_Fields_DataFieldList"
        Me.rbtn_Insert_Fields_DataFieldList.Text = "Data Field"
        '
        'rbtn_Insert_Fields_PropertiesList
        '
        Me.rbtn_Insert_Fields_PropertiesList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Fields_PropertiesList.Image = CType(resources.GetObject("rbtn_Insert_Fields_PropertiesList.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Fields_PropertiesList.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Fields_PropertiesList.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Insert_Fields_PropertiesList.Name = "rbtn_Insert_Fields_PropertiesList"
        Me.rbtn_Insert_Fields_PropertiesList.Text = "Property"
        '
        'RibbonBar_Insert_Text
        '
        Me.RibbonBar_Insert_Text.AutoOverflowEnabled = True
        Me.RibbonBar_Insert_Text.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Insert_Text.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Insert_Text})
        Me.RibbonBar_Insert_Text.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Insert_Text.Location = New System.Drawing.Point(248, 0)
        Me.RibbonBar_Insert_Text.Name = "RibbonBar_Insert_Text"
        Me.RibbonBar_Insert_Text.Size = New System.Drawing.Size(57, 83)
        Me.RibbonBar_Insert_Text.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Insert_Text.TabIndex = 7
        Me.RibbonBar_Insert_Text.Text = "Text"
        '
        'ItemContainer_Insert_Text
        '
        Me.ItemContainer_Insert_Text.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Insert_Text.Name = "ItemContainer_Insert_Text"
        Me.ItemContainer_Insert_Text.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Insert_Text1, Me.ItemContainer_Insert_Text2})
        Me.ItemContainer_Insert_Text.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer_Insert_Text1
        '
        Me.ItemContainer_Insert_Text1.Name = "ItemContainer_Insert_Text1"
        Me.ItemContainer_Insert_Text1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Insert_Text_Date, Me.rbtn_Insert_Text_Time})
        '
        'rbtn_Insert_Text_Date
        '
        Me.rbtn_Insert_Text_Date.Image = CType(resources.GetObject("rbtn_Insert_Text_Date.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Text_Date.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Text_Date.Name = "rbtn_Insert_Text_Date"
        Me.rbtn_Insert_Text_Date.Tag = "InsertDATE"
        Me.rbtn_Insert_Text_Date.Text = "Date"
        '
        'rbtn_Insert_Text_Time
        '
        Me.rbtn_Insert_Text_Time.Image = CType(resources.GetObject("rbtn_Insert_Text_Time.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Text_Time.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Text_Time.Name = "rbtn_Insert_Text_Time"
        Me.rbtn_Insert_Text_Time.Tag = "InsertTIME"
        Me.rbtn_Insert_Text_Time.Text = "Time"
        '
        'ItemContainer_Insert_Text2
        '
        Me.ItemContainer_Insert_Text2.Name = "ItemContainer_Insert_Text2"
        Me.ItemContainer_Insert_Text2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Insert_Text_Hyperlink, Me.rbtn_Insert_Text_PageNumber})
        '
        'rbtn_Insert_Text_Hyperlink
        '
        Me.rbtn_Insert_Text_Hyperlink.Image = CType(resources.GetObject("rbtn_Insert_Text_Hyperlink.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Text_Hyperlink.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Text_Hyperlink.Name = "rbtn_Insert_Text_Hyperlink"
        Me.rbtn_Insert_Text_Hyperlink.Tag = "DiaINSHyperlink"
        Me.rbtn_Insert_Text_Hyperlink.Text = "ButtonItem12"
        '
        'rbtn_Insert_Text_PageNumber
        '
        Me.rbtn_Insert_Text_PageNumber.Image = CType(resources.GetObject("rbtn_Insert_Text_PageNumber.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Text_PageNumber.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Text_PageNumber.Name = "rbtn_Insert_Text_PageNumber"
        Me.rbtn_Insert_Text_PageNumber.Text = "ButtonItem13"
        '
        'RibbonBar_Insert_Items
        '
        Me.RibbonBar_Insert_Items.AutoOverflowEnabled = True
        Me.RibbonBar_Insert_Items.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Insert_Items.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Insert_Items_Table, Me.rbtn_Insert_Items_Picture, Me.rbtn_Insert_Items_Header})
        Me.RibbonBar_Insert_Items.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Insert_Items.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar_Insert_Items.Name = "RibbonBar_Insert_Items"
        Me.RibbonBar_Insert_Items.Size = New System.Drawing.Size(245, 83)
        Me.RibbonBar_Insert_Items.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Insert_Items.TabIndex = 5
        Me.RibbonBar_Insert_Items.Text = "Items"
        Me.RibbonBar_Insert_Items.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Insert_Items_Table
        '
        Me.rbtn_Insert_Items_Table.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Items_Table.Image = CType(resources.GetObject("rbtn_Insert_Items_Table.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Items_Table.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Items_Table.Name = "rbtn_Insert_Items_Table"
        Me.rbtn_Insert_Items_Table.Tag = "DiaINSTable"
        Me.rbtn_Insert_Items_Table.Text = "Table"
        Me.rbtn_Insert_Items_Table.Tooltip = "Insert a table"
        '
        'rbtn_Insert_Items_Picture
        '
        Me.rbtn_Insert_Items_Picture.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Items_Picture.Image = CType(resources.GetObject("rbtn_Insert_Items_Picture.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Items_Picture.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Items_Picture.Name = "rbtn_Insert_Items_Picture"
        Me.rbtn_Insert_Items_Picture.Tag = "DiaINSGRAPHIC"
        Me.rbtn_Insert_Items_Picture.Text = "Picture"
        Me.rbtn_Insert_Items_Picture.Tooltip = "Insert a picture from file"
        '
        'rbtn_Insert_Items_Header
        '
        Me.rbtn_Insert_Items_Header.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Insert_Items_Header.Image = CType(resources.GetObject("rbtn_Insert_Items_Header.Image"), System.Drawing.Image)
        Me.rbtn_Insert_Items_Header.ImagePaddingHorizontal = 8
        Me.rbtn_Insert_Items_Header.Name = "rbtn_Insert_Items_Header"
        Me.rbtn_Insert_Items_Header.Tag = "DiaManageHeaderFooter"
        Me.rbtn_Insert_Items_Header.Text = "Header &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Footer"
        Me.rbtn_Insert_Items_Header.Tooltip = "Manage headers and footers"
        '
        'ribbonPanel_Home
        '
        Me.ribbonPanel_Home.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ribbonPanel_Home.Controls.Add(Me.RibbonBar_Home_Applications)
        Me.ribbonPanel_Home.Controls.Add(Me.RibbonBar_Home_Clipboard)
        Me.ribbonPanel_Home.Controls.Add(Me.RibbonBar_Home_Formatting)
        Me.ribbonPanel_Home.Controls.Add(Me.RibbonBar_Home_Search)
        Me.ribbonPanel_Home.Controls.Add(Me.ribbonBar_Home_Setup)
        Me.ribbonPanel_Home.Controls.Add(Me.RibbonBar_Home_File)
        Me.ribbonPanel_Home.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ribbonPanel_Home.Location = New System.Drawing.Point(0, 56)
        Me.ribbonPanel_Home.Name = "ribbonPanel_Home"
        Me.ribbonPanel_Home.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ribbonPanel_Home.Size = New System.Drawing.Size(856, 86)
        Me.ribbonPanel_Home.TabIndex = 4
        Me.ribbonPanel_Home.Visible = False
        '
        'RibbonBar_Home_Applications
        '
        Me.RibbonBar_Home_Applications.AutoOverflowEnabled = True
        Me.RibbonBar_Home_Applications.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Home_Applications.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Applications_DesktopSalesManager})
        Me.RibbonBar_Home_Applications.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar_Home_Applications.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Home_Applications.Location = New System.Drawing.Point(600, 0)
        Me.RibbonBar_Home_Applications.Name = "RibbonBar_Home_Applications"
        Me.RibbonBar_Home_Applications.Size = New System.Drawing.Size(93, 83)
        Me.RibbonBar_Home_Applications.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Home_Applications.TabIndex = 7
        Me.RibbonBar_Home_Applications.Text = "Applications"
        Me.RibbonBar_Home_Applications.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Applications_DesktopSalesManager
        '
        Me.rbtn_Home_Applications_DesktopSalesManager.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Applications_DesktopSalesManager.Image = CType(resources.GetObject("rbtn_Home_Applications_DesktopSalesManager.Image"), System.Drawing.Image)
        Me.rbtn_Home_Applications_DesktopSalesManager.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Applications_DesktopSalesManager.Name = "rbtn_Home_Applications_DesktopSalesManager"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Home_Applications_DesktopSalesManager, New DevComponents.DotNetBar.SuperTooltipInfo("Start Desktop Sales Manager", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.rbtn_Home_Applications_DesktopSalesManager.Text = "Desktop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        '
        'RibbonBar_Home_Clipboard
        '
        Me.RibbonBar_Home_Clipboard.AutoOverflowEnabled = True
        Me.RibbonBar_Home_Clipboard.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Home_Clipboard.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Clipboard_Paste, Me.ItemContainer_Home_Clipboard})
        Me.RibbonBar_Home_Clipboard.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Home_Clipboard.Location = New System.Drawing.Point(529, 0)
        Me.RibbonBar_Home_Clipboard.Name = "RibbonBar_Home_Clipboard"
        Me.RibbonBar_Home_Clipboard.Size = New System.Drawing.Size(71, 83)
        Me.RibbonBar_Home_Clipboard.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Home_Clipboard.TabIndex = 6
        Me.RibbonBar_Home_Clipboard.Text = "Clipboard"
        Me.RibbonBar_Home_Clipboard.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Clipboard_Paste
        '
        Me.rbtn_Home_Clipboard_Paste.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Clipboard_Paste.Image = CType(resources.GetObject("rbtn_Home_Clipboard_Paste.Image"), System.Drawing.Image)
        Me.rbtn_Home_Clipboard_Paste.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Clipboard_Paste.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Clipboard_Paste.Name = "rbtn_Home_Clipboard_Paste"
        Me.rbtn_Home_Clipboard_Paste.Tag = "Paste"
        Me.rbtn_Home_Clipboard_Paste.Text = "Paste"
        Me.rbtn_Home_Clipboard_Paste.Tooltip = "Paste from clipboard to the editor"
        '
        'ItemContainer_Home_Clipboard
        '
        Me.ItemContainer_Home_Clipboard.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Home_Clipboard.Name = "ItemContainer_Home_Clipboard"
        Me.ItemContainer_Home_Clipboard.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Clipboard_Cut, Me.rbtn_Home_Clipboard_Copy})
        Me.ItemContainer_Home_Clipboard.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Clipboard_Cut
        '
        Me.rbtn_Home_Clipboard_Cut.Image = CType(resources.GetObject("rbtn_Home_Clipboard_Cut.Image"), System.Drawing.Image)
        Me.rbtn_Home_Clipboard_Cut.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Clipboard_Cut.Name = "rbtn_Home_Clipboard_Cut"
        Me.rbtn_Home_Clipboard_Cut.Tag = "Cut"
        Me.rbtn_Home_Clipboard_Cut.Text = "Copy"
        Me.rbtn_Home_Clipboard_Cut.Tooltip = "Cut from editor to clipboard"
        '
        'rbtn_Home_Clipboard_Copy
        '
        Me.rbtn_Home_Clipboard_Copy.Image = CType(resources.GetObject("rbtn_Home_Clipboard_Copy.Image"), System.Drawing.Image)
        Me.rbtn_Home_Clipboard_Copy.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Clipboard_Copy.Name = "rbtn_Home_Clipboard_Copy"
        Me.rbtn_Home_Clipboard_Copy.Tag = "Copy"
        Me.rbtn_Home_Clipboard_Copy.Text = "ButtonItem2"
        Me.rbtn_Home_Clipboard_Copy.Tooltip = "Copy from the editor to the clipboard"
        '
        'RibbonBar_Home_Formatting
        '
        Me.RibbonBar_Home_Formatting.AutoOverflowEnabled = True
        Me.RibbonBar_Home_Formatting.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Home_Formatting.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Format_Bullet, Me.rbtn_Home_Format_Paragraph, Me.rbtn_Home_Format_Borders})
        Me.RibbonBar_Home_Formatting.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Home_Formatting.Location = New System.Drawing.Point(357, 0)
        Me.RibbonBar_Home_Formatting.Name = "RibbonBar_Home_Formatting"
        Me.RibbonBar_Home_Formatting.Size = New System.Drawing.Size(172, 83)
        Me.RibbonBar_Home_Formatting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Home_Formatting.TabIndex = 5
        Me.RibbonBar_Home_Formatting.Text = "Formatting"
        Me.RibbonBar_Home_Formatting.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Format_Bullet
        '
        Me.rbtn_Home_Format_Bullet.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Format_Bullet.Image = CType(resources.GetObject("rbtn_Home_Format_Bullet.Image"), System.Drawing.Image)
        Me.rbtn_Home_Format_Bullet.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Format_Bullet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Format_Bullet.Name = "rbtn_Home_Format_Bullet"
        Me.rbtn_Home_Format_Bullet.Tag = "DiaBulletOutlines"
        Me.rbtn_Home_Format_Bullet.Text = "Bullets"
        '
        'rbtn_Home_Format_Paragraph
        '
        Me.rbtn_Home_Format_Paragraph.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Format_Paragraph.Image = CType(resources.GetObject("rbtn_Home_Format_Paragraph.Image"), System.Drawing.Image)
        Me.rbtn_Home_Format_Paragraph.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Format_Paragraph.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Format_Paragraph.Name = "rbtn_Home_Format_Paragraph"
        Me.rbtn_Home_Format_Paragraph.Tag = "DiaParagraphProp"
        Me.rbtn_Home_Format_Paragraph.Text = "Paragraph"
        '
        'rbtn_Home_Format_Borders
        '
        Me.rbtn_Home_Format_Borders.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Format_Borders.Image = CType(resources.GetObject("rbtn_Home_Format_Borders.Image"), System.Drawing.Image)
        Me.rbtn_Home_Format_Borders.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Format_Borders.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Format_Borders.Name = "rbtn_Home_Format_Borders"
        Me.rbtn_Home_Format_Borders.Text = "Borders"
        '
        'RibbonBar_Home_Search
        '
        Me.RibbonBar_Home_Search.AutoOverflowEnabled = True
        Me.RibbonBar_Home_Search.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Home_Search.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Search_Find, Me.rbtn_Home_Search_Replace})
        Me.RibbonBar_Home_Search.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Home_Search.Location = New System.Drawing.Point(258, 0)
        Me.RibbonBar_Home_Search.Name = "RibbonBar_Home_Search"
        Me.RibbonBar_Home_Search.Size = New System.Drawing.Size(99, 83)
        Me.RibbonBar_Home_Search.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Home_Search.TabIndex = 3
        Me.RibbonBar_Home_Search.Text = "Search"
        Me.RibbonBar_Home_Search.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Search_Find
        '
        Me.rbtn_Home_Search_Find.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Search_Find.Image = CType(resources.GetObject("rbtn_Home_Search_Find.Image"), System.Drawing.Image)
        Me.rbtn_Home_Search_Find.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Search_Find.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Search_Find.Name = "rbtn_Home_Search_Find"
        Me.rbtn_Home_Search_Find.Tag = "DiaFind"
        Me.rbtn_Home_Search_Find.Text = "Find"
        '
        'rbtn_Home_Search_Replace
        '
        Me.rbtn_Home_Search_Replace.Image = CType(resources.GetObject("rbtn_Home_Search_Replace.Image"), System.Drawing.Image)
        Me.rbtn_Home_Search_Replace.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Search_Replace.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Search_Replace.Name = "rbtn_Home_Search_Replace"
        Me.rbtn_Home_Search_Replace.Tag = "DiaReplace"
        Me.rbtn_Home_Search_Replace.Text = "Replace"
        '
        'ribbonBar_Home_Setup
        '
        Me.ribbonBar_Home_Setup.AutoOverflowEnabled = True
        Me.ribbonBar_Home_Setup.DialogLauncherVisible = True
        Me.ribbonBar_Home_Setup.Dock = System.Windows.Forms.DockStyle.Left
        Me.ribbonBar_Home_Setup.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Page_PrintSetup, Me.rbtn_Home_Page_Size})
        Me.ribbonBar_Home_Setup.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ribbonBar_Home_Setup.Location = New System.Drawing.Point(139, 0)
        Me.ribbonBar_Home_Setup.Name = "ribbonBar_Home_Setup"
        Me.ribbonBar_Home_Setup.Size = New System.Drawing.Size(119, 83)
        Me.ribbonBar_Home_Setup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ribbonBar_Home_Setup.TabIndex = 2
        Me.ribbonBar_Home_Setup.Text = "Setup"
        Me.ribbonBar_Home_Setup.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Page_PrintSetup
        '
        Me.rbtn_Home_Page_PrintSetup.Image = CType(resources.GetObject("rbtn_Home_Page_PrintSetup.Image"), System.Drawing.Image)
        Me.rbtn_Home_Page_PrintSetup.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Page_PrintSetup.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Page_PrintSetup.Name = "rbtn_Home_Page_PrintSetup"
        Me.rbtn_Home_Page_PrintSetup.Tag = "DiaPrinterSetup"
        Me.rbtn_Home_Page_PrintSetup.Text = "Printer"
        Me.rbtn_Home_Page_PrintSetup.Tooltip = "Printer setup"
        '
        'rbtn_Home_Page_Size
        '
        Me.rbtn_Home_Page_Size.Image = CType(resources.GetObject("rbtn_Home_Page_Size.Image"), System.Drawing.Image)
        Me.rbtn_Home_Page_Size.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Page_Size.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Page_Size.Name = "rbtn_Home_Page_Size"
        Me.rbtn_Home_Page_Size.Tag = "DiaPagePropEx"
        Me.rbtn_Home_Page_Size.Text = "Document"
        Me.rbtn_Home_Page_Size.Tooltip = "Document setup"
        '
        'RibbonBar_Home_File
        '
        Me.RibbonBar_Home_File.AutoOverflowEnabled = True
        Me.RibbonBar_Home_File.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Home_File.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_File_Open, Me.rbtn_Home_File_Print, Me.rbtn_Home_File_Preview})
        Me.RibbonBar_Home_File.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Home_File.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar_Home_File.Name = "RibbonBar_Home_File"
        Me.RibbonBar_Home_File.Size = New System.Drawing.Size(136, 83)
        Me.RibbonBar_Home_File.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Home_File.TabIndex = 0
        Me.RibbonBar_Home_File.Text = "Documents"
        Me.RibbonBar_Home_File.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_File_Open
        '
        Me.rbtn_Home_File_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_File_Open.Image = CType(resources.GetObject("rbtn_Home_File_Open.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Open.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Open.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_File_Open.Name = "rbtn_Home_File_Open"
        Me.rbtn_Home_File_Open.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_File_Open1, Me.rbtn_Home_File_Save, Me.rbtn_Home_File_SaveAs, Me.rbtn_Home_File_Close})
        Me.rbtn_Home_File_Open.Tag = "Open"
        Me.rbtn_Home_File_Open.Text = "Open"
        '
        'rbtn_Home_File_Open1
        '
        Me.rbtn_Home_File_Open1.Image = CType(resources.GetObject("rbtn_Home_File_Open1.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Open1.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Open1.Name = "rbtn_Home_File_Open1"
        Me.rbtn_Home_File_Open1.Tag = "Open"
        Me.rbtn_Home_File_Open1.Text = "Open..."
        Me.rbtn_Home_File_Open1.Tooltip = "Open a document"
        '
        'rbtn_Home_File_Save
        '
        Me.rbtn_Home_File_Save.Image = CType(resources.GetObject("rbtn_Home_File_Save.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Save.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Save.Name = "rbtn_Home_File_Save"
        Me.rbtn_Home_File_Save.Tag = "Save"
        Me.rbtn_Home_File_Save.Text = "Save"
        Me.rbtn_Home_File_Save.Tooltip = "Save a document"
        '
        'rbtn_Home_File_SaveAs
        '
        Me.rbtn_Home_File_SaveAs.Image = CType(resources.GetObject("rbtn_Home_File_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_SaveAs.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_SaveAs.Name = "rbtn_Home_File_SaveAs"
        Me.rbtn_Home_File_SaveAs.Tag = "DiaSAVEAS"
        Me.rbtn_Home_File_SaveAs.Text = "Save As..."
        Me.rbtn_Home_File_SaveAs.Tooltip = "Save a document as..."
        '
        'rbtn_Home_File_Close
        '
        Me.rbtn_Home_File_Close.BeginGroup = True
        Me.rbtn_Home_File_Close.Image = CType(resources.GetObject("rbtn_Home_File_Close.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Close.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Close.Name = "rbtn_Home_File_Close"
        Me.rbtn_Home_File_Close.Tag = "Close"
        Me.rbtn_Home_File_Close.Text = "Close"
        '
        'rbtn_Home_File_Print
        '
        Me.rbtn_Home_File_Print.BeginGroup = True
        Me.rbtn_Home_File_Print.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_File_Print.Image = CType(resources.GetObject("rbtn_Home_File_Print.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Print.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Print.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_File_Print.Name = "rbtn_Home_File_Print"
        Me.rbtn_Home_File_Print.Tag = "DiaPrint"
        Me.rbtn_Home_File_Print.Text = "Print"
        Me.rbtn_Home_File_Print.Tooltip = "Print"
        '
        'rbtn_Home_File_Preview
        '
        Me.rbtn_Home_File_Preview.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_File_Preview.Image = CType(resources.GetObject("rbtn_Home_File_Preview.Image"), System.Drawing.Image)
        Me.rbtn_Home_File_Preview.ImagePaddingHorizontal = 8
        Me.rbtn_Home_File_Preview.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_File_Preview.Name = "rbtn_Home_File_Preview"
        Me.rbtn_Home_File_Preview.Tag = "DiaPreview"
        Me.rbtn_Home_File_Preview.Text = "Preview"
        Me.rbtn_Home_File_Preview.Tooltip = "Print Preview"
        '
        'RibbonPanel_Community
        '
        Me.RibbonPanel_Community.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel_Community.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Community.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel_Community.Name = "RibbonPanel_Community"
        Me.RibbonPanel_Community.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel_Community.Size = New System.Drawing.Size(856, 86)
        Me.RibbonPanel_Community.TabIndex = 7
        Me.RibbonPanel_Community.Visible = False
        '
        'ribbonTab_Home
        '
        Me.ribbonTab_Home.Group = Me.RibbonTabItemGroup1
        Me.ribbonTab_Home.ImagePaddingHorizontal = 8
        Me.ribbonTab_Home.Name = "ribbonTab_Home"
        Me.ribbonTab_Home.Panel = Me.ribbonPanel_Home
        Me.ribbonTab_Home.Text = "Home"
        '
        'RibbonTabItemGroup1
        '
        Me.RibbonTabItemGroup1.Color = DevComponents.DotNetBar.eRibbonTabGroupColor.Red
        Me.RibbonTabItemGroup1.Name = "RibbonTabItemGroup1"
        Me.RibbonTabItemGroup1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BackColorGradientAngle = 90
        Me.RibbonTabItemGroup1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderBottomWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderLeftWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderRightWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderTopWidth = 1
        Me.RibbonTabItemGroup1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonTabItemGroup1.Style.TextColor = System.Drawing.Color.Black
        Me.RibbonTabItemGroup1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        'RibbonTabItem_Insert
        '
        Me.RibbonTabItem_Insert.ImagePaddingHorizontal = 8
        Me.RibbonTabItem_Insert.Name = "RibbonTabItem_Insert"
        Me.RibbonTabItem_Insert.Panel = Me.RibbonPanel_Insert
        Me.RibbonTabItem_Insert.Text = "Insert"
        '
        'RibbonTabItem_Records
        '
        Me.RibbonTabItem_Records.ImagePaddingHorizontal = 8
        Me.RibbonTabItem_Records.Name = "RibbonTabItem_Records"
        Me.RibbonTabItem_Records.Panel = Me.RibbonPanel_Records
        Me.RibbonTabItem_Records.Text = "Deals"
        '
        'RibbonTabItem_Mailing
        '
        Me.RibbonTabItem_Mailing.Checked = True
        Me.RibbonTabItem_Mailing.ImagePaddingHorizontal = 8
        Me.RibbonTabItem_Mailing.Name = "RibbonTabItem_Mailing"
        Me.RibbonTabItem_Mailing.Panel = Me.RibbonPanel_Fields
        Me.RibbonTabItem_Mailing.Text = "Mailing"
        '
        'RibbonTabItem_Community
        '
        Me.RibbonTabItem_Community.ImagePaddingHorizontal = 8
        Me.RibbonTabItem_Community.Name = "RibbonTabItem_Community"
        Me.RibbonTabItem_Community.Panel = Me.RibbonPanel_Community
        Me.RibbonTabItem_Community.Text = "Community"
        '
        'txt_KeywordSearch
        '
        Me.txt_KeywordSearch.Caption = "Enter a Keyword"
        Me.txt_KeywordSearch.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.txt_KeywordSearch.Name = "txt_KeywordSearch"
        Me.txt_KeywordSearch.TextBoxWidth = 128
        Me.txt_KeywordSearch.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_KeywordSearch.WatermarkText = "Enter keyword"
        '
        'rbtn_Help
        '
        Me.rbtn_Help.BeginGroup = True
        Me.rbtn_Help.Image = CType(resources.GetObject("rbtn_Help.Image"), System.Drawing.Image)
        Me.rbtn_Help.ImagePaddingHorizontal = 8
        Me.rbtn_Help.Name = "rbtn_Help"
        Me.rbtn_Help.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.rbtn_Help_QuickStart, Me.rbtn_Help_IndexNoKeyword, Me.LabelItem2, Me.rbtn_Help_Screencast, Me.rbtn_Help_UsersGuide, Me.LabelItem3, Me.ButtonItem1, Me.ButtonItem2})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Help, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Help", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, True, New System.Drawing.Size(50, 23)))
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
        Me.LabelItem1.Text = "Local Help"
        '
        'rbtn_Help_QuickStart
        '
        Me.rbtn_Help_QuickStart.ImagePaddingHorizontal = 8
        Me.rbtn_Help_QuickStart.Name = "rbtn_Help_QuickStart"
        Me.rbtn_Help_QuickStart.Text = "Quick Start"
        '
        'rbtn_Help_IndexNoKeyword
        '
        Me.rbtn_Help_IndexNoKeyword.ImagePaddingHorizontal = 8
        Me.rbtn_Help_IndexNoKeyword.Name = "rbtn_Help_IndexNoKeyword"
        Me.rbtn_Help_IndexNoKeyword.Text = "Index"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem2.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 1
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 1
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.Text = "Online Help"
        '
        'rbtn_Help_Screencast
        '
        Me.rbtn_Help_Screencast.ImagePaddingHorizontal = 8
        Me.rbtn_Help_Screencast.Name = "rbtn_Help_Screencast"
        Me.rbtn_Help_Screencast.Text = "Screencasts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Video Tutorials)"
        '
        'rbtn_Help_UsersGuide
        '
        Me.rbtn_Help_UsersGuide.BeginGroup = True
        Me.rbtn_Help_UsersGuide.ImagePaddingHorizontal = 8
        Me.rbtn_Help_UsersGuide.Name = "rbtn_Help_UsersGuide"
        Me.rbtn_Help_UsersGuide.Text = "User's Guide"
        '
        'LabelItem3
        '
        Me.LabelItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem3.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem3.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.PaddingBottom = 1
        Me.LabelItem3.PaddingLeft = 10
        Me.LabelItem3.PaddingTop = 1
        Me.LabelItem3.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem3.Text = "About"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Desktop Word Manager"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ImagePaddingHorizontal = 8
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Template"
        '
        'buttonChangeStyle
        '
        Me.buttonChangeStyle.AutoExpandOnClick = True
        Me.buttonChangeStyle.BeginGroup = True
        Me.buttonChangeStyle.ImagePaddingHorizontal = 8
        Me.buttonChangeStyle.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.buttonChangeStyle.Name = "buttonChangeStyle"
        Me.buttonChangeStyle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_StyleOffice2007Blue, Me.rbtn_StyleOffice2007Black, Me.rbtn_StyleOffice2007Silver, Me.rbtn_StyleOffice2007Vista, Me.buttonStyleCustom})
        Me.buttonChangeStyle.Text = "Style"
        '
        'rbtn_StyleOffice2007Blue
        '
        Me.rbtn_StyleOffice2007Blue.Checked = True
        Me.rbtn_StyleOffice2007Blue.ImagePaddingHorizontal = 8
        Me.rbtn_StyleOffice2007Blue.Name = "rbtn_StyleOffice2007Blue"
        Me.rbtn_StyleOffice2007Blue.OptionGroup = "style"
        Me.rbtn_StyleOffice2007Blue.Text = "Office 2007 <font color=""Blue""><b>Blue</b></font>"
        '
        'rbtn_StyleOffice2007Black
        '
        Me.rbtn_StyleOffice2007Black.ImagePaddingHorizontal = 8
        Me.rbtn_StyleOffice2007Black.Name = "rbtn_StyleOffice2007Black"
        Me.rbtn_StyleOffice2007Black.OptionGroup = "style"
        Me.rbtn_StyleOffice2007Black.Text = "Office 2007 <font color=""Black""><b>Black</b></font>"
        '
        'rbtn_StyleOffice2007Silver
        '
        Me.rbtn_StyleOffice2007Silver.ImagePaddingHorizontal = 8
        Me.rbtn_StyleOffice2007Silver.Name = "rbtn_StyleOffice2007Silver"
        Me.rbtn_StyleOffice2007Silver.Text = "Office 2007 <font color=""Silver""><b>Silver</b></font>"
        '
        'buttonStyleCustom
        '
        Me.buttonStyleCustom.BeginGroup = True
        Me.buttonStyleCustom.ImagePaddingHorizontal = 8
        Me.buttonStyleCustom.Name = "buttonStyleCustom"
        Me.buttonStyleCustom.Text = "Custom"
        '
        'ButtonFile
        '
        Me.ButtonFile.AutoExpandOnClick = True
        Me.ButtonFile.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonFile.Image = My.Resources.Resources.Icon081
        Me.ButtonFile.ImagePaddingHorizontal = 2
        Me.ButtonFile.ImagePaddingVertical = 2
        Me.ButtonFile.Name = "ButtonFile"
        Me.ButtonFile.ShowSubItems = False
        Me.ButtonFile.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.menuFileContainer})
        Me.ButtonFile.Text = "F&ile"
        '
        'menuFileContainer
        '
        Me.menuFileContainer.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.menuFileContainer.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.menuFileContainer.Name = "menuFileContainer"
        Me.menuFileContainer.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.menuFileTwoColumnContainer, Me.menuFileBottomContainer})
        '
        'menuFileTwoColumnContainer
        '
        Me.menuFileTwoColumnContainer.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.menuFileTwoColumnContainer.ItemSpacing = 0
        Me.menuFileTwoColumnContainer.Name = "menuFileTwoColumnContainer"
        Me.menuFileTwoColumnContainer.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.menuFileItems})
        '
        'menuFileItems
        '
        Me.menuFileItems.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.menuFileItems.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.menuFileItems.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.menuFileItems.MinimumSize = New System.Drawing.Size(120, 0)
        Me.menuFileItems.Name = "menuFileItems"
        Me.menuFileItems.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_New, Me.rbtn_File_Open, Me.rbtn_File_Save, Me.rbtn_File_SaveAs, Me.rbtn_File_Print, Me.rbtn_File_Close})
        '
        'rbtn_File_New
        '
        Me.rbtn_File_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_New.Image = CType(resources.GetObject("rbtn_File_New.Image"), System.Drawing.Image)
        Me.rbtn_File_New.ImagePaddingHorizontal = 8
        Me.rbtn_File_New.Name = "rbtn_File_New"
        Me.rbtn_File_New.SubItemsExpandWidth = 24
        Me.rbtn_File_New.Tag = "New"
        Me.rbtn_File_New.Text = "&New"
        '
        'rbtn_File_Open
        '
        Me.rbtn_File_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Open.Image = CType(resources.GetObject("rbtn_File_Open.Image"), System.Drawing.Image)
        Me.rbtn_File_Open.ImagePaddingHorizontal = 8
        Me.rbtn_File_Open.Name = "rbtn_File_Open"
        Me.rbtn_File_Open.SubItemsExpandWidth = 24
        Me.rbtn_File_Open.Tag = "Open"
        Me.rbtn_File_Open.Text = "&Open..."
        '
        'rbtn_File_Save
        '
        Me.rbtn_File_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Save.Image = CType(resources.GetObject("rbtn_File_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Save.ImagePaddingHorizontal = 8
        Me.rbtn_File_Save.Name = "rbtn_File_Save"
        Me.rbtn_File_Save.Tag = "Save"
        Me.rbtn_File_Save.Text = "Save"
        '
        'rbtn_File_SaveAs
        '
        Me.rbtn_File_SaveAs.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_SaveAs.Image = CType(resources.GetObject("rbtn_File_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_File_SaveAs.ImagePaddingHorizontal = 8
        Me.rbtn_File_SaveAs.Name = "rbtn_File_SaveAs"
        Me.rbtn_File_SaveAs.SubItemsExpandWidth = 24
        Me.rbtn_File_SaveAs.Tag = "DiaSAVEAS"
        Me.rbtn_File_SaveAs.Text = "&Save As..."
        '
        'rbtn_File_Print
        '
        Me.rbtn_File_Print.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Print.Image = CType(resources.GetObject("rbtn_File_Print.Image"), System.Drawing.Image)
        Me.rbtn_File_Print.ImagePaddingHorizontal = 8
        Me.rbtn_File_Print.Name = "rbtn_File_Print"
        Me.rbtn_File_Print.SubItemsExpandWidth = 24
        Me.rbtn_File_Print.Tag = "DiaPrint"
        Me.rbtn_File_Print.Text = "&Print..."
        '
        'rbtn_File_Close
        '
        Me.rbtn_File_Close.BeginGroup = True
        Me.rbtn_File_Close.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Close.Image = CType(resources.GetObject("rbtn_File_Close.Image"), System.Drawing.Image)
        Me.rbtn_File_Close.ImagePaddingHorizontal = 8
        Me.rbtn_File_Close.Name = "rbtn_File_Close"
        Me.rbtn_File_Close.SubItemsExpandWidth = 24
        Me.rbtn_File_Close.Tag = "Close"
        Me.rbtn_File_Close.Text = "&Close"
        '
        'menuFileBottomContainer
        '
        Me.menuFileBottomContainer.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.menuFileBottomContainer.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.menuFileBottomContainer.Name = "menuFileBottomContainer"
        Me.menuFileBottomContainer.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Options, Me.rbtn_File_Exit})
        '
        'rbtn_File_Options
        '
        Me.rbtn_File_Options.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Options.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_File_Options.Image = My.Resources.Resources.Preferences
        Me.rbtn_File_Options.ImagePaddingHorizontal = 8
        Me.rbtn_File_Options.Name = "rbtn_File_Options"
        Me.rbtn_File_Options.Text = "Options"
        '
        'rbtn_File_Exit
        '
        Me.rbtn_File_Exit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_File_Exit.Image = CType(resources.GetObject("rbtn_File_Exit.Image"), System.Drawing.Image)
        Me.rbtn_File_Exit.ImagePaddingHorizontal = 8
        Me.rbtn_File_Exit.Name = "rbtn_File_Exit"
        Me.rbtn_File_Exit.SubItemsExpandWidth = 24
        Me.rbtn_File_Exit.Text = "Exit"
        '
        'rbtn_QAT_Save
        '
        Me.rbtn_QAT_Save.Image = CType(resources.GetObject("rbtn_QAT_Save.Image"), System.Drawing.Image)
        Me.rbtn_QAT_Save.ImagePaddingHorizontal = 8
        Me.rbtn_QAT_Save.Name = "rbtn_QAT_Save"
        Me.rbtn_QAT_Save.Tag = "Save"
        Me.rbtn_QAT_Save.Text = "rbtn_QAT_Save"
        '
        'rbtn_QAT_New
        '
        Me.rbtn_QAT_New.BeginGroup = True
        Me.rbtn_QAT_New.Image = CType(resources.GetObject("rbtn_QAT_New.Image"), System.Drawing.Image)
        Me.rbtn_QAT_New.ImagePaddingHorizontal = 8
        Me.rbtn_QAT_New.Name = "rbtn_QAT_New"
        Me.rbtn_QAT_New.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.rbtn_QAT_New.Tag = "New"
        Me.rbtn_QAT_New.Text = "New Document"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        '
        'Address
        '
        Me.Address.Name = "Address"
        Me.Address.Text = "Address Labels"
        '
        'Shipping
        '
        Me.Shipping.Name = "Shipping"
        Me.Shipping.Text = "Shipping Labels"
        '
        'ReturnLabels
        '
        Me.ReturnLabels.Name = "ReturnLabels"
        Me.ReturnLabels.Text = "Return Labels"
        '
        'AddressLabels
        '
        Me.AddressLabels.Name = "AddressLabels"
        Me.AddressLabels.Text = "Address Labels"
        '
        'BarCode
        '
        Me.BarCode.Name = "BarCode"
        Me.BarCode.Text = "Bar Code Labels"
        '
        'ShippingLabels
        '
        Me.ShippingLabels.Name = "ShippingLabels"
        Me.ShippingLabels.Text = "Shipping Labels"
        '
        'ReturnAddressLabels
        '
        Me.ReturnAddressLabels.Name = "ReturnAddressLabels"
        Me.ReturnAddressLabels.Text = "Return Address Labels"
        '
        'ToFromLabel
        '
        Me.ToFromLabel.Name = "ToFromLabel"
        Me.ToFromLabel.Text = "To / From Label"
        '
        'SendReplyLabels
        '
        Me.SendReplyLabels.Name = "SendReplyLabels"
        Me.SendReplyLabels.Text = "Send / Reply Labels"
        '
        'FileFolderLabels
        '
        Me.FileFolderLabels.Name = "FileFolderLabels"
        Me.FileFolderLabels.Text = "File Folder Labels"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.BeginGroup = True
        Me.ButtonItem18.Image = CType(resources.GetObject("ButtonItem18.Image"), System.Drawing.Image)
        Me.ButtonItem18.ImagePaddingHorizontal = 8
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "Search for Templates Online..."
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Image = CType(resources.GetObject("ButtonItem19.Image"), System.Drawing.Image)
        Me.ButtonItem19.ImagePaddingHorizontal = 8
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "Browse for Templates..."
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Image = CType(resources.GetObject("ButtonItem21.Image"), System.Drawing.Image)
        Me.ButtonItem21.ImagePaddingHorizontal = 8
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "Save Current Template..."
        '
        'barStatus
        '
        Me.barStatus.AccessibleDescription = "DotNetBar Bar (barStatus)"
        Me.barStatus.AccessibleName = "DotNetBar Bar"
        Me.barStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.barStatus.AntiAlias = True
        Me.barStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barStatus.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.barStatus.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Bottom_Hint, Me.lbl_Bottom_Filter, Me.ItemContainer9, Me.lbl_Bottom_Units, Me.lbl_Bottom_Page, Me.lbl_Bottom_Line, Me.lbl_Bottom_INS, Me.ProgressBarItem1})
        Me.barStatus.ItemSpacing = 2
        Me.barStatus.Location = New System.Drawing.Point(8, 614)
        Me.barStatus.Name = "barStatus"
        Me.barStatus.Size = New System.Drawing.Size(856, 21)
        Me.barStatus.Stretch = True
        Me.barStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.barStatus.TabIndex = 15
        Me.barStatus.TabStop = False
        '
        'lbl_Bottom_Hint
        '
        Me.lbl_Bottom_Hint.Name = "lbl_Bottom_Hint"
        Me.lbl_Bottom_Hint.PaddingLeft = 10
        Me.lbl_Bottom_Hint.PaddingRight = 2
        Me.lbl_Bottom_Hint.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lbl_Bottom_Hint.Stretch = True
        '
        'lbl_Bottom_Filter
        '
        Me.lbl_Bottom_Filter.Name = "lbl_Bottom_Filter"
        Me.lbl_Bottom_Filter.Stretch = True
        Me.lbl_Bottom_Filter.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BeginGroup = True
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Bottom_ZoomIn, Me.rbtn_Bottom_ZoomOut, Me.rbtn_Bottom_Zoom})
        '
        'rbtn_Bottom_ZoomIn
        '
        Me.rbtn_Bottom_ZoomIn.Image = CType(resources.GetObject("rbtn_Bottom_ZoomIn.Image"), System.Drawing.Image)
        Me.rbtn_Bottom_ZoomIn.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_ZoomIn.Name = "rbtn_Bottom_ZoomIn"
        Me.rbtn_Bottom_ZoomIn.OptionGroup = "statusView"
        Me.rbtn_Bottom_ZoomIn.Text = "Zoom In"
        Me.rbtn_Bottom_ZoomIn.Tooltip = "Web Layout"
        '
        'rbtn_Bottom_ZoomOut
        '
        Me.rbtn_Bottom_ZoomOut.Image = CType(resources.GetObject("rbtn_Bottom_ZoomOut.Image"), System.Drawing.Image)
        Me.rbtn_Bottom_ZoomOut.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_ZoomOut.Name = "rbtn_Bottom_ZoomOut"
        Me.rbtn_Bottom_ZoomOut.OptionGroup = "statusView"
        Me.rbtn_Bottom_ZoomOut.Text = "Zoom Out"
        Me.rbtn_Bottom_ZoomOut.Tooltip = "Full Screen Reading"
        '
        'rbtn_Bottom_Zoom
        '
        Me.rbtn_Bottom_Zoom.AutoExpandOnClick = True
        Me.rbtn_Bottom_Zoom.Image = CType(resources.GetObject("rbtn_Bottom_Zoom.Image"), System.Drawing.Image)
        Me.rbtn_Bottom_Zoom.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_Zoom.Name = "rbtn_Bottom_Zoom"
        Me.rbtn_Bottom_Zoom.OptionGroup = "statusView"
        Me.rbtn_Bottom_Zoom.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Bottom_Zoom100, Me.rbtn_Bottom_FullPage, Me.rbtn_Bottom_PageWidth, Me.rbtn_Bottom_DoublePage, Me.rbtn_Bottom_Thumbnails})
        Me.rbtn_Bottom_Zoom.Text = "Zoom 1:1"
        Me.rbtn_Bottom_Zoom.Tooltip = "Zoom"
        '
        'rbtn_Bottom_Zoom100
        '
        Me.rbtn_Bottom_Zoom100.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_Zoom100.Name = "rbtn_Bottom_Zoom100"
        Me.rbtn_Bottom_Zoom100.Tag = "zoom100"
        Me.rbtn_Bottom_Zoom100.Text = "100%"
        '
        'rbtn_Bottom_FullPage
        '
        Me.rbtn_Bottom_FullPage.BeginGroup = True
        Me.rbtn_Bottom_FullPage.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_FullPage.Name = "rbtn_Bottom_FullPage"
        Me.rbtn_Bottom_FullPage.Tag = "zoomfullpage"
        Me.rbtn_Bottom_FullPage.Text = "Full page"
        '
        'rbtn_Bottom_PageWidth
        '
        Me.rbtn_Bottom_PageWidth.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_PageWidth.Name = "rbtn_Bottom_PageWidth"
        Me.rbtn_Bottom_PageWidth.Tag = "zoomwidth"
        Me.rbtn_Bottom_PageWidth.Text = "Page width"
        '
        'rbtn_Bottom_DoublePage
        '
        Me.rbtn_Bottom_DoublePage.BeginGroup = True
        Me.rbtn_Bottom_DoublePage.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_DoublePage.Name = "rbtn_Bottom_DoublePage"
        Me.rbtn_Bottom_DoublePage.Tag = "zoomdoublepage"
        Me.rbtn_Bottom_DoublePage.Text = "Double page"
        '
        'rbtn_Bottom_Thumbnails
        '
        Me.rbtn_Bottom_Thumbnails.BeginGroup = True
        Me.rbtn_Bottom_Thumbnails.ImagePaddingHorizontal = 8
        Me.rbtn_Bottom_Thumbnails.Name = "rbtn_Bottom_Thumbnails"
        Me.rbtn_Bottom_Thumbnails.Tag = "zoomThumbnails"
        Me.rbtn_Bottom_Thumbnails.Text = "Thumbnails"
        '
        'lbl_Bottom_Units
        '
        Me.lbl_Bottom_Units.Name = "lbl_Bottom_Units"
        Me.lbl_Bottom_Units.Text = "(in)"
        '
        'lbl_Bottom_Page
        '
        Me.lbl_Bottom_Page.Name = "lbl_Bottom_Page"
        Me.lbl_Bottom_Page.PaddingLeft = 2
        Me.lbl_Bottom_Page.PaddingRight = 2
        Me.lbl_Bottom_Page.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lbl_Bottom_Page.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Bottom_Page.Width = 50
        '
        'lbl_Bottom_Line
        '
        Me.lbl_Bottom_Line.Name = "lbl_Bottom_Line"
        Me.lbl_Bottom_Line.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Bottom_Line.Width = 50
        '
        'lbl_Bottom_INS
        '
        Me.lbl_Bottom_INS.Name = "lbl_Bottom_INS"
        Me.lbl_Bottom_INS.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Bottom_INS.Width = 30
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.ChunkGradientAngle = 0.0!
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(8, 146)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(856, 468)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabControl1.TabIndex = 16
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem_Editor)
        Me.TabControl1.Tabs.Add(Me.TabItem_DataSource)
        Me.TabControl1.Tabs.Add(Me.TabItem_Browser)
        Me.TabControl1.TabsVisible = False
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.editor)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(856, 445)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = -90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem_Editor
        '
        'editor
        '
        Me.editor.BorderWidth = 0
        Me.editor.Location = New System.Drawing.Point(48, 40)
        Me.editor.Name = "editor"
        Me.editor.ShowHints = False
        Me.editor.Size = New System.Drawing.Size(488, 192)
        Me.editor.TabIndex = 0
        Me.editor.Text2 = ""
        Me.editor.TextFormat = ""
        '
        'TabItem_Editor
        '
        Me.TabItem_Editor.AttachedControl = Me.TabControlPanel1
        Me.TabItem_Editor.Name = "TabItem_Editor"
        Me.TabItem_Editor.Text = "Editor"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.Control_Browser1)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(856, 445)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = -90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem_Browser
        '
        'Control_Browser1
        '
        Me.Control_Browser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Browser1.Location = New System.Drawing.Point(1, 1)
        Me.Control_Browser1.Name = "Control_Browser1"
        Me.Control_Browser1.Size = New System.Drawing.Size(854, 443)
        Me.Control_Browser1.TabIndex = 0
        '
        'TabItem_Browser
        '
        Me.TabItem_Browser.AttachedControl = Me.TabControlPanel3
        Me.TabItem_Browser.Name = "TabItem_Browser"
        Me.TabItem_Browser.Text = "Browser"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.pipeline_All)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(856, 445)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = -90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem_DataSource
        '
        'pipeline_All
        '
        Me.pipeline_All.Current_View = MinoNix.interface_Item_Control.ViewState.Today
        Me.pipeline_All.Current_View_String = Nothing
        Me.pipeline_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pipeline_All.Location = New System.Drawing.Point(1, 1)
        Me.pipeline_All.Name = "pipeline_All"
        Me.pipeline_All.Size = New System.Drawing.Size(854, 443)
        Me.pipeline_All.TabIndex = 0
        Me.pipeline_All.Type = MinoNix.control_Pipeline_Display.PipelineType.All
        '
        'TabItem_DataSource
        '
        Me.TabItem_DataSource.AttachedControl = Me.TabControlPanel2
        Me.TabItem_DataSource.Name = "TabItem_DataSource"
        Me.TabItem_DataSource.Text = "Records"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'rbtn_StyleOffice2007Vista
        '
        Me.rbtn_StyleOffice2007Vista.ImagePaddingHorizontal = 8
        Me.rbtn_StyleOffice2007Vista.Name = "rbtn_StyleOffice2007Vista"
        Me.rbtn_StyleOffice2007Vista.Text = "Vista Glass"
        '
        'form_WordManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(872, 639)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.barStatus)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_WordManager"
        Me.Padding = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.Text = "Desktop Word Manager"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ribbonControl1.ResumeLayout(False)
        Me.ribbonControl1.PerformLayout()
        Me.RibbonPanel_Fields.ResumeLayout(False)
        Me.RibbonPanel_Insert.ResumeLayout(False)
        Me.ribbonPanel_Home.ResumeLayout(False)
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub
End Class
End Namespace
