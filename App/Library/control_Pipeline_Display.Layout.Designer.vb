Namespace Library
Partial Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Pipeline_Display))
        Me.images_Categories = New System.Windows.Forms.ImageList(Me.components)
        Me.Merge_Container_File = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar_Pipeline = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Pipeline_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_pipeline_Merge = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Import = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Export = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_B2b = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_B2B_Profit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_B2c = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_RealEstate = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_Consulting = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Records_Pipeline_Template_Choose = New DevComponents.DotNetBar.ButtonItem
        Me.Merge_Container_Items = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar_Action = New DevComponents.DotNetBar.RibbonBar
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
        Me.RibbonBar_Filter_Dates = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_TimePeriod = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Overdue = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem_week = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Filter_Week_Previous = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Week_Current = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Week_Next = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem_Month = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Filter_Month_Previous = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Month_Current = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Month_Next = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem_Quarter = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Filter_Quarter_Previous = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Quarter_Current = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Quarter_Next = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer_Dates2Use = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Filter_Date_Closed = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Date_Modified = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Date_Created = New DevComponents.DotNetBar.CheckBoxItem
        Me.rbtn_Filter_Status = New DevComponents.DotNetBar.ButtonItem
        Me.chk_Filter_Status_Unknown = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Engaged = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Contract = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Won = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Lost = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Status_Postponed = New DevComponents.DotNetBar.CheckBoxItem
        Me.rbtn_Filter_Progress = New DevComponents.DotNetBar.ButtonItem
        Me.chk_Filter_Progress_0 = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Progress_25 = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Progress_50 = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Progress_75 = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Filter_Progress_100 = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer_Filter_Text = New DevComponents.DotNetBar.ItemContainer
        Me.cbo_Find = New DevComponents.DotNetBar.ComboBoxItem
        Me.rbtn_Find = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Columns = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Columns_All = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Columns_Autosize = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Columns_Refresh = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Colorize = New DevComponents.DotNetBar.CheckBoxItem
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.rbtn_Context_Menu = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_New = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_SelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowSelected = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_HideSelected = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_ListView_Lock = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_ListView_Unlock = New DevComponents.DotNetBar.ButtonItem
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
        Me.Merge_Container_File.SuspendLayout()
        Me.Merge_Container_Items.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx_Background.SuspendLayout()
        Me.SuspendLayout()
        '
        'images_Categories
        '
        Me.images_Categories.ImageStream = CType(resources.GetObject("images_Categories.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.images_Categories.TransparentColor = System.Drawing.Color.Transparent
        Me.images_Categories.Images.SetKeyName(0, "")
        Me.images_Categories.Images.SetKeyName(1, "")
        Me.images_Categories.Images.SetKeyName(2, "")
        Me.images_Categories.Images.SetKeyName(3, "")
        Me.images_Categories.Images.SetKeyName(4, "")
        Me.images_Categories.Images.SetKeyName(5, "")
        Me.images_Categories.Images.SetKeyName(6, "")
        Me.images_Categories.Images.SetKeyName(7, "")
        Me.images_Categories.Images.SetKeyName(8, "")
        Me.images_Categories.Images.SetKeyName(9, "")
        Me.images_Categories.Images.SetKeyName(10, "")
        Me.images_Categories.Images.SetKeyName(11, "")
        '
        'Merge_Container_File
        '
        Me.Merge_Container_File.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Merge_Container_File.Controls.Add(Me.RibbonBar_Pipeline)
        Me.Merge_Container_File.Location = New System.Drawing.Point(8, 40)
        Me.Merge_Container_File.Name = "Merge_Container_File"
        Me.Merge_Container_File.Size = New System.Drawing.Size(132, 80)
        Me.Merge_Container_File.TabIndex = 4
        Me.Merge_Container_File.Visible = False
        '
        'RibbonBar_Pipeline
        '
        Me.RibbonBar_Pipeline.AutoOverflowEnabled = True
        Me.RibbonBar_Pipeline.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Pipeline.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar_Pipeline.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_File, Me.rbtn_Records_Pipeline_Template})
        Me.RibbonBar_Pipeline.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Pipeline.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Pipeline.Name = "RibbonBar_Pipeline"
        Me.RibbonBar_Pipeline.ResizeItemsToFit = False
        Me.RibbonBar_Pipeline.Size = New System.Drawing.Size(113, 80)
        Me.RibbonBar_Pipeline.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Pipeline.TabIndex = 5
        Me.RibbonBar_Pipeline.Text = "File"
        Me.RibbonBar_Pipeline.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Pipeline_File
        '
        Me.rbtn_Pipeline_File.AutoExpandOnClick = True
        Me.rbtn_Pipeline_File.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_File.Image = CType(resources.GetObject("rbtn_Pipeline_File.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_File.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_File.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_File.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Pipeline_File.Name = "rbtn_Pipeline_File"
        Me.rbtn_Pipeline_File.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_New, Me.rbtn_Pipeline_Open, Me.rbtn_Pipeline_Save, Me.rbtn_Pipeline_SaveAs, Me.rbtn_pipeline_Merge, Me.rbtn_Pipeline_Import, Me.rbtn_Pipeline_Export, Me.rbtn_Pipeline_Close})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Pipeline_File, New DevComponents.DotNetBar.SuperTooltipInfo("Pipeline", "", "File commands to open, save, merge or export items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Pipeline_File.Text = "Pipeline"
        '
        'rbtn_Pipeline_New
        '
        Me.rbtn_Pipeline_New.Image = My.Resources.Resources._16PipelineNew
        Me.rbtn_Pipeline_New.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_New.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_New.Name = "rbtn_Pipeline_New"
        Me.rbtn_Pipeline_New.Text = "New"
        '
        'rbtn_Pipeline_Open
        '
        Me.rbtn_Pipeline_Open.BeginGroup = True
        Me.rbtn_Pipeline_Open.Image = My.Resources.Resources._16PipelineOpen
        Me.rbtn_Pipeline_Open.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_Open.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Open.Name = "rbtn_Pipeline_Open"
        Me.rbtn_Pipeline_Open.Text = "Open..."
        '
        'rbtn_Pipeline_Save
        '
        Me.rbtn_Pipeline_Save.BeginGroup = True
        Me.rbtn_Pipeline_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Save.Image = My.Resources.Resources._16Save
        Me.rbtn_Pipeline_Save.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_Save.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Save.Name = "rbtn_Pipeline_Save"
        Me.rbtn_Pipeline_Save.Text = "Save"
        '
        'rbtn_Pipeline_SaveAs
        '
        Me.rbtn_Pipeline_SaveAs.Image = CType(resources.GetObject("rbtn_Pipeline_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_SaveAs.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_SaveAs.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_SaveAs.Name = "rbtn_Pipeline_SaveAs"
        Me.rbtn_Pipeline_SaveAs.Text = "Save As..."
        Me.rbtn_Pipeline_SaveAs.Tooltip = "Save as sales pipeline"
        '
        'rbtn_pipeline_Merge
        '
        Me.rbtn_pipeline_Merge.BeginGroup = True
        Me.rbtn_pipeline_Merge.Image = CType(resources.GetObject("rbtn_pipeline_Merge.Image"), System.Drawing.Image)
        Me.rbtn_pipeline_Merge.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_pipeline_Merge.ImagePaddingHorizontal = 8
        Me.rbtn_pipeline_Merge.Name = "rbtn_pipeline_Merge"
        Me.rbtn_pipeline_Merge.Text = "Merge..."
        Me.rbtn_pipeline_Merge.Tooltip = "Add items from a sales pipeline"
        '
        'rbtn_Pipeline_Import
        '
        Me.rbtn_Pipeline_Import.Image = My.Resources.Resources._16PipelineImport
        Me.rbtn_Pipeline_Import.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_Import.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Import.Name = "rbtn_Pipeline_Import"
        Me.rbtn_Pipeline_Import.Text = "Import..."
        '
        'rbtn_Pipeline_Export
        '
        Me.rbtn_Pipeline_Export.Image = My.Resources.Resources._16PipelineExport
        Me.rbtn_Pipeline_Export.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_Export.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Export.Name = "rbtn_Pipeline_Export"
        Me.rbtn_Pipeline_Export.Text = "Export to a text file..."
        Me.rbtn_Pipeline_Export.Tooltip = "Export as a tab or comma delimited file"
        '
        'rbtn_Pipeline_Close
        '
        Me.rbtn_Pipeline_Close.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Close.Image = CType(resources.GetObject("rbtn_Pipeline_Close.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Close.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Pipeline_Close.ImagePaddingHorizontal = 8
        Me.rbtn_Pipeline_Close.Name = "rbtn_Pipeline_Close"
        Me.rbtn_Pipeline_Close.Text = "Close"
        '
        'rbtn_Records_Pipeline_Template
        '
        Me.rbtn_Records_Pipeline_Template.AutoExpandOnClick = True
        Me.rbtn_Records_Pipeline_Template.BeginGroup = True
        Me.rbtn_Records_Pipeline_Template.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Records_Pipeline_Template.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Records_Pipeline_Template.Name = "rbtn_Records_Pipeline_Template"
        Me.rbtn_Records_Pipeline_Template.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Records_Pipeline_Template_B2b, Me.rbtn_Records_Pipeline_Template_B2B_Profit, Me.rbtn_Records_Pipeline_Template_B2c, Me.rbtn_Records_Pipeline_Template_RealEstate, Me.rbtn_Records_Pipeline_Template_Consulting, Me.rbtn_Records_Pipeline_Template_Choose})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Records_Pipeline_Template, New DevComponents.DotNetBar.SuperTooltipInfo("Choose a template...", "", "The template determines how fields and columns are used. It adapts the program to" & _
                " different industries and selling styles. ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Records_Pipeline_Template.Text = "Template"
        '
        'rbtn_Records_Pipeline_Template_B2b
        '
        Me.rbtn_Records_Pipeline_Template_B2b.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_B2b.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_B2b.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_B2b.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_B2b.Name = "rbtn_Records_Pipeline_Template_B2b"
        Me.rbtn_Records_Pipeline_Template_B2b.Text = "<b>Business-2-Business</b><br></br>Use the B2B template if your clients are enterpr" & _
            "ises or<br></br>medium-to-large organizations."
        '
        'rbtn_Records_Pipeline_Template_B2B_Profit
        '
        Me.rbtn_Records_Pipeline_Template_B2B_Profit.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_B2B_Profit.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_B2B_Profit.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_B2B_Profit.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_B2B_Profit.Name = "rbtn_Records_Pipeline_Template_B2B_Profit"
        Me.rbtn_Records_Pipeline_Template_B2B_Profit.Text = "<b>Business-2-Business With Profit</b><br></br>The same as the B2B template, but i" & _
            "ncludes a profit<br></br>calculation: [Profit] = [Revenue - Cost]"
        '
        'rbtn_Records_Pipeline_Template_B2c
        '
        Me.rbtn_Records_Pipeline_Template_B2c.BeginGroup = True
        Me.rbtn_Records_Pipeline_Template_B2c.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_B2c.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_B2c.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_B2c.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_B2c.Name = "rbtn_Records_Pipeline_Template_B2c"
        Me.rbtn_Records_Pipeline_Template_B2c.Text = "<b>Business-2-Consumer</b><br></br>Use the B2C template if your clients are indivi" & _
            "duals or families.<br></br>Insurance, re-modeling, and mortgages are examples."
        '
        'rbtn_Records_Pipeline_Template_RealEstate
        '
        Me.rbtn_Records_Pipeline_Template_RealEstate.BeginGroup = True
        Me.rbtn_Records_Pipeline_Template_RealEstate.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_RealEstate.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_RealEstate.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_RealEstate.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_RealEstate.Name = "rbtn_Records_Pipeline_Template_RealEstate"
        Me.rbtn_Records_Pipeline_Template_RealEstate.Text = "<b>Residential Real Estate</b><br></br>If you are a Realtor who sells residential " & _
            "real estate, this is<br></br>the template for you."
        '
        'rbtn_Records_Pipeline_Template_Consulting
        '
        Me.rbtn_Records_Pipeline_Template_Consulting.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_Consulting.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_Consulting.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_Consulting.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_Consulting.Name = "rbtn_Records_Pipeline_Template_Consulting"
        Me.rbtn_Records_Pipeline_Template_Consulting.Text = "<b>IT Consulting Services</b><br></br>Track sales of IT Services - especially usef" & _
            "ul for tracking IT skill<br></br>requirements."
        '
        'rbtn_Records_Pipeline_Template_Choose
        '
        Me.rbtn_Records_Pipeline_Template_Choose.BeginGroup = True
        Me.rbtn_Records_Pipeline_Template_Choose.Image = CType(resources.GetObject("rbtn_Records_Pipeline_Template_Choose.Image"), System.Drawing.Image)
        Me.rbtn_Records_Pipeline_Template_Choose.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Records_Pipeline_Template_Choose.ImagePaddingHorizontal = 8
        Me.rbtn_Records_Pipeline_Template_Choose.Name = "rbtn_Records_Pipeline_Template_Choose"
        Me.rbtn_Records_Pipeline_Template_Choose.Text = "<b>Choose a template</b><br></br>Pick a custom template located on your computer..."
        '
        'Merge_Container_Items
        '
        Me.Merge_Container_Items.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Merge_Container_Items.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Action)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Filter_Dates)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Columns)
        Me.Merge_Container_Items.Location = New System.Drawing.Point(8, 126)
        Me.Merge_Container_Items.Name = "Merge_Container_Items"
        Me.Merge_Container_Items.Size = New System.Drawing.Size(612, 104)
        Me.Merge_Container_Items.TabIndex = 1
        Me.Merge_Container_Items.Visible = False
        '
        'RibbonBar_Action
        '
        Me.RibbonBar_Action.AutoOverflowEnabled = False
        Me.RibbonBar_Action.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Action.Images = Me.images_Categories
        Me.RibbonBar_Action.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer3, Me.ItemContainer4, Me.ItemContainer_Action2})
        Me.RibbonBar_Action.ItemSpacing = 0
        Me.RibbonBar_Action.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Action.Location = New System.Drawing.Point(321, 0)
        Me.RibbonBar_Action.Name = "RibbonBar_Action"
        Me.RibbonBar_Action.ResizeOrderIndex = 1
        Me.RibbonBar_Action.Size = New System.Drawing.Size(161, 104)
        Me.RibbonBar_Action.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Action.TabIndex = 1
        Me.RibbonBar_Action.Text = "Deals"
        Me.RibbonBar_Action.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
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
        Me.rbtn_Action_New.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_New.ImagePaddingHorizontal = 8
        Me.rbtn_Action_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_New.Name = "rbtn_Action_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_New, New DevComponents.DotNetBar.SuperTooltipInfo("New", "", "Create a new sales item", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_New.Text = "New"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.ItemSpacing = 0
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Edit, Me.rbtn_Action_Delete})
        Me.ItemContainer3.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Action_Edit
        '
        Me.rbtn_Action_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Edit.Image = My.Resources.Resources._16DealEdit
        Me.rbtn_Action_Edit.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_Edit.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Edit.Name = "rbtn_Action_Edit"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Edit, New DevComponents.DotNetBar.SuperTooltipInfo("Change", "", "Change the item you have selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Edit.Text = "Change"
        '
        'rbtn_Action_Delete
        '
        Me.rbtn_Action_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Delete.Image = My.Resources.Resources._16DealDelete
        Me.rbtn_Action_Delete.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_Delete.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Delete.Name = "rbtn_Action_Delete"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Delete, New DevComponents.DotNetBar.SuperTooltipInfo("Delete", "", "Delete the items you have selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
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
        Me.rbtn_Action_Cut.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_Cut.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Cut.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Cut.Name = "rbtn_Action_Cut"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Cut, New DevComponents.DotNetBar.SuperTooltipInfo("Cut", "", "Cut selected items into the clipboard", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Cut.Text = "Cut"
        '
        'ItemContainer_Action2
        '
        Me.ItemContainer_Action2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Action2.Name = "ItemContainer_Action2"
        Me.ItemContainer_Action2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Copy, Me.rbtn_Action_Paste})
        Me.ItemContainer_Action2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Action_Copy
        '
        Me.rbtn_Action_Copy.Image = My.Resources.Resources._16ClipboardCopy1
        Me.rbtn_Action_Copy.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_Copy.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Copy.Name = "rbtn_Action_Copy"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Copy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy selected items into the clipboard as new items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Copy.Text = "Copy"
        '
        'rbtn_Action_Paste
        '
        Me.rbtn_Action_Paste.Image = My.Resources.Resources._16ClipboardPaste1
        Me.rbtn_Action_Paste.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Action_Paste.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Paste.Name = "rbtn_Action_Paste"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Paste, New DevComponents.DotNetBar.SuperTooltipInfo("Paste", "", "Paste items from the clipboard", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        '
        'RibbonBar_Filter_Dates
        '
        Me.RibbonBar_Filter_Dates.AutoOverflowEnabled = False
        Me.RibbonBar_Filter_Dates.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Filter_Dates.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer10, Me.ItemContainer_Filter_Text, Me.rbtn_Filter_Reset})
        Me.RibbonBar_Filter_Dates.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Filter_Dates.Location = New System.Drawing.Point(91, 0)
        Me.RibbonBar_Filter_Dates.Name = "RibbonBar_Filter_Dates"
        Me.RibbonBar_Filter_Dates.ResizeOrderIndex = 2
        Me.RibbonBar_Filter_Dates.Size = New System.Drawing.Size(230, 104)
        Me.RibbonBar_Filter_Dates.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Filter_Dates.TabIndex = 3
        Me.RibbonBar_Filter_Dates.Text = "Filter"
        Me.RibbonBar_Filter_Dates.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer10
        '
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_TimePeriod, Me.rbtn_Filter_Status, Me.rbtn_Filter_Progress})
        '
        'rbtn_TimePeriod
        '
        Me.rbtn_TimePeriod.AutoCollapseOnClick = False
        Me.rbtn_TimePeriod.BeginGroup = True
        Me.rbtn_TimePeriod.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_TimePeriod.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_TimePeriod.ImagePaddingHorizontal = 8
        Me.rbtn_TimePeriod.Name = "rbtn_TimePeriod"
        Me.rbtn_TimePeriod.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Overdue, Me.LabelItem_week, Me.ItemContainer5, Me.LabelItem_Month, Me.ItemContainer6, Me.LabelItem_Quarter, Me.ItemContainer7, Me.LabelItem1, Me.ItemContainer_Dates2Use})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_TimePeriod, New DevComponents.DotNetBar.SuperTooltipInfo("Time Period", "", "Show items that fall within the time period you select.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_TimePeriod.Text = "Time Period"
        '
        'rbtn_Filter_Overdue
        '
        Me.rbtn_Filter_Overdue.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Overdue.Category = "Date Filter"
        Me.rbtn_Filter_Overdue.Image = CType(resources.GetObject("rbtn_Filter_Overdue.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Overdue.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Overdue.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Overdue.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Filter_Overdue.Name = "rbtn_Filter_Overdue"
        Me.rbtn_Filter_Overdue.Tag = "Overdue"
        Me.rbtn_Filter_Overdue.Text = "Show <u>overdue </u>items"
        '
        'LabelItem_week
        '
        Me.LabelItem_week.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem_week.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem_week.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem_week.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem_week.Name = "LabelItem_week"
        Me.LabelItem_week.PaddingBottom = 1
        Me.LabelItem_week.PaddingLeft = 10
        Me.LabelItem_week.PaddingTop = 1
        Me.LabelItem_week.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem_week.Text = "Show items within a <u>weekly </u>period..."
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.MarginBottom = 10
        Me.ItemContainer5.BackgroundStyle.MarginTop = 10
        Me.ItemContainer5.ItemSpacing = 10
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Week_Previous, Me.rbtn_Filter_Week_Current, Me.rbtn_Filter_Week_Next})
        '
        'rbtn_Filter_Week_Previous
        '
        Me.rbtn_Filter_Week_Previous.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Week_Previous.Category = "Date Filter"
        Me.rbtn_Filter_Week_Previous.Image = CType(resources.GetObject("rbtn_Filter_Week_Previous.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Week_Previous.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Week_Previous.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Week_Previous.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Week_Previous.Name = "rbtn_Filter_Week_Previous"
        Me.rbtn_Filter_Week_Previous.Tag = "Previous Week"
        Me.rbtn_Filter_Week_Previous.Text = "Previous Week"
        '
        'rbtn_Filter_Week_Current
        '
        Me.rbtn_Filter_Week_Current.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Week_Current.Category = "Date Filter"
        Me.rbtn_Filter_Week_Current.Image = CType(resources.GetObject("rbtn_Filter_Week_Current.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Week_Current.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Week_Current.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Week_Current.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Week_Current.Name = "rbtn_Filter_Week_Current"
        Me.rbtn_Filter_Week_Current.Tag = "Current Week"
        Me.rbtn_Filter_Week_Current.Text = "Current Week"
        '
        'rbtn_Filter_Week_Next
        '
        Me.rbtn_Filter_Week_Next.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Week_Next.Category = "Date Filter"
        Me.rbtn_Filter_Week_Next.Image = CType(resources.GetObject("rbtn_Filter_Week_Next.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Week_Next.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Week_Next.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Week_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Week_Next.Name = "rbtn_Filter_Week_Next"
        Me.rbtn_Filter_Week_Next.Text = "Next Week"
        '
        'LabelItem_Month
        '
        Me.LabelItem_Month.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem_Month.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem_Month.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem_Month.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem_Month.Name = "LabelItem_Month"
        Me.LabelItem_Month.PaddingBottom = 1
        Me.LabelItem_Month.PaddingLeft = 10
        Me.LabelItem_Month.PaddingTop = 1
        Me.LabelItem_Month.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem_Month.Text = "Show items within a <u>monthly </u>period"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.MarginBottom = 10
        Me.ItemContainer6.BackgroundStyle.MarginTop = 10
        Me.ItemContainer6.ItemSpacing = 10
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Month_Previous, Me.rbtn_Filter_Month_Current, Me.rbtn_Filter_Month_Next})
        '
        'rbtn_Filter_Month_Previous
        '
        Me.rbtn_Filter_Month_Previous.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Month_Previous.Category = "Date Filter"
        Me.rbtn_Filter_Month_Previous.Image = CType(resources.GetObject("rbtn_Filter_Month_Previous.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Month_Previous.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Month_Previous.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Month_Previous.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Month_Previous.Name = "rbtn_Filter_Month_Previous"
        Me.rbtn_Filter_Month_Previous.Tag = "Previous Month"
        Me.rbtn_Filter_Month_Previous.Text = "Previous Month"
        '
        'rbtn_Filter_Month_Current
        '
        Me.rbtn_Filter_Month_Current.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Month_Current.Category = "Date Filter"
        Me.rbtn_Filter_Month_Current.Image = CType(resources.GetObject("rbtn_Filter_Month_Current.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Month_Current.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Month_Current.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Month_Current.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Month_Current.Name = "rbtn_Filter_Month_Current"
        Me.rbtn_Filter_Month_Current.Tag = "Current Month"
        Me.rbtn_Filter_Month_Current.Text = "Current Month"
        Me.rbtn_Filter_Month_Current.Tooltip = "Current Month"
        '
        'rbtn_Filter_Month_Next
        '
        Me.rbtn_Filter_Month_Next.Category = "Date Filter"
        Me.rbtn_Filter_Month_Next.Image = CType(resources.GetObject("rbtn_Filter_Month_Next.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Month_Next.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Month_Next.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Month_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Month_Next.Name = "rbtn_Filter_Month_Next"
        Me.rbtn_Filter_Month_Next.Tag = "Next Month"
        Me.rbtn_Filter_Month_Next.Text = "Next Month"
        Me.rbtn_Filter_Month_Next.Tooltip = "Next Month"
        '
        'LabelItem_Quarter
        '
        Me.LabelItem_Quarter.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem_Quarter.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem_Quarter.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem_Quarter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem_Quarter.Name = "LabelItem_Quarter"
        Me.LabelItem_Quarter.PaddingBottom = 1
        Me.LabelItem_Quarter.PaddingLeft = 10
        Me.LabelItem_Quarter.PaddingTop = 1
        Me.LabelItem_Quarter.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem_Quarter.Text = "Show items within a <u>quarterly </u>period"
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.MarginBottom = 10
        Me.ItemContainer7.BackgroundStyle.MarginTop = 10
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Quarter_Previous, Me.rbtn_Filter_Quarter_Current, Me.rbtn_Filter_Quarter_Next})
        '
        'rbtn_Filter_Quarter_Previous
        '
        Me.rbtn_Filter_Quarter_Previous.Category = "Date Filter"
        Me.rbtn_Filter_Quarter_Previous.Image = CType(resources.GetObject("rbtn_Filter_Quarter_Previous.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Quarter_Previous.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Quarter_Previous.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Quarter_Previous.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Quarter_Previous.Name = "rbtn_Filter_Quarter_Previous"
        Me.rbtn_Filter_Quarter_Previous.Tag = "Previous Quarter"
        Me.rbtn_Filter_Quarter_Previous.Text = "Previous Quarter"
        Me.rbtn_Filter_Quarter_Previous.Tooltip = "Previous Quarter"
        '
        'rbtn_Filter_Quarter_Current
        '
        Me.rbtn_Filter_Quarter_Current.Category = "Date Filter"
        Me.rbtn_Filter_Quarter_Current.Image = CType(resources.GetObject("rbtn_Filter_Quarter_Current.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Quarter_Current.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Quarter_Current.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Quarter_Current.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Quarter_Current.Name = "rbtn_Filter_Quarter_Current"
        Me.rbtn_Filter_Quarter_Current.Tag = "Current Quarter"
        Me.rbtn_Filter_Quarter_Current.Text = "Current Quarter"
        Me.rbtn_Filter_Quarter_Current.Tooltip = "Current Quarter"
        '
        'rbtn_Filter_Quarter_Next
        '
        Me.rbtn_Filter_Quarter_Next.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Quarter_Next.Category = "Date Filter"
        Me.rbtn_Filter_Quarter_Next.Image = CType(resources.GetObject("rbtn_Filter_Quarter_Next.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Quarter_Next.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Quarter_Next.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Quarter_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.rbtn_Filter_Quarter_Next.Name = "rbtn_Filter_Quarter_Next"
        Me.rbtn_Filter_Quarter_Next.Tag = "Next Quarter"
        Me.rbtn_Filter_Quarter_Next.Text = "Next Quarter"
        Me.rbtn_Filter_Quarter_Next.Tooltip = "Next Quarter"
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
        Me.LabelItem1.Text = "Use this date for the time period..."
        '
        'ItemContainer_Dates2Use
        '
        Me.ItemContainer_Dates2Use.BackgroundStyle.MarginLeft = 10
        Me.ItemContainer_Dates2Use.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Dates2Use.Name = "ItemContainer_Dates2Use"
        Me.ItemContainer_Dates2Use.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Filter_Date_Closed, Me.chk_Filter_Date_Modified, Me.chk_Filter_Date_Created})
        '
        'chk_Filter_Date_Closed
        '
        Me.chk_Filter_Date_Closed.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Filter_Date_Closed.Checked = True
        Me.chk_Filter_Date_Closed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Date_Closed.Name = "chk_Filter_Date_Closed"
        Me.chk_Filter_Date_Closed.Text = "Date the sales item is due/closed"
        '
        'chk_Filter_Date_Modified
        '
        Me.chk_Filter_Date_Modified.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Filter_Date_Modified.Name = "chk_Filter_Date_Modified"
        Me.chk_Filter_Date_Modified.Text = "Date the sales item was last modified "
        '
        'chk_Filter_Date_Created
        '
        Me.chk_Filter_Date_Created.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Filter_Date_Created.Name = "chk_Filter_Date_Created"
        Me.chk_Filter_Date_Created.Text = "Date the sales item was created"
        '
        'rbtn_Filter_Status
        '
        Me.rbtn_Filter_Status.AutoCollapseOnClick = False
        Me.rbtn_Filter_Status.AutoExpandOnClick = True
        Me.rbtn_Filter_Status.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Status.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Status.Name = "rbtn_Filter_Status"
        Me.rbtn_Filter_Status.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Filter_Status_Unknown, Me.chk_Filter_Status_Engaged, Me.chk_Filter_Status_Contract, Me.chk_Filter_Status_Won, Me.chk_Filter_Status_Lost, Me.chk_Filter_Status_Postponed})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Filter_Status, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Show items by Status: Unknown, Engaged, Contract, Won, Lost, Postponed", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Filter_Status.Text = "By Status"
        '
        'chk_Filter_Status_Unknown
        '
        Me.chk_Filter_Status_Unknown.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Unknown.Checked = True
        Me.chk_Filter_Status_Unknown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Unknown.Name = "chk_Filter_Status_Unknown"
        Me.chk_Filter_Status_Unknown.Text = "Unknown / Lead"
        '
        'chk_Filter_Status_Engaged
        '
        Me.chk_Filter_Status_Engaged.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Engaged.BeginGroup = True
        Me.chk_Filter_Status_Engaged.Checked = True
        Me.chk_Filter_Status_Engaged.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Engaged.Name = "chk_Filter_Status_Engaged"
        Me.chk_Filter_Status_Engaged.Text = "Enaged"
        '
        'chk_Filter_Status_Contract
        '
        Me.chk_Filter_Status_Contract.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Contract.Checked = True
        Me.chk_Filter_Status_Contract.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Contract.Name = "chk_Filter_Status_Contract"
        Me.chk_Filter_Status_Contract.Text = "Contract"
        '
        'chk_Filter_Status_Won
        '
        Me.chk_Filter_Status_Won.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Won.BeginGroup = True
        Me.chk_Filter_Status_Won.Checked = True
        Me.chk_Filter_Status_Won.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Won.Name = "chk_Filter_Status_Won"
        Me.chk_Filter_Status_Won.Text = "Won"
        '
        'chk_Filter_Status_Lost
        '
        Me.chk_Filter_Status_Lost.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Lost.Checked = True
        Me.chk_Filter_Status_Lost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Lost.Name = "chk_Filter_Status_Lost"
        Me.chk_Filter_Status_Lost.Text = "Lost"
        '
        'chk_Filter_Status_Postponed
        '
        Me.chk_Filter_Status_Postponed.AutoCollapseOnClick = False
        Me.chk_Filter_Status_Postponed.Checked = True
        Me.chk_Filter_Status_Postponed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Status_Postponed.Name = "chk_Filter_Status_Postponed"
        Me.chk_Filter_Status_Postponed.Text = "Postponed"
        '
        'rbtn_Filter_Progress
        '
        Me.rbtn_Filter_Progress.AutoCollapseOnClick = False
        Me.rbtn_Filter_Progress.AutoExpandOnClick = True
        Me.rbtn_Filter_Progress.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Progress.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Progress.Name = "rbtn_Filter_Progress"
        Me.rbtn_Filter_Progress.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Filter_Progress_0, Me.chk_Filter_Progress_25, Me.chk_Filter_Progress_50, Me.chk_Filter_Progress_75, Me.chk_Filter_Progress_100})
        Me.rbtn_Filter_Progress.Text = "Progress"
        '
        'chk_Filter_Progress_0
        '
        Me.chk_Filter_Progress_0.AutoCollapseOnClick = False
        Me.chk_Filter_Progress_0.Checked = True
        Me.chk_Filter_Progress_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Progress_0.Name = "chk_Filter_Progress_0"
        Me.chk_Filter_Progress_0.Text = "None"
        '
        'chk_Filter_Progress_25
        '
        Me.chk_Filter_Progress_25.AutoCollapseOnClick = False
        Me.chk_Filter_Progress_25.Checked = True
        Me.chk_Filter_Progress_25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Progress_25.Name = "chk_Filter_Progress_25"
        Me.chk_Filter_Progress_25.Text = "25%"
        '
        'chk_Filter_Progress_50
        '
        Me.chk_Filter_Progress_50.AutoCollapseOnClick = False
        Me.chk_Filter_Progress_50.Checked = True
        Me.chk_Filter_Progress_50.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Progress_50.Name = "chk_Filter_Progress_50"
        Me.chk_Filter_Progress_50.Text = "50%"
        '
        'chk_Filter_Progress_75
        '
        Me.chk_Filter_Progress_75.AutoCollapseOnClick = False
        Me.chk_Filter_Progress_75.Checked = True
        Me.chk_Filter_Progress_75.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Progress_75.Name = "chk_Filter_Progress_75"
        Me.chk_Filter_Progress_75.Text = "75%"
        '
        'chk_Filter_Progress_100
        '
        Me.chk_Filter_Progress_100.AutoCollapseOnClick = False
        Me.chk_Filter_Progress_100.Checked = True
        Me.chk_Filter_Progress_100.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Filter_Progress_100.Name = "chk_Filter_Progress_100"
        Me.chk_Filter_Progress_100.Text = "Completed"
        '
        'ItemContainer_Filter_Text
        '
        Me.ItemContainer_Filter_Text.BeginGroup = True
        Me.ItemContainer_Filter_Text.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Filter_Text.Name = "ItemContainer_Filter_Text"
        Me.ItemContainer_Filter_Text.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbo_Find, Me.rbtn_Find})
        Me.ItemContainer_Filter_Text.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'cbo_Find
        '
        Me.cbo_Find.AlwaysShowCaption = True
        Me.cbo_Find.ComboWidth = 100
        Me.cbo_Find.DropDownHeight = 106
        Me.cbo_Find.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cbo_Find.Name = "cbo_Find"
        Me.cbo_Find.WatermarkText = "Enter the text to find"
        '
        'rbtn_Find
        '
        Me.rbtn_Find.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Find.Image = CType(resources.GetObject("rbtn_Find.Image"), System.Drawing.Image)
        Me.rbtn_Find.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Find.ImagePaddingHorizontal = 8
        Me.rbtn_Find.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Find.Name = "rbtn_Find"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Find, New DevComponents.DotNetBar.SuperTooltipInfo("Find", "", "Show items that contain the text", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Find.Text = "Find "
        '
        'rbtn_Filter_Reset
        '
        Me.rbtn_Filter_Reset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Reset.Category = "Date Filter"
        Me.rbtn_Filter_Reset.Image = CType(resources.GetObject("rbtn_Filter_Reset.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Reset.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Filter_Reset.ImagePaddingHorizontal = 8
        Me.rbtn_Filter_Reset.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Filter_Reset.Name = "rbtn_Filter_Reset"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Filter_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("Reset Filters", "", "Clear the filters for status, text, and time period.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Filter_Reset.Tag = "All Dates"
        Me.rbtn_Filter_Reset.Text = "Reset"
        '
        'RibbonBar_Columns
        '
        Me.RibbonBar_Columns.AutoOverflowEnabled = True
        Me.RibbonBar_Columns.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Columns.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar_Columns.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.RibbonBar_Columns.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Columns.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Columns.Name = "RibbonBar_Columns"
        Me.RibbonBar_Columns.Size = New System.Drawing.Size(91, 104)
        Me.RibbonBar_Columns.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Columns.TabIndex = 4
        Me.RibbonBar_Columns.Text = "Rows && Columns"
        Me.RibbonBar_Columns.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer2
        '
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.ItemContainer9})
        Me.ItemContainer2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer8
        '
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Columns_All, Me.rbtn_Columns_Autosize, Me.rbtn_Columns_Refresh})
        '
        'rbtn_Columns_All
        '
        Me.rbtn_Columns_All.Image = CType(resources.GetObject("rbtn_Columns_All.Image"), System.Drawing.Image)
        Me.rbtn_Columns_All.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Columns_All.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_All.Name = "rbtn_Columns_All"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_All, New DevComponents.DotNetBar.SuperTooltipInfo("Reset column width", "", "Make the spacing of all columns equal", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_All.Text = "Reset"
        '
        'rbtn_Columns_Autosize
        '
        Me.rbtn_Columns_Autosize.Image = CType(resources.GetObject("rbtn_Columns_Autosize.Image"), System.Drawing.Image)
        Me.rbtn_Columns_Autosize.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Columns_Autosize.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_Autosize.Name = "rbtn_Columns_Autosize"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Autosize, New DevComponents.DotNetBar.SuperTooltipInfo("Column Autosize", "", "Automatically adjust the size of each column to show all the contents of each c" & _
                    "olumn", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_Autosize.Text = "Autosize"
        '
        'rbtn_Columns_Refresh
        '
        Me.rbtn_Columns_Refresh.Image = CType(resources.GetObject("rbtn_Columns_Refresh.Image"), System.Drawing.Image)
        Me.rbtn_Columns_Refresh.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Columns_Refresh.ImagePaddingHorizontal = 8
        Me.rbtn_Columns_Refresh.Name = "rbtn_Columns_Refresh"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Refresh, New DevComponents.DotNetBar.SuperTooltipInfo("Refresh", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Columns_Refresh.Text = "Refresh"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Colorize})
        '
        'chk_Colorize
        '
        Me.chk_Colorize.Name = "chk_Colorize"
        Me.SuperTooltip1.SetSuperTooltip(Me.chk_Colorize, New DevComponents.DotNetBar.SuperTooltipInfo("Colorize alternating rows", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.chk_Colorize.Text = "Colorize rows"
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
        Me.rbtn_Context_Menu.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Context_Menu.ImagePaddingHorizontal = 8
        Me.rbtn_Context_Menu.Name = "rbtn_Context_Menu"
        Me.rbtn_Context_Menu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Listview_New, Me.cbtn_Listview_Edit, Me.cbtn_Listview_Delete, Me.cbtn_Listview_SelectAll, Me.cbtn_Listview_ShowAll, Me.cbtn_Listview_ShowSelected, Me.cbtn_Listview_HideSelected, Me.cbtn_ListView_Lock, Me.cbtn_ListView_Unlock})
        Me.rbtn_Context_Menu.Text = "ButtonItem1"
        '
        'cbtn_Listview_New
        '
        Me.cbtn_Listview_New.Image = CType(resources.GetObject("cbtn_Listview_New.Image"), System.Drawing.Image)
        Me.cbtn_Listview_New.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_New.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_New.Name = "cbtn_Listview_New"
        Me.cbtn_Listview_New.Text = "New"
        '
        'cbtn_Listview_Edit
        '
        Me.cbtn_Listview_Edit.Image = CType(resources.GetObject("cbtn_Listview_Edit.Image"), System.Drawing.Image)
        Me.cbtn_Listview_Edit.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_Edit.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_Edit.Name = "cbtn_Listview_Edit"
        Me.cbtn_Listview_Edit.Text = "Change"
        '
        'cbtn_Listview_Delete
        '
        Me.cbtn_Listview_Delete.Image = CType(resources.GetObject("cbtn_Listview_Delete.Image"), System.Drawing.Image)
        Me.cbtn_Listview_Delete.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_Delete.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_Delete.Name = "cbtn_Listview_Delete"
        Me.cbtn_Listview_Delete.Text = "Delete"
        '
        'cbtn_Listview_SelectAll
        '
        Me.cbtn_Listview_SelectAll.BeginGroup = True
        Me.cbtn_Listview_SelectAll.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_SelectAll.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_SelectAll.Name = "cbtn_Listview_SelectAll"
        Me.cbtn_Listview_SelectAll.Text = "Select All"
        '
        'cbtn_Listview_ShowAll
        '
        Me.cbtn_Listview_ShowAll.BeginGroup = True
        Me.cbtn_Listview_ShowAll.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_ShowAll.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_ShowAll.Name = "cbtn_Listview_ShowAll"
        Me.cbtn_Listview_ShowAll.Text = "Show All"
        '
        'cbtn_Listview_ShowSelected
        '
        Me.cbtn_Listview_ShowSelected.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_ShowSelected.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_ShowSelected.Name = "cbtn_Listview_ShowSelected"
        Me.cbtn_Listview_ShowSelected.Text = "Show Selected"
        '
        'cbtn_Listview_HideSelected
        '
        Me.cbtn_Listview_HideSelected.BeginGroup = True
        Me.cbtn_Listview_HideSelected.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_Listview_HideSelected.ImagePaddingHorizontal = 8
        Me.cbtn_Listview_HideSelected.Name = "cbtn_Listview_HideSelected"
        Me.cbtn_Listview_HideSelected.Text = "Hide Selected"
        '
        'cbtn_ListView_Lock
        '
        Me.cbtn_ListView_Lock.BeginGroup = True
        Me.cbtn_ListView_Lock.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_ListView_Lock.ImagePaddingHorizontal = 8
        Me.cbtn_ListView_Lock.Name = "cbtn_ListView_Lock"
        Me.cbtn_ListView_Lock.Text = "Lock"
        '
        'cbtn_ListView_Unlock
        '
        Me.cbtn_ListView_Unlock.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.cbtn_ListView_Unlock.ImagePaddingHorizontal = 8
        Me.cbtn_ListView_Unlock.Name = "cbtn_ListView_Unlock"
        Me.cbtn_ListView_Unlock.Text = "Unlock"
        '
        'ListView_Items
        '
        Me.ListView_Items.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView_Items.Border.Class = "ListViewBorder"
        Me.ListView_Items.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListView_Items, Me.rbtn_Context_Menu)
        Me.ListView_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Items.FullRowSelect = True
        Me.ListView_Items.GridLines = True
        Me.ListView_Items.Location = New System.Drawing.Point(5, 5)
        Me.ListView_Items.Name = "ListView_Items"
        Me.ListView_Items.Size = New System.Drawing.Size(628, 510)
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
        Me.panel_Information.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.panel_Information.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panel_Information.Dock = System.Windows.Forms.DockStyle.Right
        Me.panel_Information.Location = New System.Drawing.Point(633, 5)
        Me.panel_Information.Margin = New System.Windows.Forms.Padding(10)
        Me.panel_Information.Name = "panel_Information"
        Me.panel_Information.Size = New System.Drawing.Size(210, 510)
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
        Me.panel_Information.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.RightMiddle
        Me.panel_Information.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RoundRectangle
        Me.panel_Information.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panel_Information.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_Information.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panel_Information.TitleStyle.GradientAngle = 90
        Me.panel_Information.TitleStyle.MarginLeft = 25
        Me.panel_Information.TitleText = "Information"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'PanelEx_Background
        '
        Me.PanelEx_Background.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Background.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Background.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx_Background.Controls.Add(Me.Merge_Container_File)
        Me.PanelEx_Background.Controls.Add(Me.Merge_Container_Items)
        Me.PanelEx_Background.Controls.Add(Me.ListView_Items)
        Me.PanelEx_Background.Controls.Add(Me.panel_Information)
        Me.PanelEx_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Background.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Background.Name = "PanelEx_Background"
        Me.PanelEx_Background.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelEx_Background.Size = New System.Drawing.Size(848, 520)
        Me.PanelEx_Background.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Background.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Background.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Background.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Background.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Background.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Background.Style.GradientAngle = 90
        Me.PanelEx_Background.TabIndex = 7
        '
        'control_Pipeline_Display
        '
        Me.Controls.Add(Me.PanelEx_Background)
        Me.Name = "control_Pipeline_Display"
        Me.Size = New System.Drawing.Size(848, 520)
        Me.Merge_Container_File.ResumeLayout(False)
        Me.Merge_Container_Items.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx_Background.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
