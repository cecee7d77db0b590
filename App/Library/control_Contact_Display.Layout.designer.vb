Namespace Library
Partial Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Contact_Display))
        Me.images_Categories = New System.Windows.Forms.ImageList(Me.components)
        Me.Merge_Container_Items = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar_Pipeline1 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Pipeline_File1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_New1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Save1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_pipeline_Save_As = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Merge1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Import1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_pipeline_Export1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Close1 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Action = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Email = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.rdo_email_use_email1 = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_email_use_email2 = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_email_use_either = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_email_use_both = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Email1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Document = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer19 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Task_Appointment = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Task = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Task_Call = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Task_Email = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Task_Document = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Contacts = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_New = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Cut = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer_Action2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Copy = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Paste = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Columns = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Rows_ShowSelected = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Rows_HideSelected = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Rows_ShowAll = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer17 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Columns_Refresh = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Columns_Autosize = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Columns_All = New DevComponents.DotNetBar.ButtonItem
        Me.chk_Colorize = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Display_GroupSort = New DevComponents.DotNetBar.CheckBoxItem
        Me.RibbonBarProgress = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer20 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_SelectByProgress = New DevComponents.DotNetBar.ButtonItem
        Me.SliderItemFrom = New DevComponents.DotNetBar.SliderItem
        Me.SliderItemTo = New DevComponents.DotNetBar.SliderItem
        Me.ItemContainer_progressButtons = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Progress_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Progress_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SelectByRating = New DevComponents.DotNetBar.ButtonItem
        Me.SliderItem_RatingFrom = New DevComponents.DotNetBar.SliderItem
        Me.SliderItem_RatingTo = New DevComponents.DotNetBar.SliderItem
        Me.ItemContainer_ratingButtons = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Rating_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Rating_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_SelectAll_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SelectAll_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.cbo_Select_FieldList = New DevComponents.DotNetBar.ComboBoxItem
        Me.txt_Field_Text = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Field_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Field_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Filter_Status = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Filter_Status_Unknown = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Lead = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Engaged = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.Chk_Filter_Status_Customer = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Hold = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Completed = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Status_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Status_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.rbtn_Context_Menu = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_New = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_SelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_SelectAll_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowSelected = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_HideSelected = New DevComponents.DotNetBar.ButtonItem
        Me.ListView_Items = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.Weeks = New DevComponents.DotNetBar.GalleryGroup
        Me.Month = New DevComponents.DotNetBar.GalleryGroup
        Me.Quarter = New DevComponents.DotNetBar.GalleryGroup
        Me.Other = New DevComponents.DotNetBar.GalleryGroup
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.CheckBoxItem1 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem3 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem5 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem6 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem7 = New DevComponents.DotNetBar.CheckBoxItem
        Me.panel_Information = New DevComponents.DotNetBar.ExpandablePanel
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.PanelEx_Background = New DevComponents.DotNetBar.PanelEx
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.Merge_Container_Items.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx_Background.SuspendLayout()
        Me.SuspendLayout()
        '
        'images_Categories
        '
        Me.images_Categories.ImageStream = CType(resources.GetObject("images_Categories.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.images_Categories.TransparentColor = System.Drawing.Color.White
        Me.images_Categories.Images.SetKeyName(0, "rating0.jpg")
        Me.images_Categories.Images.SetKeyName(1, "rating1.jpg")
        Me.images_Categories.Images.SetKeyName(2, "rating2.jpg")
        Me.images_Categories.Images.SetKeyName(3, "rating3.jpg")
        Me.images_Categories.Images.SetKeyName(4, "rating4.jpg")
        Me.images_Categories.Images.SetKeyName(5, "rating5.jpg")
        '
        'Merge_Container_Items
        '
        Me.Merge_Container_Items.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Merge_Container_Items.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Pipeline1)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Action)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Contacts)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Columns)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBarProgress)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar3)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Filter_Status)
        Me.Merge_Container_Items.Location = New System.Drawing.Point(18, 176)
        Me.Merge_Container_Items.Name = "Merge_Container_Items"
        Me.Merge_Container_Items.Size = New System.Drawing.Size(1228, 92)
        Me.Merge_Container_Items.TabIndex = 1
        Me.Merge_Container_Items.Visible = False
        '
        'RibbonBar_Pipeline1
        '
        Me.RibbonBar_Pipeline1.AutoOverflowEnabled = True
        Me.RibbonBar_Pipeline1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Pipeline1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar_Pipeline1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_File1})
        Me.RibbonBar_Pipeline1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Pipeline1.Location = New System.Drawing.Point(953, 0)
        Me.RibbonBar_Pipeline1.Name = "RibbonBar_Pipeline1"
        Me.RibbonBar_Pipeline1.ResizeItemsToFit = False
        Me.RibbonBar_Pipeline1.Size = New System.Drawing.Size(49, 92)
        Me.RibbonBar_Pipeline1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Pipeline1.TabIndex = 20
        Me.RibbonBar_Pipeline1.Text = "Pipeline"
        Me.RibbonBar_Pipeline1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Pipeline_File1
        '
        Me.rbtn_Pipeline_File1.AutoExpandOnClick = True
        Me.rbtn_Pipeline_File1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_File1.Image = CType(resources.GetObject("rbtn_Pipeline_File1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_File1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_File1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Pipeline_File1.Name = "rbtn_Pipeline_File1"
        Me.rbtn_Pipeline_File1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_New1, Me.rbtn_Pipeline_Open1, Me.rbtn_Pipeline_Save1, Me.rbtn_pipeline_Save_As, Me.rbtn_Pipeline_Merge1, Me.rbtn_Pipeline_Import1, Me.rbtn_pipeline_Export1, Me.rbtn_Pipeline_Close1})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Pipeline_File1, New DevComponents.DotNetBar.SuperTooltipInfo("Pipeline", "", "File commands to open, save, merge or export items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Pipeline_File1.Text = "File..."
        '
        'rbtn_Pipeline_New1
        '
        Me.rbtn_Pipeline_New1.Image = My.Resources.Resources._16PipelineNew
        Me.rbtn_Pipeline_New1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_New1.Name = "rbtn_Pipeline_New1"
        Me.rbtn_Pipeline_New1.Text = "New"
        '
        'rbtn_Pipeline_Open1
        '
        Me.rbtn_Pipeline_Open1.BeginGroup = True
        Me.rbtn_Pipeline_Open1.Image = My.Resources.Resources._16PipelineOpen
        Me.rbtn_Pipeline_Open1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Open1.Name = "rbtn_Pipeline_Open1"
        Me.rbtn_Pipeline_Open1.Text = "Open..."
        '
        'rbtn_Pipeline_Save1
        '
        Me.rbtn_Pipeline_Save1.BeginGroup = True
        Me.rbtn_Pipeline_Save1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Save1.Image = My.Resources.Resources._16Save
        Me.rbtn_Pipeline_Save1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Save1.Name = "rbtn_Pipeline_Save1"
        Me.rbtn_Pipeline_Save1.Text = "Save"
        '
        'rbtn_pipeline_Save_As
        '
        Me.rbtn_pipeline_Save_As.Image = CType(resources.GetObject("rbtn_pipeline_Save_As.Image"), System.Drawing.Image)
        Me.rbtn_pipeline_Save_As.ImagePaddingHorizontal = 8
        Me.rbtn_pipeline_Save_As.Name = "rbtn_pipeline_Save_As"
        Me.rbtn_pipeline_Save_As.Text = "Save As..."
        Me.rbtn_pipeline_Save_As.Tooltip = "Save as sales pipeline"
        '
        'rbtn_Pipeline_Merge1
        '
        Me.rbtn_Pipeline_Merge1.BeginGroup = True
        Me.rbtn_Pipeline_Merge1.Image = CType(resources.GetObject("rbtn_Pipeline_Merge1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Merge1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Merge1.Name = "rbtn_Pipeline_Merge1"
        Me.rbtn_Pipeline_Merge1.Text = "Merge contacts..."
        Me.rbtn_Pipeline_Merge1.Tooltip = "Add items from a sales pipeline"
        '
        'rbtn_Pipeline_Import1
        '
        Me.rbtn_Pipeline_Import1.Image = My.Resources.Resources._16PipelineImport
        Me.rbtn_Pipeline_Import1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Import1.Name = "rbtn_Pipeline_Import1"
        Me.rbtn_Pipeline_Import1.Text = "Import contacts..."
        '
        'rbtn_pipeline_Export1
        '
        Me.rbtn_pipeline_Export1.Image = My.Resources.Resources._16PipelineExport
        Me.rbtn_pipeline_Export1.ImagePaddingHorizontal = 8
        Me.rbtn_pipeline_Export1.Name = "rbtn_pipeline_Export1"
        Me.rbtn_pipeline_Export1.Text = "Export contacts..."
        Me.rbtn_pipeline_Export1.Tooltip = "Export as a tab or comma delimited file"
        '
        'rbtn_Pipeline_Close1
        '
        Me.rbtn_Pipeline_Close1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Close1.Image = CType(resources.GetObject("rbtn_Pipeline_Close1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Close1.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Close1.Name = "rbtn_Pipeline_Close1"
        Me.rbtn_Pipeline_Close1.Text = "Close"
        '
        'RibbonBar_Action
        '
        Me.RibbonBar_Action.AutoOverflowEnabled = True
        Me.RibbonBar_Action.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Action.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer9, Me.ItemContainer19})
        Me.RibbonBar_Action.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Action.Location = New System.Drawing.Point(764, 0)
        Me.RibbonBar_Action.Name = "RibbonBar_Action"
        Me.RibbonBar_Action.Size = New System.Drawing.Size(189, 92)
        Me.RibbonBar_Action.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Action.TabIndex = 0
        Me.RibbonBar_Action.Text = "Action"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Email, Me.rbtn_Action_Document})
        '
        'rbtn_Action_Email
        '
        Me.rbtn_Action_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Email.Image = CType(resources.GetObject("rbtn_Action_Email.Image"), System.Drawing.Image)
        Me.rbtn_Action_Email.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Email.Name = "rbtn_Action_Email"
        Me.rbtn_Action_Email.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.rdo_email_use_email1, Me.rdo_email_use_email2, Me.rdo_email_use_either, Me.rdo_email_use_both, Me.ItemContainer11})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Email, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Send an email to the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Email.Text = "Email"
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
        Me.LabelItem2.Text = "Choose the emaill address"
        '
        'rdo_email_use_email1
        '
        Me.rdo_email_use_email1.AutoCollapseOnClick = False
        Me.rdo_email_use_email1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_email_use_email1.Name = "rdo_email_use_email1"
        Me.rdo_email_use_email1.Text = "Email"
        '
        'rdo_email_use_email2
        '
        Me.rdo_email_use_email2.AutoCollapseOnClick = False
        Me.rdo_email_use_email2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_email_use_email2.Name = "rdo_email_use_email2"
        Me.rdo_email_use_email2.Text = "Email 2"
        '
        'rdo_email_use_either
        '
        Me.rdo_email_use_either.AutoCollapseOnClick = False
        Me.rdo_email_use_either.BeginGroup = True
        Me.rdo_email_use_either.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_email_use_either.Checked = True
        Me.rdo_email_use_either.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_email_use_either.Name = "rdo_email_use_either"
        Me.rdo_email_use_either.Text = "Either"
        '
        'rdo_email_use_both
        '
        Me.rdo_email_use_both.AutoCollapseOnClick = False
        Me.rdo_email_use_both.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_email_use_both.Name = "rdo_email_use_both"
        Me.rdo_email_use_both.Text = "Both"
        '
        'ItemContainer11
        '
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Email1})
        '
        'rbtn_Action_Email1
        '
        Me.rbtn_Action_Email1.BeginGroup = True
        Me.rbtn_Action_Email1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Email1.Image = CType(resources.GetObject("rbtn_Action_Email1.Image"), System.Drawing.Image)
        Me.rbtn_Action_Email1.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Email1.Name = "rbtn_Action_Email1"
        Me.rbtn_Action_Email1.Text = "Send"
        '
        'rbtn_Action_Document
        '
        Me.rbtn_Action_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Document.Image = CType(resources.GetObject("rbtn_Action_Document.Image"), System.Drawing.Image)
        Me.rbtn_Action_Document.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Document.Name = "rbtn_Action_Document"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Document, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Create, mailmerge and print a document for the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Document.Text = "Document"
        '
        'ItemContainer19
        '
        Me.ItemContainer19.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer19.Name = "ItemContainer19"
        Me.ItemContainer19.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Task_Appointment, Me.rbtn_Action_Task})
        '
        'rbtn_Task_Appointment
        '
        Me.rbtn_Task_Appointment.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Task_Appointment.Image = CType(resources.GetObject("rbtn_Task_Appointment.Image"), System.Drawing.Image)
        Me.rbtn_Task_Appointment.ImagePaddingHorizontal = 8
        Me.rbtn_Task_Appointment.Name = "rbtn_Task_Appointment"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Task_Appointment, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Create an appointment linked to the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, True, New System.Drawing.Size(100, 18)))
        Me.rbtn_Task_Appointment.Text = "Appointment"
        '
        'rbtn_Action_Task
        '
        Me.rbtn_Action_Task.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Task.Image = CType(resources.GetObject("rbtn_Action_Task.Image"), System.Drawing.Image)
        Me.rbtn_Action_Task.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Task.Name = "rbtn_Action_Task"
        Me.rbtn_Action_Task.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Task_Call, Me.rbtn_Task_Email, Me.rbtn_Task_Document})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Task, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Create a task linked to the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Task.Text = "Task..."
        '
        'rbtn_Task_Call
        '
        Me.rbtn_Task_Call.Image = My.Resources.Resources._16TaskCall
        Me.rbtn_Task_Call.ImagePaddingHorizontal = 8
        Me.rbtn_Task_Call.Name = "rbtn_Task_Call"
        Me.rbtn_Task_Call.Tag = "Call"
        Me.rbtn_Task_Call.Text = "Call"
        '
        'rbtn_Task_Email
        '
        Me.rbtn_Task_Email.Image = My.Resources.Resources._16TaskEmail
        Me.rbtn_Task_Email.ImagePaddingHorizontal = 8
        Me.rbtn_Task_Email.Name = "rbtn_Task_Email"
        Me.rbtn_Task_Email.Tag = "Email"
        Me.rbtn_Task_Email.Text = "Email"
        '
        'rbtn_Task_Document
        '
        Me.rbtn_Task_Document.Image = My.Resources.Resources._16TaskDocument
        Me.rbtn_Task_Document.ImagePaddingHorizontal = 8
        Me.rbtn_Task_Document.Name = "rbtn_Task_Document"
        Me.rbtn_Task_Document.Tag = "Document"
        Me.rbtn_Task_Document.Text = "Document"
        '
        'RibbonBar_Contacts
        '
        Me.RibbonBar_Contacts.AutoOverflowEnabled = False
        Me.RibbonBar_Contacts.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Contacts.Images = Me.images_Categories
        Me.RibbonBar_Contacts.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer3, Me.ItemContainer4, Me.ItemContainer_Action2})
        Me.RibbonBar_Contacts.ItemSpacing = 0
        Me.RibbonBar_Contacts.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Contacts.Location = New System.Drawing.Point(580, 0)
        Me.RibbonBar_Contacts.Name = "RibbonBar_Contacts"
        Me.RibbonBar_Contacts.Size = New System.Drawing.Size(184, 92)
        Me.RibbonBar_Contacts.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Contacts.TabIndex = 1
        Me.RibbonBar_Contacts.Text = "Contacts"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_New})
        Me.ItemContainer1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Action_New
        '
        Me.rbtn_Action_New.Image = CType(resources.GetObject("rbtn_Action_New.Image"), System.Drawing.Image)
        Me.rbtn_Action_New.ImagePaddingHorizontal = 8
        Me.rbtn_Action_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_New.Name = "rbtn_Action_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_New, New DevComponents.DotNetBar.SuperTooltipInfo("New", "", "Create a new contact", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(118, 18)))
        Me.rbtn_Action_New.Text = "New"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.ItemSpacing = 0
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Edit, Me.rbtn_Action_Delete})
        '
        'rbtn_Action_Edit
        '
        Me.rbtn_Action_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Edit.Image = CType(resources.GetObject("rbtn_Action_Edit.Image"), System.Drawing.Image)
        Me.rbtn_Action_Edit.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Edit.Name = "rbtn_Action_Edit"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Edit, New DevComponents.DotNetBar.SuperTooltipInfo("Change", "", "Change the item you have selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Edit.Text = "Change"
        '
        'rbtn_Action_Delete
        '
        Me.rbtn_Action_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Delete.Image = CType(resources.GetObject("rbtn_Action_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Action_Delete.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Delete.Name = "rbtn_Action_Delete"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Delete, New DevComponents.DotNetBar.SuperTooltipInfo("Delete", "", "Delete the items you have selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Delete.Text = "Delete"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Cut})
        Me.ItemContainer4.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Action_Cut
        '
        Me.rbtn_Action_Cut.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Cut.Image = CType(resources.GetObject("rbtn_Action_Cut.Image"), System.Drawing.Image)
        Me.rbtn_Action_Cut.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Cut.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Cut.Name = "rbtn_Action_Cut"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Cut, New DevComponents.DotNetBar.SuperTooltipInfo("Cut", "", "Cut selected items into the clipboard", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Cut.Text = "Cut"
        '
        'ItemContainer_Action2
        '
        Me.ItemContainer_Action2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Action2.Name = "ItemContainer_Action2"
        Me.ItemContainer_Action2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Copy, Me.rbtn_Action_Paste})
        '
        'rbtn_Action_Copy
        '
        Me.rbtn_Action_Copy.Image = CType(resources.GetObject("rbtn_Action_Copy.Image"), System.Drawing.Image)
        Me.rbtn_Action_Copy.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Copy.Name = "rbtn_Action_Copy"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Copy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy selected items into the clipboard as new items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Copy.Text = "Copy"
        '
        'rbtn_Action_Paste
        '
        Me.rbtn_Action_Paste.Image = CType(resources.GetObject("rbtn_Action_Paste.Image"), System.Drawing.Image)
        Me.rbtn_Action_Paste.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Paste.Name = "rbtn_Action_Paste"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Paste, New DevComponents.DotNetBar.SuperTooltipInfo("Paste", "", "Paste items from the clipboard", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        '
        'RibbonBar_Columns
        '
        Me.RibbonBar_Columns.AutoOverflowEnabled = True
        Me.RibbonBar_Columns.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Columns.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar_Columns.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer17})
        Me.RibbonBar_Columns.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Columns.Location = New System.Drawing.Point(443, 0)
        Me.RibbonBar_Columns.Name = "RibbonBar_Columns"
        Me.RibbonBar_Columns.Size = New System.Drawing.Size(137, 92)
        Me.RibbonBar_Columns.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Columns.TabIndex = 4
        Me.RibbonBar_Columns.Text = "Display"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Rows_ShowSelected, Me.rbtn_Rows_HideSelected, Me.rbtn_Rows_ShowAll})
        '
        'rbtn_Rows_ShowSelected
        '
        Me.rbtn_Rows_ShowSelected.BeginGroup = True
        Me.rbtn_Rows_ShowSelected.ImagePaddingHorizontal = 8
        Me.rbtn_Rows_ShowSelected.Name = "rbtn_Rows_ShowSelected"
        Me.rbtn_Rows_ShowSelected.Text = "Show Selected"
        '
        'rbtn_Rows_HideSelected
        '
        Me.rbtn_Rows_HideSelected.ImagePaddingHorizontal = 8
        Me.rbtn_Rows_HideSelected.Name = "rbtn_Rows_HideSelected"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Rows_HideSelected, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Hide selected rows", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Rows_HideSelected.Text = "Hide Selected"
        '
        'rbtn_Rows_ShowAll
        '
        Me.rbtn_Rows_ShowAll.ImagePaddingHorizontal = 8
        Me.rbtn_Rows_ShowAll.Name = "rbtn_Rows_ShowAll"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Rows_ShowAll, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Show all rows", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, False, False, New System.Drawing.Size(75, 18)))
        Me.rbtn_Rows_ShowAll.Text = "Show All"
        '
        'ItemContainer17
        '
        Me.ItemContainer17.ItemSpacing = 5
        Me.ItemContainer17.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer17.Name = "ItemContainer17"
        Me.ItemContainer17.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Columns_Refresh, Me.ButtonItem1})
        '
        'rbtn_Columns_Refresh
        '
        Me.rbtn_Columns_Refresh.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Columns_Refresh.Image = CType(resources.GetObject("rbtn_Columns_Refresh.Image"), System.Drawing.Image)
        Me.rbtn_Columns_Refresh.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_Refresh.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Columns_Refresh.Name = "rbtn_Columns_Refresh"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Refresh, New DevComponents.DotNetBar.SuperTooltipInfo("Refresh", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_Refresh.Text = "Refresh"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Columns_Autosize, Me.rbtn_Columns_All, Me.chk_Colorize, Me.chk_Display_GroupSort})
        Me.ButtonItem1.Text = "Tools"
        '
        'rbtn_Columns_Autosize
        '
        Me.rbtn_Columns_Autosize.Image = CType(resources.GetObject("rbtn_Columns_Autosize.Image"), System.Drawing.Image)
        Me.rbtn_Columns_Autosize.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_Autosize.Name = "rbtn_Columns_Autosize"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Autosize, New DevComponents.DotNetBar.SuperTooltipInfo("Column Autosize", "", "Automatically adjust the size of each column to show all the contents of each col" & _
                    "umn", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_Autosize.Text = "Autosize columns"
        '
        'rbtn_Columns_All
        '
        Me.rbtn_Columns_All.Image = CType(resources.GetObject("rbtn_Columns_All.Image"), System.Drawing.Image)
        Me.rbtn_Columns_All.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_All.Name = "rbtn_Columns_All"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_All, New DevComponents.DotNetBar.SuperTooltipInfo("Reset column width", "", "Make the spacing of all columns equal", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_All.Text = "Reset column size"
        '
        'chk_Colorize
        '
        Me.chk_Colorize.BeginGroup = True
        Me.chk_Colorize.Name = "chk_Colorize"
        Me.SuperTooltip1.SetSuperTooltip(Me.chk_Colorize, New DevComponents.DotNetBar.SuperTooltipInfo("Colorize alternating rows", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        Me.chk_Colorize.Text = "Shade rows"
        '
        'chk_Display_GroupSort
        '
        Me.chk_Display_GroupSort.Name = "chk_Display_GroupSort"
        Me.chk_Display_GroupSort.Text = "Group when sorting"
        '
        'RibbonBarProgress
        '
        Me.RibbonBarProgress.AutoOverflowEnabled = True
        Me.RibbonBarProgress.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarProgress.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer20})
        Me.RibbonBarProgress.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarProgress.Location = New System.Drawing.Point(331, 0)
        Me.RibbonBarProgress.Name = "RibbonBarProgress"
        Me.RibbonBarProgress.Size = New System.Drawing.Size(112, 92)
        Me.RibbonBarProgress.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarProgress.TabIndex = 5
        Me.RibbonBarProgress.Text = "Select"
        '
        'ItemContainer20
        '
        Me.ItemContainer20.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer20.Name = "ItemContainer20"
        Me.ItemContainer20.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SelectByProgress, Me.rbtn_SelectByRating, Me.ItemContainer5})
        '
        'rbtn_SelectByProgress
        '
        Me.rbtn_SelectByProgress.AutoCollapseOnClick = False
        Me.rbtn_SelectByProgress.ImagePaddingHorizontal = 8
        Me.rbtn_SelectByProgress.Name = "rbtn_SelectByProgress"
        Me.rbtn_SelectByProgress.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItemFrom, Me.SliderItemTo, Me.ItemContainer_progressButtons})
        Me.rbtn_SelectByProgress.SubItemsExpandWidth = 14
        Me.rbtn_SelectByProgress.Text = "By Progress"
        '
        'SliderItemFrom
        '
        Me.SliderItemFrom.AutoCollapseOnClick = False
        Me.SliderItemFrom.LabelWidth = 75
        Me.SliderItemFrom.Name = "SliderItemFrom"
        Me.SliderItemFrom.Step = 5
        Me.SliderItemFrom.Text = "From 0%"
        Me.SliderItemFrom.Value = 0
        Me.SliderItemFrom.Width = 200
        '
        'SliderItemTo
        '
        Me.SliderItemTo.AutoCollapseOnClick = False
        Me.SliderItemTo.LabelWidth = 75
        Me.SliderItemTo.Name = "SliderItemTo"
        Me.SliderItemTo.Step = 5
        Me.SliderItemTo.Text = "To 100%"
        Me.SliderItemTo.Value = 100
        Me.SliderItemTo.Width = 200
        '
        'ItemContainer_progressButtons
        '
        Me.ItemContainer_progressButtons.BeginGroup = True
        Me.ItemContainer_progressButtons.Name = "ItemContainer_progressButtons"
        Me.ItemContainer_progressButtons.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Progress_Select, Me.rbtn_Progress_Clear})
        '
        'rbtn_Progress_Select
        '
        Me.rbtn_Progress_Select.ImagePaddingHorizontal = 8
        Me.rbtn_Progress_Select.Name = "rbtn_Progress_Select"
        Me.rbtn_Progress_Select.Text = "Select"
        '
        'rbtn_Progress_Clear
        '
        Me.rbtn_Progress_Clear.BeginGroup = True
        Me.rbtn_Progress_Clear.ImagePaddingHorizontal = 8
        Me.rbtn_Progress_Clear.Name = "rbtn_Progress_Clear"
        Me.rbtn_Progress_Clear.Text = "Clear"
        '
        'rbtn_SelectByRating
        '
        Me.rbtn_SelectByRating.AutoCollapseOnClick = False
        Me.rbtn_SelectByRating.AutoExpandOnClick = True
        Me.rbtn_SelectByRating.ImagePaddingHorizontal = 8
        Me.rbtn_SelectByRating.Name = "rbtn_SelectByRating"
        Me.rbtn_SelectByRating.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItem_RatingFrom, Me.SliderItem_RatingTo, Me.ItemContainer_ratingButtons})
        Me.rbtn_SelectByRating.Text = "By Rating"
        '
        'SliderItem_RatingFrom
        '
        Me.SliderItem_RatingFrom.AutoCollapseOnClick = False
        Me.SliderItem_RatingFrom.LabelWidth = 125
        Me.SliderItem_RatingFrom.Maximum = 6
        Me.SliderItem_RatingFrom.Name = "SliderItem_RatingFrom"
        Me.SliderItem_RatingFrom.Text = "From: Worst Possible"
        Me.SliderItem_RatingFrom.Value = 0
        Me.SliderItem_RatingFrom.Width = 200
        '
        'SliderItem_RatingTo
        '
        Me.SliderItem_RatingTo.AutoCollapseOnClick = False
        Me.SliderItem_RatingTo.LabelWidth = 126
        Me.SliderItem_RatingTo.Maximum = 6
        Me.SliderItem_RatingTo.Name = "SliderItem_RatingTo"
        Me.SliderItem_RatingTo.Text = "To: Best Possible"
        Me.SliderItem_RatingTo.Value = 6
        Me.SliderItem_RatingTo.Width = 200
        '
        'ItemContainer_ratingButtons
        '
        Me.ItemContainer_ratingButtons.Name = "ItemContainer_ratingButtons"
        Me.ItemContainer_ratingButtons.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Rating_Select, Me.rbtn_Rating_Clear})
        '
        'rbtn_Rating_Select
        '
        Me.rbtn_Rating_Select.ImagePaddingHorizontal = 8
        Me.rbtn_Rating_Select.Name = "rbtn_Rating_Select"
        Me.rbtn_Rating_Select.Text = "Select"
        '
        'rbtn_Rating_Clear
        '
        Me.rbtn_Rating_Clear.BeginGroup = True
        Me.rbtn_Rating_Clear.ImagePaddingHorizontal = 8
        Me.rbtn_Rating_Clear.Name = "rbtn_Rating_Clear"
        Me.rbtn_Rating_Clear.Text = "Cancel"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SelectAll_Select, Me.rbtn_SelectAll_Clear})
        '
        'rbtn_SelectAll_Select
        '
        Me.rbtn_SelectAll_Select.ImagePaddingHorizontal = 8
        Me.rbtn_SelectAll_Select.Name = "rbtn_SelectAll_Select"
        Me.rbtn_SelectAll_Select.Text = "Select All"
        '
        'rbtn_SelectAll_Clear
        '
        Me.rbtn_SelectAll_Clear.BeginGroup = True
        Me.rbtn_SelectAll_Clear.ImagePaddingHorizontal = 8
        Me.rbtn_SelectAll_Clear.Name = "rbtn_SelectAll_Clear"
        Me.rbtn_SelectAll_Clear.Text = "Clear All"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbo_Select_FieldList, Me.txt_Field_Text, Me.ItemContainer10})
        Me.RibbonBar3.ItemSpacing = 0
        Me.RibbonBar3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar3.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar3.Location = New System.Drawing.Point(190, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(141, 92)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar3.TabIndex = 17
        Me.RibbonBar3.Text = "Select by field"
        '
        'cbo_Select_FieldList
        '
        Me.cbo_Select_FieldList.ComboWidth = 128
        Me.cbo_Select_FieldList.DropDownHeight = 106
        Me.cbo_Select_FieldList.Name = "cbo_Select_FieldList"
        Me.cbo_Select_FieldList.WatermarkText = "Field to search..."
        '
        'txt_Field_Text
        '
        Me.txt_Field_Text.Name = "txt_Field_Text"
        Me.txt_Field_Text.TextBoxWidth = 68
        Me.txt_Field_Text.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_Field_Text.WatermarkText = "Contains..."
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer10.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Field_Select, Me.rbtn_Field_Clear})
        '
        'rbtn_Field_Select
        '
        Me.rbtn_Field_Select.ImagePaddingHorizontal = 8
        Me.rbtn_Field_Select.Name = "rbtn_Field_Select"
        Me.rbtn_Field_Select.Text = "Select"
        '
        'rbtn_Field_Clear
        '
        Me.rbtn_Field_Clear.BeginGroup = True
        Me.rbtn_Field_Clear.ImagePaddingHorizontal = 8
        Me.rbtn_Field_Clear.Name = "rbtn_Field_Clear"
        Me.rbtn_Field_Clear.Text = "Clear"
        '
        'RibbonBar_Filter_Status
        '
        Me.RibbonBar_Filter_Status.AutoOverflowEnabled = True
        Me.RibbonBar_Filter_Status.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Filter_Status.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer12, Me.ItemContainer13})
        Me.RibbonBar_Filter_Status.ItemSpacing = 5
        Me.RibbonBar_Filter_Status.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Filter_Status.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Filter_Status.Name = "RibbonBar_Filter_Status"
        Me.RibbonBar_Filter_Status.Size = New System.Drawing.Size(190, 92)
        Me.RibbonBar_Filter_Status.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Filter_Status.TabIndex = 7
        Me.RibbonBar_Filter_Status.Text = "Select by status"
        '
        'ItemContainer12
        '
        Me.ItemContainer12.Name = "ItemContainer12"
        Me.ItemContainer12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6, Me.ItemContainer7})
        '
        'ItemContainer6
        '
        Me.ItemContainer6.ItemSpacing = 3
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Filter_Status_Unknown, Me.chk_Filter_Status_Lead, Me.chk_Filter_Status_Engaged})
        '
        'chk_Filter_Status_Unknown
        '
        Me.chk_Filter_Status_Unknown.Checked = True
        Me.chk_Filter_Status_Unknown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Unknown.Name = "chk_Filter_Status_Unknown"
        Me.chk_Filter_Status_Unknown.Text = "Unknown"
        '
        'chk_Filter_Status_Lead
        '
        Me.chk_Filter_Status_Lead.Checked = True
        Me.chk_Filter_Status_Lead.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Lead.Name = "chk_Filter_Status_Lead"
        Me.chk_Filter_Status_Lead.Text = "Lead"
        '
        'chk_Filter_Status_Engaged
        '
        Me.chk_Filter_Status_Engaged.Checked = True
        Me.chk_Filter_Status_Engaged.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Engaged.Name = "chk_Filter_Status_Engaged"
        Me.chk_Filter_Status_Engaged.Text = "Engaged"
        '
        'ItemContainer7
        '
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Chk_Filter_Status_Customer, Me.chk_Filter_Status_Hold, Me.chk_Filter_Status_Completed})
        '
        'Chk_Filter_Status_Customer
        '
        Me.Chk_Filter_Status_Customer.Checked = True
        Me.Chk_Filter_Status_Customer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Filter_Status_Customer.Name = "Chk_Filter_Status_Customer"
        Me.Chk_Filter_Status_Customer.Text = "Customer"
        '
        'chk_Filter_Status_Hold
        '
        Me.chk_Filter_Status_Hold.Checked = True
        Me.chk_Filter_Status_Hold.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Hold.Name = "chk_Filter_Status_Hold"
        Me.chk_Filter_Status_Hold.Text = "Hold"
        '
        'chk_Filter_Status_Completed
        '
        Me.chk_Filter_Status_Completed.Checked = True
        Me.chk_Filter_Status_Completed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Completed.Name = "chk_Filter_Status_Completed"
        Me.chk_Filter_Status_Completed.Text = "Completed"
        '
        'ItemContainer13
        '
        Me.ItemContainer13.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer13.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer13.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer13.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer13.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer13.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Status_Select, Me.rbtn_Status_Clear})
        Me.ItemContainer13.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Status_Select
        '
        Me.rbtn_Status_Select.ImagePaddingHorizontal = 8
        Me.rbtn_Status_Select.Name = "rbtn_Status_Select"
        Me.rbtn_Status_Select.Text = "Select"
        '
        'rbtn_Status_Clear
        '
        Me.rbtn_Status_Clear.BeginGroup = True
        Me.rbtn_Status_Clear.ImagePaddingHorizontal = 8
        Me.rbtn_Status_Clear.Name = "rbtn_Status_Clear"
        Me.rbtn_Status_Clear.Text = "Clear"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Context_Menu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(85, 381)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(192, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 3
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'rbtn_Context_Menu
        '
        Me.rbtn_Context_Menu.AutoExpandOnClick = True
        Me.rbtn_Context_Menu.ImagePaddingHorizontal = 8
        Me.rbtn_Context_Menu.Name = "rbtn_Context_Menu"
        Me.rbtn_Context_Menu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Listview_New, Me.cbtn_Listview_Edit, Me.cbtn_Listview_Delete, Me.cbtn_Listview_SelectAll, Me.cbtn_Listview_SelectAll_Clear, Me.cbtn_Listview_ShowAll, Me.cbtn_Listview_ShowSelected, Me.cbtn_Listview_HideSelected})
        Me.rbtn_Context_Menu.Text = "ButtonItem1"
        '
        'cbtn_Listview_New
        '
        Me.cbtn_Listview_New.Image = CType(resources.GetObject("cbtn_Listview_New.Image"), System.Drawing.Image)
        Me.cbtn_Listview_New.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_New.Name = "cbtn_Listview_New"
        Me.cbtn_Listview_New.Text = "New"
        '
        'cbtn_Listview_Edit
        '
        Me.cbtn_Listview_Edit.Image = CType(resources.GetObject("cbtn_Listview_Edit.Image"), System.Drawing.Image)
        Me.cbtn_Listview_Edit.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_Edit.Name = "cbtn_Listview_Edit"
        Me.cbtn_Listview_Edit.Text = "Change"
        '
        'cbtn_Listview_Delete
        '
        Me.cbtn_Listview_Delete.Image = CType(resources.GetObject("cbtn_Listview_Delete.Image"), System.Drawing.Image)
        Me.cbtn_Listview_Delete.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_Delete.Name = "cbtn_Listview_Delete"
        Me.cbtn_Listview_Delete.Text = "Delete"
        '
        'cbtn_Listview_SelectAll
        '
        Me.cbtn_Listview_SelectAll.BeginGroup = True
        Me.cbtn_Listview_SelectAll.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_SelectAll.Name = "cbtn_Listview_SelectAll"
        Me.cbtn_Listview_SelectAll.Text = "Select all"
        '
        'cbtn_Listview_SelectAll_Clear
        '
        Me.cbtn_Listview_SelectAll_Clear.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_SelectAll_Clear.Name = "cbtn_Listview_SelectAll_Clear"
        Me.cbtn_Listview_SelectAll_Clear.Text = "Clear all"
        '
        'cbtn_Listview_ShowAll
        '
        Me.cbtn_Listview_ShowAll.BeginGroup = True
        Me.cbtn_Listview_ShowAll.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_ShowAll.Name = "cbtn_Listview_ShowAll"
        Me.cbtn_Listview_ShowAll.Text = "Show all"
        '
        'cbtn_Listview_ShowSelected
        '
        Me.cbtn_Listview_ShowSelected.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_ShowSelected.Name = "cbtn_Listview_ShowSelected"
        Me.cbtn_Listview_ShowSelected.Text = "Show selected"
        '
        'cbtn_Listview_HideSelected
        '
        Me.cbtn_Listview_HideSelected.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_HideSelected.Name = "cbtn_Listview_HideSelected"
        Me.cbtn_Listview_HideSelected.Text = "Hide selected"
        '
        'ListView_Items
        '
        Me.ListView_Items.Activation = System.Windows.Forms.ItemActivation.OneClick
        '
        '
        '
        Me.ListView_Items.Border.Class = "ListViewBorder"
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListView_Items, Me.rbtn_Context_Menu)
        Me.ListView_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Items.FullRowSelect = True
        Me.ListView_Items.GridLines = True
        Me.ListView_Items.Location = New System.Drawing.Point(5, 5)
        Me.ListView_Items.Name = "ListView_Items"
        Me.ListView_Items.Size = New System.Drawing.Size(1069, 520)
        Me.ListView_Items.SmallImageList = Me.images_Categories
        Me.ListView_Items.TabIndex = 6
        Me.ListView_Items.UseCompatibleStateImageBehavior = False
        Me.ListView_Items.View = System.Windows.Forms.View.Details
        '
        'Weeks
        '
        Me.Weeks.DisplayOrder = 2
        Me.Weeks.Name = "Weeks"
        Me.Weeks.Text = "Week"
        '
        'Month
        '
        Me.Month.DisplayOrder = 3
        Me.Month.Name = "Month"
        Me.Month.Text = "Month"
        '
        'Quarter
        '
        Me.Quarter.DisplayOrder = 4
        Me.Quarter.Name = "Quarter"
        Me.Quarter.Text = "Quarter"
        '
        'Other
        '
        Me.Other.DisplayOrder = 1
        Me.Other.Name = "Other"
        Me.Other.Text = "Other"
        '
        'CheckBoxItem1
        '
        Me.CheckBoxItem1.Name = "CheckBoxItem1"
        Me.CheckBoxItem1.Text = "CheckBoxItem1"
        '
        'CheckBoxItem2
        '
        Me.CheckBoxItem2.Name = "CheckBoxItem2"
        Me.CheckBoxItem2.Text = "CheckBoxItem2"
        '
        'CheckBoxItem3
        '
        Me.CheckBoxItem3.Name = "CheckBoxItem3"
        Me.CheckBoxItem3.Text = "CheckBoxItem3"
        '
        'CheckBoxItem4
        '
        Me.CheckBoxItem4.Name = "CheckBoxItem4"
        Me.CheckBoxItem4.Text = "CheckBoxItem4"
        '
        'CheckBoxItem5
        '
        Me.CheckBoxItem5.Name = "CheckBoxItem5"
        Me.CheckBoxItem5.Text = "CheckBoxItem5"
        '
        'CheckBoxItem6
        '
        Me.CheckBoxItem6.Name = "CheckBoxItem6"
        Me.CheckBoxItem6.Text = "CheckBoxItem6"
        '
        'CheckBoxItem7
        '
        Me.CheckBoxItem7.Name = "CheckBoxItem7"
        Me.CheckBoxItem7.Text = "CheckBoxItem7"
        '
        'panel_Information
        '
        Me.panel_Information.CanvasColor = System.Drawing.SystemColors.Control
        Me.panel_Information.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.RightToLeft
        Me.panel_Information.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panel_Information.Dock = System.Windows.Forms.DockStyle.Right
        Me.panel_Information.Location = New System.Drawing.Point(1077, 5)
        Me.panel_Information.Margin = New System.Windows.Forms.Padding(10)
        Me.panel_Information.Name = "panel_Information"
        Me.panel_Information.Size = New System.Drawing.Size(184, 520)
        Me.panel_Information.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Information.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Information.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panel_Information.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Information.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.panel_Information.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panel_Information.Style.GradientAngle = 90
        Me.panel_Information.TabIndex = 5
        Me.panel_Information.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Information.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panel_Information.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.panel_Information.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.panel_Information.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.panel_Information.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panel_Information.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_Information.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panel_Information.TitleStyle.GradientAngle = 90
        Me.panel_Information.TitleStyle.MarginLeft = 25
        Me.panel_Information.TitleText = "Information"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'PanelEx_Background
        '
        Me.PanelEx_Background.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Background.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Background.Controls.Add(Me.Merge_Container_Items)
        Me.PanelEx_Background.Controls.Add(Me.ListView_Items)
        Me.PanelEx_Background.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx_Background.Controls.Add(Me.ExpandableSplitter1)
        Me.PanelEx_Background.Controls.Add(Me.panel_Information)
        Me.PanelEx_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Background.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Background.Name = "PanelEx_Background"
        Me.PanelEx_Background.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelEx_Background.Size = New System.Drawing.Size(1266, 530)
        Me.PanelEx_Background.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Background.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Background.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Background.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Background.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Background.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Background.Style.GradientAngle = 90
        Me.PanelEx_Background.TabIndex = 7
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter1.Expandable = False
        Me.ExpandableSplitter1.ExpandActionClick = False
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(1074, 5)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(3, 520)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2003
        Me.ExpandableSplitter1.TabIndex = 7
        Me.ExpandableSplitter1.TabStop = False
        '
        'control_Contact_Display
        '
        Me.Controls.Add(Me.PanelEx_Background)
        Me.Name = "control_Contact_Display"
        Me.Size = New System.Drawing.Size(1266, 530)
        Me.Merge_Container_Items.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx_Background.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
