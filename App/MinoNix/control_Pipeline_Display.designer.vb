Namespace MinoNix
Partial Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Pipeline_Display))
        Me.Merge_Container_Items = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar_Deals = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Action_New = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Action_Edit = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_ActionSetExpectedDate = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer()
        Me.MonthCalendarItem4 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem()
        Me.rbtn_ActionSetNextDate = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.MonthCalendarItem3 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem()
        Me.rbtn_Action_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Clipboard = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Action_Paste1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer15 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Action_Cut1 = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Action_Copy1 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_File_Wheelhouse = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_Open1 = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Pipeline_OpenShared = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_Wheelhouse_Open = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_New = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_File_MergeDeals = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_File = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_Save = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_File_SaveAs = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_Wheelhouse_Save = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem()
        Me.rbtn_File_ExportDeals = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Filter_Dates = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer_Filter_Text = New DevComponents.DotNetBar.ItemContainer()
        Me.txt_search_text = New DevComponents.DotNetBar.TextBoxItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_filter_showselected = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_select_hideselected = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_FilterDropdown = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_selectbydates_main = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer()
        Me.rdo_SleectByCreated = New DevComponents.DotNetBar.CheckBoxItem()
        Me.rdo_SelectByModified = New DevComponents.DotNetBar.CheckBoxItem()
        Me.rdo_SelectByExpected = New DevComponents.DotNetBar.CheckBoxItem()
        Me.ItemContainer16 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_select_bydates = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SelectByProgress = New DevComponents.DotNetBar.ButtonItem()
        Me.SliderItemFrom = New DevComponents.DotNetBar.SliderItem()
        Me.SliderItemTo = New DevComponents.DotNetBar.SliderItem()
        Me.ItemContainer_progressButtons = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Progress_Select = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Progress_reset = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SelectByRating = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.Rating_Select_From = New DevComponents.DotNetBar.RatingItem()
        Me.Rating_Select_To = New DevComponents.DotNetBar.RatingItem()
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Rating_Select = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_filter_rating_reset = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SelectAll_Select = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_select_unselect_all = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBarShortcuts = New DevComponents.DotNetBar.RibbonBar()
        Me.GalleryContainer1 = New DevComponents.DotNetBar.GalleryContainer()
        Me.rbtn_Shortcut_MostRecent = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_ThisWeek = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_ThisMonth = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_Overdue = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_BigDeals = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_ViewWonDeals = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_ViewLostDeals = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Shortcut_Reset = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Columns_Autosize1 = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_ShortCutFontSmaller = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_ShortCutFontLarger = New DevComponents.DotNetBar.ButtonItem()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.rbtn_Context_Menu = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_New = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_Edit = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_SetDueDate = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.MonthCalendarItem1 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem()
        Me.cbtn_Listview_SetNextDate = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.MonthCalendarItem2 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem()
        Me.cbtn_Listview_SelectAll = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_Unselect_all = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_ShowAll = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_ShowSelected = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Listview_HideSelected = New DevComponents.DotNetBar.ButtonItem()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.images_Columns = New System.Windows.Forms.ImageList(Me.components)
        Me.Weeks = New DevComponents.DotNetBar.GalleryGroup()
        Me.Month = New DevComponents.DotNetBar.GalleryGroup()
        Me.Quarter = New DevComponents.DotNetBar.GalleryGroup()
        Me.Other = New DevComponents.DotNetBar.GalleryGroup()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.CheckBoxItem1 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem3 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem5 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem6 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.CheckBoxItem7 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Panel_Information = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Merge_Container_Items.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Information.SuspendLayout()
        Me.SuspendLayout()
        '
        'Merge_Container_Items
        '
        Me.Merge_Container_Items.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Merge_Container_Items.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Deals)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Clipboard)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar1)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Filter_Dates)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBarShortcuts)
        Me.Merge_Container_Items.Location = New System.Drawing.Point(3, 218)
        Me.Merge_Container_Items.Name = "Merge_Container_Items"
        Me.Merge_Container_Items.Size = New System.Drawing.Size(974, 110)
        '
        '
        '
        Me.Merge_Container_Items.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.TabIndex = 1
        Me.Merge_Container_Items.Visible = False
        '
        'RibbonBar_Deals
        '
        Me.RibbonBar_Deals.AutoOverflowEnabled = False
        '
        '
        '
        Me.RibbonBar_Deals.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Deals.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Deals.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Deals.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Deals.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.RibbonBar_Deals.ItemSpacing = 0
        Me.RibbonBar_Deals.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Deals.Location = New System.Drawing.Point(710, 0)
        Me.RibbonBar_Deals.Name = "RibbonBar_Deals"
        Me.RibbonBar_Deals.ResizeOrderIndex = 1
        Me.RibbonBar_Deals.Size = New System.Drawing.Size(120, 110)
        Me.RibbonBar_Deals.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.RibbonBar_Deals, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset Edit form layout", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(0, 0)))
        Me.RibbonBar_Deals.TabIndex = 1
        Me.RibbonBar_Deals.Text = "Deals"
        '
        '
        '
        Me.RibbonBar_Deals.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Deals.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_New, Me.ItemContainer3})
        '
        '
        '
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_New
        '
        Me.rbtn_Action_New.Image = My.Resources.Resources.deal_add_48
        Me.rbtn_Action_New.Name = "rbtn_Action_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_New, New DevComponents.DotNetBar.SuperTooltipInfo("New Deal", "", "Create a new deal", My.Resources.Resources.deal_add_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        '
        'ItemContainer3
        '
        '
        '
        '
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.ItemSpacing = 0
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Edit, Me.rbtn_Action_Delete})
        '
        '
        '
        Me.ItemContainer3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Edit
        '
        Me.rbtn_Action_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Edit.Image = My.Resources.Resources.deal_edit_32
        Me.rbtn_Action_Edit.Name = "rbtn_Action_Edit"
        Me.rbtn_Action_Edit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_ActionSetExpectedDate, Me.rbtn_ActionSetNextDate})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Edit, New DevComponents.DotNetBar.SuperTooltipInfo("Change", "", "Edit the deal you have selected", My.Resources.Resources.deal_edit_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        '
        'rbtn_ActionSetExpectedDate
        '
        Me.rbtn_ActionSetExpectedDate.Image = My.Resources.Resources.date_edit_24
        Me.rbtn_ActionSetExpectedDate.Name = "rbtn_ActionSetExpectedDate"
        Me.rbtn_ActionSetExpectedDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer9})
        Me.rbtn_ActionSetExpectedDate.Text = "Change Expected Date"
        '
        'ItemContainer9
        '
        '
        '
        '
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem4})
        '
        '
        '
        Me.ItemContainer9.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MonthCalendarItem4
        '
        Me.MonthCalendarItem4.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.MonthCalendarItem4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.MonthCalendarItem4.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem4.DisplayMonth = New Date(2015, 7, 14, 0, 0, 0, 0)
        Me.MonthCalendarItem4.MarkedDates = New Date(-1) {}
        Me.MonthCalendarItem4.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarItem4.Name = "MonthCalendarItem4"
        '
        '
        '
        Me.MonthCalendarItem4.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem4.Text = "MonthCalendarItem4"
        Me.MonthCalendarItem4.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'rbtn_ActionSetNextDate
        '
        Me.rbtn_ActionSetNextDate.Image = My.Resources.Resources.date_edit_24
        Me.rbtn_ActionSetNextDate.Name = "rbtn_ActionSetNextDate"
        Me.rbtn_ActionSetNextDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7})
        Me.rbtn_ActionSetNextDate.Text = "Change Next Step Date"
        '
        'ItemContainer7
        '
        '
        '
        '
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem3})
        '
        '
        '
        Me.ItemContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MonthCalendarItem3
        '
        Me.MonthCalendarItem3.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.MonthCalendarItem3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.MonthCalendarItem3.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem3.DisplayMonth = New Date(2015, 7, 14, 0, 0, 0, 0)
        Me.MonthCalendarItem3.MarkedDates = New Date(-1) {}
        Me.MonthCalendarItem3.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarItem3.Name = "MonthCalendarItem3"
        '
        '
        '
        Me.MonthCalendarItem3.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem3.Text = "MonthCalendarItem3"
        Me.MonthCalendarItem3.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'rbtn_Action_Delete
        '
        Me.rbtn_Action_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Delete.Image = My.Resources.Resources.deal_delete_32
        Me.rbtn_Action_Delete.Name = "rbtn_Action_Delete"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Delete, New DevComponents.DotNetBar.SuperTooltipInfo("Delete", "", "Delete the deal(s)s you have selected", My.Resources.Resources.deal_delete_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        '
        'RibbonBar_Clipboard
        '
        Me.RibbonBar_Clipboard.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_Clipboard.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Clipboard.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Clipboard.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Clipboard.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Clipboard.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Paste1, Me.ItemContainer15})
        Me.RibbonBar_Clipboard.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Clipboard.Location = New System.Drawing.Point(604, 0)
        Me.RibbonBar_Clipboard.Name = "RibbonBar_Clipboard"
        Me.RibbonBar_Clipboard.Size = New System.Drawing.Size(106, 110)
        Me.RibbonBar_Clipboard.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar_Clipboard.TabIndex = 7
        Me.RibbonBar_Clipboard.Text = "Clipboard"
        '
        '
        '
        Me.RibbonBar_Clipboard.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Clipboard.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Paste1
        '
        Me.rbtn_Action_Paste1.Image = My.Resources.Resources.symbol_clipboard_48
        Me.rbtn_Action_Paste1.Name = "rbtn_Action_Paste1"
        Me.rbtn_Action_Paste1.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Paste1, New DevComponents.DotNetBar.SuperTooltipInfo("Paste", "", "Paste Deals from the clipboard into your pipeline", My.Resources.Resources.symbol_paste__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Action_Paste1.Text = "Paste"
        '
        'ItemContainer15
        '
        '
        '
        '
        Me.ItemContainer15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer15.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer15.Name = "ItemContainer15"
        Me.ItemContainer15.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Cut1, Me.rbtn_Action_Copy1})
        '
        '
        '
        Me.ItemContainer15.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Cut1
        '
        Me.rbtn_Action_Cut1.Image = My.Resources.Resources.edit_cut__32_x_32_
        Me.rbtn_Action_Cut1.Name = "rbtn_Action_Cut1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Cut1, New DevComponents.DotNetBar.SuperTooltipInfo("Cut", "Hint: Deals can be cut and then pasted into another pipeline file.", "Cut Deals from your pipeline into the clipboard", My.Resources.Resources.symbol_cut__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        '
        'rbtn_Action_Copy1
        '
        Me.rbtn_Action_Copy1.Image = My.Resources.Resources.symbol_copy_32
        Me.rbtn_Action_Copy1.Name = "rbtn_Action_Copy1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Copy1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "Hint: Deals can be copied and then pasted into another pipeline file", "Copy deals from your pipeline into the clipboard", My.Resources.Resources.symbol_copy__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Action_Copy1.Text = "Copy"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Enabled = False
        Me.RibbonBar1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer11})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(520, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.ResizeItemsToFit = False
        Me.RibbonBar1.Size = New System.Drawing.Size(84, 110)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar1.TabIndex = 6
        Me.RibbonBar1.Text = "File"
        '
        '
        '
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.Visible = False
        '
        'ItemContainer11
        '
        '
        '
        '
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.BeginGroup = True
        Me.ItemContainer11.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Wheelhouse, Me.rbtn_File})
        '
        '
        '
        Me.ItemContainer11.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_File_Wheelhouse
        '
        Me.rbtn_File_Wheelhouse.AutoExpandOnClick = True
        Me.rbtn_File_Wheelhouse.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Wheelhouse.Enabled = False
        Me.rbtn_File_Wheelhouse.Image = CType(resources.GetObject("rbtn_File_Wheelhouse.Image"), System.Drawing.Image)
        Me.rbtn_File_Wheelhouse.Name = "rbtn_File_Wheelhouse"
        Me.rbtn_File_Wheelhouse.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.rbtn_File_Open1, Me.rbtn_Pipeline_OpenShared, Me.LabelItem2, Me.rbtn_File_Wheelhouse_Open, Me.LabelItem6, Me.rbtn_File_New, Me.rbtn_File_MergeDeals})
        Me.rbtn_File_Wheelhouse.SubItemsExpandWidth = 14
        Me.rbtn_File_Wheelhouse.Text = "Open"
        '
        'LabelItem3
        '
        Me.LabelItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem3.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem3.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem3.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.PaddingBottom = 3
        Me.LabelItem3.PaddingLeft = 10
        Me.LabelItem3.PaddingTop = 3
        Me.LabelItem3.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem3.Text = "My Computer"
        '
        'rbtn_File_Open1
        '
        Me.rbtn_File_Open1.Enabled = False
        Me.rbtn_File_Open1.Image = CType(resources.GetObject("rbtn_File_Open1.Image"), System.Drawing.Image)
        Me.rbtn_File_Open1.Name = "rbtn_File_Open1"
        Me.rbtn_File_Open1.Text = "Open pipeline from file..."
        '
        'rbtn_Pipeline_OpenShared
        '
        Me.rbtn_Pipeline_OpenShared.Enabled = False
        Me.rbtn_Pipeline_OpenShared.Image = CType(resources.GetObject("rbtn_Pipeline_OpenShared.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_OpenShared.Name = "rbtn_Pipeline_OpenShared"
        Me.rbtn_Pipeline_OpenShared.Text = "Open shared pipeline..."
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem2.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 3
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 3
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.Text = "@Cloud"
        '
        'rbtn_File_Wheelhouse_Open
        '
        Me.rbtn_File_Wheelhouse_Open.Enabled = False
        Me.rbtn_File_Wheelhouse_Open.Image = CType(resources.GetObject("rbtn_File_Wheelhouse_Open.Image"), System.Drawing.Image)
        Me.rbtn_File_Wheelhouse_Open.Name = "rbtn_File_Wheelhouse_Open"
        Me.rbtn_File_Wheelhouse_Open.Text = "Open pipeline from database..."
        '
        'LabelItem6
        '
        Me.LabelItem6.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem6.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem6.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem6.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.PaddingBottom = 3
        Me.LabelItem6.PaddingLeft = 10
        Me.LabelItem6.PaddingTop = 3
        Me.LabelItem6.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem6.Text = "Other"
        '
        'rbtn_File_New
        '
        Me.rbtn_File_New.Enabled = False
        Me.rbtn_File_New.Image = CType(resources.GetObject("rbtn_File_New.Image"), System.Drawing.Image)
        Me.rbtn_File_New.Name = "rbtn_File_New"
        Me.rbtn_File_New.Text = "New pipeline..."
        '
        'rbtn_File_MergeDeals
        '
        Me.rbtn_File_MergeDeals.BeginGroup = True
        Me.rbtn_File_MergeDeals.Enabled = False
        Me.rbtn_File_MergeDeals.Image = CType(resources.GetObject("rbtn_File_MergeDeals.Image"), System.Drawing.Image)
        Me.rbtn_File_MergeDeals.Name = "rbtn_File_MergeDeals"
        Me.rbtn_File_MergeDeals.Text = "Merge deals..."
        Me.rbtn_File_MergeDeals.Tooltip = "Add items from a sales pipeline"
        '
        'rbtn_File
        '
        Me.rbtn_File.AutoExpandOnClick = True
        Me.rbtn_File.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File.Enabled = False
        Me.rbtn_File.Image = CType(resources.GetObject("rbtn_File.Image"), System.Drawing.Image)
        Me.rbtn_File.Name = "rbtn_File"
        Me.rbtn_File.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.rbtn_File_Save, Me.rbtn_File_SaveAs, Me.LabelItem5, Me.rbtn_File_Wheelhouse_Save, Me.LabelItem7, Me.rbtn_File_ExportDeals})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_File, New DevComponents.DotNetBar.SuperTooltipInfo("Pipeline", "", "File commands to open, save, merge or export items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_File.Text = "Save"
        '
        'LabelItem4
        '
        Me.LabelItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem4.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem4.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem4.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.PaddingBottom = 3
        Me.LabelItem4.PaddingLeft = 10
        Me.LabelItem4.PaddingTop = 3
        Me.LabelItem4.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem4.Text = "My Computer"
        '
        'rbtn_File_Save
        '
        Me.rbtn_File_Save.BeginGroup = True
        Me.rbtn_File_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Save.Enabled = False
        Me.rbtn_File_Save.Image = CType(resources.GetObject("rbtn_File_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Save.Name = "rbtn_File_Save"
        Me.rbtn_File_Save.Text = "Save pipeline to file..."
        '
        'rbtn_File_SaveAs
        '
        Me.rbtn_File_SaveAs.Enabled = False
        Me.rbtn_File_SaveAs.Image = CType(resources.GetObject("rbtn_File_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_File_SaveAs.Name = "rbtn_File_SaveAs"
        Me.rbtn_File_SaveAs.Text = "Save pipeline to file as..."
        Me.rbtn_File_SaveAs.Tooltip = "Save as sales pipeline"
        '
        'LabelItem5
        '
        Me.LabelItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem5.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem5.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem5.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.PaddingBottom = 3
        Me.LabelItem5.PaddingLeft = 10
        Me.LabelItem5.PaddingTop = 3
        Me.LabelItem5.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem5.Text = "@Cloud"
        '
        'rbtn_File_Wheelhouse_Save
        '
        Me.rbtn_File_Wheelhouse_Save.Enabled = False
        Me.rbtn_File_Wheelhouse_Save.Image = CType(resources.GetObject("rbtn_File_Wheelhouse_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Wheelhouse_Save.Name = "rbtn_File_Wheelhouse_Save"
        Me.rbtn_File_Wheelhouse_Save.Text = "Save pipeline to database..."
        '
        'LabelItem7
        '
        Me.LabelItem7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem7.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem7.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem7.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem7.Name = "LabelItem7"
        Me.LabelItem7.PaddingBottom = 3
        Me.LabelItem7.PaddingLeft = 10
        Me.LabelItem7.PaddingTop = 3
        Me.LabelItem7.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem7.Text = "Other"
        '
        'rbtn_File_ExportDeals
        '
        Me.rbtn_File_ExportDeals.Enabled = False
        Me.rbtn_File_ExportDeals.Image = CType(resources.GetObject("rbtn_File_ExportDeals.Image"), System.Drawing.Image)
        Me.rbtn_File_ExportDeals.Name = "rbtn_File_ExportDeals"
        Me.rbtn_File_ExportDeals.Text = "Export Deals..."
        Me.rbtn_File_ExportDeals.Tooltip = "Export as a tab or comma delimited file"
        '
        'RibbonBar_Filter_Dates
        '
        Me.RibbonBar_Filter_Dates.AutoOverflowEnabled = False
        '
        '
        '
        Me.RibbonBar_Filter_Dates.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Filter_Dates.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Filter_Dates.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Filter_Dates.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Filter_Dates.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Filter_Text})
        Me.RibbonBar_Filter_Dates.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Filter_Dates.Location = New System.Drawing.Point(347, 0)
        Me.RibbonBar_Filter_Dates.Name = "RibbonBar_Filter_Dates"
        Me.RibbonBar_Filter_Dates.ResizeOrderIndex = 2
        Me.RibbonBar_Filter_Dates.Size = New System.Drawing.Size(173, 110)
        Me.RibbonBar_Filter_Dates.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.RibbonBar_Filter_Dates, New DevComponents.DotNetBar.SuperTooltipInfo("Filter Items by Dates and stuff", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.RibbonBar_Filter_Dates.TabIndex = 3
        Me.RibbonBar_Filter_Dates.Text = "Select"
        '
        '
        '
        Me.RibbonBar_Filter_Dates.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Filter_Dates.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer_Filter_Text
        '
        '
        '
        '
        Me.ItemContainer_Filter_Text.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer_Filter_Text.ItemSpacing = 3
        Me.ItemContainer_Filter_Text.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_Filter_Text.Name = "ItemContainer_Filter_Text"
        Me.ItemContainer_Filter_Text.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_search_text, Me.ItemContainer4})
        '
        '
        '
        Me.ItemContainer_Filter_Text.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'txt_search_text
        '
        Me.txt_search_text.ButtonCustom.Image = CType(resources.GetObject("txt_search_text.ButtonCustom.Image"), System.Drawing.Image)
        Me.txt_search_text.ButtonCustom.Visible = True
        Me.txt_search_text.ButtonCustom2.Image = My.Resources.Resources.cancel__10_x_10_
        Me.txt_search_text.ButtonCustom2.Visible = True
        Me.txt_search_text.FocusHighlightEnabled = True
        Me.txt_search_text.Name = "txt_search_text"
        Me.txt_search_text.TextBoxWidth = 160
        Me.txt_search_text.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_search_text.WatermarkText = "Search..."
        '
        'ItemContainer4
        '
        '
        '
        '
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.ItemSpacing = 5
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_filter_showselected, Me.rbtn_select_hideselected, Me.rbtn_FilterDropdown})
        '
        '
        '
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_filter_showselected
        '
        Me.rbtn_filter_showselected.Name = "rbtn_filter_showselected"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_filter_showselected, New DevComponents.DotNetBar.SuperTooltipInfo("Show ONLY Selected Deals", "", "Hide unselected deals from view. Only selected deals will be visible.", My.Resources.Resources.deal_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_filter_showselected.Text = "Show"
        '
        'rbtn_select_hideselected
        '
        Me.rbtn_select_hideselected.Name = "rbtn_select_hideselected"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_select_hideselected, New DevComponents.DotNetBar.SuperTooltipInfo("Hide Selected Deals", "", "Hide the selected deals from view. Only unselected deals will be visible.", My.Resources.Resources.deal_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_select_hideselected.Text = "Hide"
        '
        'rbtn_FilterDropdown
        '
        Me.rbtn_FilterDropdown.AutoCollapseOnClick = False
        Me.rbtn_FilterDropdown.AutoExpandOnClick = True
        Me.rbtn_FilterDropdown.ImagePaddingHorizontal = 0
        Me.rbtn_FilterDropdown.ImagePaddingVertical = 0
        Me.rbtn_FilterDropdown.Name = "rbtn_FilterDropdown"
        Me.rbtn_FilterDropdown.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_selectbydates_main, Me.rbtn_SelectByProgress, Me.rbtn_SelectByRating, Me.rbtn_SelectAll_Select, Me.rbtn_select_unselect_all})
        Me.rbtn_FilterDropdown.Text = "Advanced"
        '
        'rbtn_selectbydates_main
        '
        Me.rbtn_selectbydates_main.AutoCollapseOnClick = False
        Me.rbtn_selectbydates_main.AutoExpandOnClick = True
        Me.rbtn_selectbydates_main.Image = My.Resources.Resources.symbol_calendar__24_x_24_
        Me.rbtn_selectbydates_main.Name = "rbtn_selectbydates_main"
        Me.rbtn_selectbydates_main.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer12, Me.ItemContainer16})
        Me.rbtn_selectbydates_main.Text = "Select by dates"
        '
        'ItemContainer12
        '
        '
        '
        '
        Me.ItemContainer12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer12.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer12.Name = "ItemContainer12"
        Me.ItemContainer12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem8, Me.ControlContainerItem1, Me.LabelItem9, Me.ControlContainerItem2, Me.LabelItem1, Me.ItemContainer14})
        '
        '
        '
        Me.ItemContainer12.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem8
        '
        Me.LabelItem8.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.PaddingBottom = 3
        Me.LabelItem8.PaddingLeft = 10
        Me.LabelItem8.PaddingTop = 3
        Me.LabelItem8.Text = "Select Deals after this date"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        Me.ControlContainerItem1.Text = "ControlContainerItem1"
        '
        'LabelItem9
        '
        Me.LabelItem9.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem9.Name = "LabelItem9"
        Me.LabelItem9.PaddingBottom = 3
        Me.LabelItem9.PaddingLeft = 10
        Me.LabelItem9.PaddingTop = 3
        Me.LabelItem9.Text = "Select Deals before this date"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = True
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        Me.ControlContainerItem2.Text = "ControlContainerItem2"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 3
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 3
        Me.LabelItem1.Text = "Using the date when the"
        '
        'ItemContainer14
        '
        '
        '
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer14.Name = "ItemContainer14"
        Me.ItemContainer14.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rdo_SleectByCreated, Me.rdo_SelectByModified, Me.rdo_SelectByExpected})
        '
        '
        '
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rdo_SleectByCreated
        '
        Me.rdo_SleectByCreated.AutoCollapseOnClick = False
        Me.rdo_SleectByCreated.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SleectByCreated.Name = "rdo_SleectByCreated"
        Me.rdo_SleectByCreated.Text = "Deal was created"
        '
        'rdo_SelectByModified
        '
        Me.rdo_SelectByModified.AutoCollapseOnClick = False
        Me.rdo_SelectByModified.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SelectByModified.Name = "rdo_SelectByModified"
        Me.rdo_SelectByModified.Text = "Deal was modified"
        '
        'rdo_SelectByExpected
        '
        Me.rdo_SelectByExpected.AutoCollapseOnClick = False
        Me.rdo_SelectByExpected.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SelectByExpected.Checked = True
        Me.rdo_SelectByExpected.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_SelectByExpected.Name = "rdo_SelectByExpected"
        Me.rdo_SelectByExpected.Text = "Deal is expected"
        '
        'ItemContainer16
        '
        '
        '
        '
        Me.ItemContainer16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer16.BeginGroup = True
        Me.ItemContainer16.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer16.Name = "ItemContainer16"
        Me.ItemContainer16.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_select_bydates})
        '
        '
        '
        Me.ItemContainer16.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_select_bydates
        '
        Me.rbtn_select_bydates.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_select_bydates.Image = My.Resources.Resources.symbol_ok__24_x_24_
        Me.rbtn_select_bydates.Name = "rbtn_select_bydates"
        Me.rbtn_select_bydates.Text = "OK"
        '
        'rbtn_SelectByProgress
        '
        Me.rbtn_SelectByProgress.AutoCollapseOnClick = False
        Me.rbtn_SelectByProgress.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SelectByProgress.Image = My.Resources.Resources.symbol_percentage__24_x_24_
        Me.rbtn_SelectByProgress.Name = "rbtn_SelectByProgress"
        Me.rbtn_SelectByProgress.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItemFrom, Me.SliderItemTo, Me.ItemContainer_progressButtons})
        Me.rbtn_SelectByProgress.SubItemsExpandWidth = 14
        Me.rbtn_SelectByProgress.Text = "Select by progress"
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
        '
        '
        '
        Me.ItemContainer_progressButtons.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer_progressButtons.BeginGroup = True
        Me.ItemContainer_progressButtons.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer_progressButtons.Name = "ItemContainer_progressButtons"
        Me.ItemContainer_progressButtons.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Progress_Select, Me.rbtn_Progress_reset})
        '
        '
        '
        Me.ItemContainer_progressButtons.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Progress_Select
        '
        Me.rbtn_Progress_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Progress_Select.Image = My.Resources.Resources.symbol_ok__24_x_24_
        Me.rbtn_Progress_Select.Name = "rbtn_Progress_Select"
        Me.rbtn_Progress_Select.Text = "OK"
        '
        'rbtn_Progress_reset
        '
        Me.rbtn_Progress_reset.AutoCollapseOnClick = False
        Me.rbtn_Progress_reset.BeginGroup = True
        Me.rbtn_Progress_reset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Progress_reset.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.rbtn_Progress_reset.Name = "rbtn_Progress_reset"
        Me.rbtn_Progress_reset.Text = "Reset"
        '
        'rbtn_SelectByRating
        '
        Me.rbtn_SelectByRating.AutoCollapseOnClick = False
        Me.rbtn_SelectByRating.AutoExpandOnClick = True
        Me.rbtn_SelectByRating.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SelectByRating.Image = My.Resources.Resources.symbol_rating_star_inverted_26
        Me.rbtn_SelectByRating.Name = "rbtn_SelectByRating"
        Me.rbtn_SelectByRating.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer10})
        Me.rbtn_SelectByRating.Text = "Select by rating"
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Rating_Select_From, Me.Rating_Select_To})
        '
        '
        '
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Rating_Select_From
        '
        '
        '
        '
        Me.Rating_Select_From.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rating_Select_From.BackgroundStyle.PaddingBottom = 3
        Me.Rating_Select_From.BackgroundStyle.PaddingTop = 3
        Me.Rating_Select_From.Name = "Rating_Select_From"
        Me.Rating_Select_From.Text = "From "
        Me.Rating_Select_From.TextSpacing = 7
        '
        'Rating_Select_To
        '
        '
        '
        '
        Me.Rating_Select_To.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rating_Select_To.BackgroundStyle.PaddingBottom = 3
        Me.Rating_Select_To.BackgroundStyle.PaddingTop = 3
        Me.Rating_Select_To.Name = "Rating_Select_To"
        Me.Rating_Select_To.Rating = 5
        Me.Rating_Select_To.Text = "To"
        Me.Rating_Select_To.TextSpacing = 20
        '
        'ItemContainer10
        '
        '
        '
        '
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.BeginGroup = True
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Rating_Select, Me.rbtn_filter_rating_reset})
        '
        '
        '
        Me.ItemContainer10.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Rating_Select
        '
        Me.rbtn_Rating_Select.BeginGroup = True
        Me.rbtn_Rating_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Rating_Select.Image = My.Resources.Resources.symbol_ok__24_x_24_
        Me.rbtn_Rating_Select.Name = "rbtn_Rating_Select"
        Me.rbtn_Rating_Select.Text = "OK"
        '
        'rbtn_filter_rating_reset
        '
        Me.rbtn_filter_rating_reset.AutoCollapseOnClick = False
        Me.rbtn_filter_rating_reset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_filter_rating_reset.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.rbtn_filter_rating_reset.Name = "rbtn_filter_rating_reset"
        Me.rbtn_filter_rating_reset.Text = "Reset"
        '
        'rbtn_SelectAll_Select
        '
        Me.rbtn_SelectAll_Select.Image = My.Resources.Resources.symbol_selectall__24_x_24_
        Me.rbtn_SelectAll_Select.Name = "rbtn_SelectAll_Select"
        Me.rbtn_SelectAll_Select.Text = "Select all"
        '
        'rbtn_select_unselect_all
        '
        Me.rbtn_select_unselect_all.Image = My.Resources.Resources.symbol_selectclear__24_x_24_
        Me.rbtn_select_unselect_all.Name = "rbtn_select_unselect_all"
        Me.rbtn_select_unselect_all.Text = "Clear selected"
        '
        'RibbonBarShortcuts
        '
        Me.RibbonBarShortcuts.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBarShortcuts.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarShortcuts.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarShortcuts.ContainerControlProcessDialogKey = True
        Me.RibbonBarShortcuts.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarShortcuts.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GalleryContainer1})
        Me.RibbonBarShortcuts.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarShortcuts.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBarShortcuts.Name = "RibbonBarShortcuts"
        Me.RibbonBarShortcuts.Size = New System.Drawing.Size(347, 110)
        Me.RibbonBarShortcuts.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBarShortcuts.TabIndex = 25
        Me.RibbonBarShortcuts.Text = "Shortcuts"
        '
        '
        '
        Me.RibbonBarShortcuts.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarShortcuts.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'GalleryContainer1
        '
        '
        '
        '
        Me.GalleryContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer1.EnableGalleryPopup = False
        Me.GalleryContainer1.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainer1.Name = "GalleryContainer1"
        Me.GalleryContainer1.StretchGallery = True
        Me.GalleryContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Shortcut_MostRecent, Me.rbtn_Shortcut_ThisWeek, Me.rbtn_Shortcut_ThisMonth, Me.rbtn_Shortcut_Overdue, Me.rbtn_Shortcut_BigDeals, Me.rbtn_Shortcut_ViewWonDeals, Me.rbtn_Shortcut_ViewLostDeals, Me.rbtn_Shortcut_Reset, Me.rbtn_Columns_Autosize1, Me.rbtn_ShortCutFontSmaller, Me.rbtn_ShortCutFontLarger})
        '
        '
        '
        Me.GalleryContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Shortcut_MostRecent
        '
        Me.rbtn_Shortcut_MostRecent.Image = My.Resources.Resources.shortcut_recent_32
        Me.rbtn_Shortcut_MostRecent.Name = "rbtn_Shortcut_MostRecent"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_MostRecent, New DevComponents.DotNetBar.SuperTooltipInfo("Most Recent", "", "View recently changed deals.", My.Resources.Resources.shortcut_recent_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_MostRecent.Text = "Most Recent"
        '
        'rbtn_Shortcut_ThisWeek
        '
        Me.rbtn_Shortcut_ThisWeek.Image = My.Resources.Resources.shortcut_week_32
        Me.rbtn_Shortcut_ThisWeek.Name = "rbtn_Shortcut_ThisWeek"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_ThisWeek, New DevComponents.DotNetBar.SuperTooltipInfo("Due This Week", "", "View deals that are due this week.", My.Resources.Resources.shortcut_week_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_ThisWeek.Text = "Overdue"
        '
        'rbtn_Shortcut_ThisMonth
        '
        Me.rbtn_Shortcut_ThisMonth.Image = My.Resources.Resources.shortcut_month_32
        Me.rbtn_Shortcut_ThisMonth.Name = "rbtn_Shortcut_ThisMonth"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_ThisMonth, New DevComponents.DotNetBar.SuperTooltipInfo("Due This Month", "", "View deals that are due this month.", My.Resources.Resources.shortcut_month_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_ThisMonth.Text = "Month"
        '
        'rbtn_Shortcut_Overdue
        '
        Me.rbtn_Shortcut_Overdue.Image = My.Resources.Resources.shortcut_overdue_32
        Me.rbtn_Shortcut_Overdue.Name = "rbtn_Shortcut_Overdue"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Overdue, New DevComponents.DotNetBar.SuperTooltipInfo("Overdue", "Lost and won deals (Probability 0% or 100%) aren't in play.", "View deals are still in play and are past due.", My.Resources.Resources.shortcut_overdue_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_Overdue.Text = "Top 10"
        '
        'rbtn_Shortcut_BigDeals
        '
        Me.rbtn_Shortcut_BigDeals.Image = My.Resources.Resources.shortcut_revenue_32
        Me.rbtn_Shortcut_BigDeals.Name = "rbtn_Shortcut_BigDeals"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_BigDeals, New DevComponents.DotNetBar.SuperTooltipInfo("Big Deals", "", "View deals that are above your average deal size.", My.Resources.Resources.shortcut_revenue_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_BigDeals.Text = "Big Deals"
        '
        'rbtn_Shortcut_ViewWonDeals
        '
        Me.rbtn_Shortcut_ViewWonDeals.Image = My.Resources.Resources.symbol_won_32
        Me.rbtn_Shortcut_ViewWonDeals.Name = "rbtn_Shortcut_ViewWonDeals"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_ViewWonDeals, New DevComponents.DotNetBar.SuperTooltipInfo("Won Deals", "Won deals have a probability of 100%", "View all won deals.", My.Resources.Resources.symbol_won_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_ViewWonDeals.Text = "ButtonItem1"
        '
        'rbtn_Shortcut_ViewLostDeals
        '
        Me.rbtn_Shortcut_ViewLostDeals.Image = My.Resources.Resources.symbol_lost_32
        Me.rbtn_Shortcut_ViewLostDeals.Name = "rbtn_Shortcut_ViewLostDeals"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_ViewLostDeals, New DevComponents.DotNetBar.SuperTooltipInfo("Lost Deals", "Lost deals have a probability of 0%", "View all lost deals.", My.Resources.Resources.symbol_lost_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_Shortcut_ViewLostDeals.Text = "Lost"
        '
        'rbtn_Shortcut_Reset
        '
        Me.rbtn_Shortcut_Reset.BeginGroup = True
        Me.rbtn_Shortcut_Reset.Category = "Date Filter"
        Me.rbtn_Shortcut_Reset.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.rbtn_Shortcut_Reset.Name = "rbtn_Shortcut_Reset"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("Reset", "", "Show all deals", My.Resources.Resources.symbol_reset__32_x_32_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Reset.Tag = "All Dates"
        Me.rbtn_Shortcut_Reset.Text = "Reset"
        '
        'rbtn_Columns_Autosize1
        '
        Me.rbtn_Columns_Autosize1.BeginGroup = True
        Me.rbtn_Columns_Autosize1.Image = My.Resources.Resources.autosize_32
        Me.rbtn_Columns_Autosize1.Name = "rbtn_Columns_Autosize1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Autosize1, New DevComponents.DotNetBar.SuperTooltipInfo("Autosize", "", "Adjust column widths to fit the widest text in a column.", My.Resources.Resources.autosize_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        '
        'rbtn_ShortCutFontSmaller
        '
        Me.rbtn_ShortCutFontSmaller.Image = My.Resources.Resources.textsmaller_32
        Me.rbtn_ShortCutFontSmaller.Name = "rbtn_ShortCutFontSmaller"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_ShortCutFontSmaller, New DevComponents.DotNetBar.SuperTooltipInfo("Smaller", "", "Decrease the text size of the list.", My.Resources.Resources.textsmaller_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_ShortCutFontSmaller.Text = "ButtonItem3"
        '
        'rbtn_ShortCutFontLarger
        '
        Me.rbtn_ShortCutFontLarger.Image = My.Resources.Resources.textlarger_32
        Me.rbtn_ShortCutFontLarger.Name = "rbtn_ShortCutFontLarger"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_ShortCutFontLarger, New DevComponents.DotNetBar.SuperTooltipInfo("Larger", "", "Increase the text size of the list.", My.Resources.Resources.textlarger_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_ShortCutFontLarger.Text = "ButtonItem4"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Context_Menu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(159, 448)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(192, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ContextMenuBar1.TabIndex = 3
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'rbtn_Context_Menu
        '
        Me.rbtn_Context_Menu.AutoExpandOnClick = True
        Me.rbtn_Context_Menu.Name = "rbtn_Context_Menu"
        Me.rbtn_Context_Menu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Listview_New, Me.cbtn_Listview_Edit, Me.cbtn_Listview_Delete, Me.cbtn_Listview_SetDueDate, Me.cbtn_Listview_SetNextDate, Me.cbtn_Listview_SelectAll, Me.cbtn_Listview_Unselect_all, Me.cbtn_Listview_ShowAll, Me.cbtn_Listview_ShowSelected, Me.cbtn_Listview_HideSelected})
        Me.rbtn_Context_Menu.Text = "ButtonItem1"
        '
        'cbtn_Listview_New
        '
        Me.cbtn_Listview_New.Image = My.Resources.Resources.deal_add_24
        Me.cbtn_Listview_New.Name = "cbtn_Listview_New"
        Me.cbtn_Listview_New.Text = "New deal"
        '
        'cbtn_Listview_Edit
        '
        Me.cbtn_Listview_Edit.Image = My.Resources.Resources.deal_edit_24
        Me.cbtn_Listview_Edit.Name = "cbtn_Listview_Edit"
        Me.cbtn_Listview_Edit.Text = "Change deal"
        '
        'cbtn_Listview_Delete
        '
        Me.cbtn_Listview_Delete.Image = My.Resources.Resources.deal_delete_24
        Me.cbtn_Listview_Delete.Name = "cbtn_Listview_Delete"
        Me.cbtn_Listview_Delete.Text = "Delete deal"
        '
        'cbtn_Listview_SetDueDate
        '
        Me.cbtn_Listview_SetDueDate.AutoExpandOnClick = True
        Me.cbtn_Listview_SetDueDate.BeginGroup = True
        Me.cbtn_Listview_SetDueDate.Image = My.Resources.Resources.date_edit_24
        Me.cbtn_Listview_SetDueDate.Name = "cbtn_Listview_SetDueDate"
        Me.cbtn_Listview_SetDueDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.cbtn_Listview_SetDueDate.Text = "Change Expected Date"
        '
        'ItemContainer5
        '
        '
        '
        '
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem1})
        '
        '
        '
        Me.ItemContainer5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MonthCalendarItem1
        '
        Me.MonthCalendarItem1.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.MonthCalendarItem1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.MonthCalendarItem1.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem1.DisplayMonth = New Date(2014, 7, 14, 0, 0, 0, 0)
        Me.MonthCalendarItem1.MarkedDates = New Date(-1) {}
        Me.MonthCalendarItem1.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarItem1.Name = "MonthCalendarItem1"
        '
        '
        '
        Me.MonthCalendarItem1.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem1.Text = "MonthCalendarItem1"
        Me.MonthCalendarItem1.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'cbtn_Listview_SetNextDate
        '
        Me.cbtn_Listview_SetNextDate.Image = My.Resources.Resources.date_edit_24
        Me.cbtn_Listview_SetNextDate.Name = "cbtn_Listview_SetNextDate"
        Me.cbtn_Listview_SetNextDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6})
        Me.cbtn_Listview_SetNextDate.Text = "Change Next Step Date"
        '
        'ItemContainer6
        '
        '
        '
        '
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem2})
        '
        '
        '
        Me.ItemContainer6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MonthCalendarItem2
        '
        Me.MonthCalendarItem2.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.MonthCalendarItem2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.MonthCalendarItem2.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem2.DisplayMonth = New Date(2014, 7, 14, 0, 0, 0, 0)
        Me.MonthCalendarItem2.MarkedDates = New Date(-1) {}
        Me.MonthCalendarItem2.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarItem2.Name = "MonthCalendarItem2"
        '
        '
        '
        Me.MonthCalendarItem2.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonthCalendarItem2.Text = "MonthCalendarItem2"
        Me.MonthCalendarItem2.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'cbtn_Listview_SelectAll
        '
        Me.cbtn_Listview_SelectAll.BeginGroup = True
        Me.cbtn_Listview_SelectAll.Image = My.Resources.Resources.symbol_selectall__24_x_24_
        Me.cbtn_Listview_SelectAll.Name = "cbtn_Listview_SelectAll"
        Me.cbtn_Listview_SelectAll.Text = "Select all"
        '
        'cbtn_Listview_Unselect_all
        '
        Me.cbtn_Listview_Unselect_all.Image = My.Resources.Resources.symbol_selectclear__24_x_24_
        Me.cbtn_Listview_Unselect_all.Name = "cbtn_Listview_Unselect_all"
        Me.cbtn_Listview_Unselect_all.Text = "Clear selected"
        '
        'cbtn_Listview_ShowAll
        '
        Me.cbtn_Listview_ShowAll.BeginGroup = True
        Me.cbtn_Listview_ShowAll.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.cbtn_Listview_ShowAll.Name = "cbtn_Listview_ShowAll"
        Me.cbtn_Listview_ShowAll.Text = "Reset"
        '
        'cbtn_Listview_ShowSelected
        '
        Me.cbtn_Listview_ShowSelected.Name = "cbtn_Listview_ShowSelected"
        Me.cbtn_Listview_ShowSelected.Text = "Show selected"
        '
        'cbtn_Listview_HideSelected
        '
        Me.cbtn_Listview_HideSelected.Name = "cbtn_Listview_HideSelected"
        Me.cbtn_Listview_HideSelected.Text = "Hide selected"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.AllowColumnReorder = True
        Me.ListViewEx1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListViewEx1, Me.rbtn_Context_Menu)
        Me.ListViewEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEx1.ForeColor = System.Drawing.Color.Black
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(990, 520)
        Me.ListViewEx1.SmallImageList = Me.images_Columns
        Me.ListViewEx1.TabIndex = 8
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'images_Columns
        '
        Me.images_Columns.ImageStream = CType(resources.GetObject("images_Columns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.images_Columns.TransparentColor = System.Drawing.Color.Transparent
        Me.images_Columns.Images.SetKeyName(0, "columnsort16_0.png")
        Me.images_Columns.Images.SetKeyName(1, "columnsort16_1.png")
        Me.images_Columns.Images.SetKeyName(2, "columnsort16_2.png")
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
        'ProgressBarX1
        '
        '
        '
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarX1.Location = New System.Drawing.Point(10, 487)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(180, 23)
        Me.ProgressBarX1.TabIndex = 1
        Me.ProgressBarX1.Text = "ProgressBarX1"
        Me.ProgressBarX1.Visible = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'Panel_Information
        '
        Me.Panel_Information.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Information.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.Panel_Information.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Panel_Information.Controls.Add(Me.ProgressBarX1)
        Me.Panel_Information.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Information.Location = New System.Drawing.Point(990, 0)
        Me.Panel_Information.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel_Information.Name = "Panel_Information"
        Me.Panel_Information.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel_Information.Size = New System.Drawing.Size(200, 520)
        Me.Panel_Information.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Information.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.Panel_Information.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Information.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Information.Style.GradientAngle = 90
        Me.Panel_Information.TabIndex = 9
        Me.Panel_Information.TitleHeight = 38
        Me.Panel_Information.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Information.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.Panel_Information.TitleStyle.BackgroundImage = My.Resources.Resources.information__32_x_32_
        Me.Panel_Information.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.CenterLeft
        Me.Panel_Information.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Information.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Information.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Information.TitleStyle.GradientAngle = 90
        Me.Panel_Information.TitleText = "Information"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(987, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 520)
        Me.Splitter1.TabIndex = 10
        Me.Splitter1.TabStop = False
        '
        'control_Pipeline_Display
        '
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.Merge_Container_Items)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.Panel_Information)
        Me.Name = "control_Pipeline_Display"
        Me.Size = New System.Drawing.Size(1190, 520)
        Me.Merge_Container_Items.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Information.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
