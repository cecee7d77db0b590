Namespace MinoNix
Partial Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Contact_Display))
        Me.Merge_Container_Items = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar_Contacts = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_New = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_SetNextDate = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer17 = New DevComponents.DotNetBar.ItemContainer
        Me.MonthCalendarItem2 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem
        Me.rbtn_Action_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Clipboard = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Action_Paste1 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Cut1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Copy1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_All = New DevComponents.DotNetBar.ButtonItem
        Me.CommandCopy2Clipboard = New DevComponents.DotNetBar.Command(Me.components)
        Me.rbtn_Action_CopyText_Name = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_NamePhone = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_Email = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_Mail = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Action = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Email = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Document = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Pipeline1 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Pipeline_Open1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_OpenShared = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_File_Wheelhouse_Open = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Pipeline_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Merge1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Import1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_File1 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Pipeline_Save1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_pipeline_Save_As = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_File_Wheelhouse_Save = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_pipeline_Export1 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarProgress = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer
        Me.txt_Field_Text = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_filter_ShowSelected = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem11 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Display_ShowProgress = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Display_ShowProgress100 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_filter_HideSelected = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Display_HideProgress0 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Display_HideProgress100 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Show_Advanced = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_selectbydates_main = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem_fromdate = New DevComponents.DotNetBar.LabelItem
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem
        Me.LabelItem10 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.rdo_SleectByCreated = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_SelectByModified = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer16 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_select_bydates = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SelectByProgress = New DevComponents.DotNetBar.ButtonItem
        Me.SliderItemFrom = New DevComponents.DotNetBar.SliderItem
        Me.SliderItemTo = New DevComponents.DotNetBar.SliderItem
        Me.ItemContainer_progressButtons = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Progress_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Progress_reset = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SelectByRating = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.Rating_Select_From = New DevComponents.DotNetBar.RatingItem
        Me.Rating_Select_To = New DevComponents.DotNetBar.RatingItem
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Rating_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_filter_rating_reset = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SelectAll_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_filter_UnselectAll = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarShortcuts = New DevComponents.DotNetBar.RibbonBar
        Me.GalleryContainerShortcuts = New DevComponents.DotNetBar.GalleryContainer
        Me.rbtn_Shortcut_Recent = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Shortcut_Next_Today = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Shortcut_Next_ThisWeek = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Shortcut_Next_Mont = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Shortcut_Next_Overdue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Shortcut_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Columns_Autosize1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_ShortCutFontSmaller = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_ShortCutFontLarger = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_filter_keywords_reset = New DevComponents.DotNetBar.ButtonItem
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.rbtn_Context_Menu = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_New = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_SetNextDate = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer15 = New DevComponents.DotNetBar.ItemContainer
        Me.MonthCalendarItem1 = New DevComponents.Editors.DateTimeAdv.MonthCalendarItem
        Me.cbtn_Listview_SelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_SelectAll_Clear = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowAll = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_ShowSelected = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Listview_HideSelected = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_All1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_Name1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_NamePhone1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_Email1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_CopyText_Mail1 = New DevComponents.DotNetBar.ButtonItem
        Me.ListView_Items = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.images_Columns = New System.Windows.Forms.ImageList(Me.components)
        Me.Weeks = New DevComponents.DotNetBar.GalleryGroup
        Me.Month = New DevComponents.DotNetBar.GalleryGroup
        Me.Quarter = New DevComponents.DotNetBar.GalleryGroup
        Me.Other = New DevComponents.DotNetBar.GalleryGroup
        Me.CheckBoxItem1 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem3 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem5 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem6 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem7 = New DevComponents.DotNetBar.CheckBoxItem
        Me.panel_Information = New DevComponents.DotNetBar.ExpandablePanel
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Merge_Container_Items.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_Information.SuspendLayout()
        Me.SuspendLayout()
        '
        'Merge_Container_Items
        '
        Me.Merge_Container_Items.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Merge_Container_Items.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Contacts)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Clipboard)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Action)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBar_Pipeline1)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBarProgress)
        Me.Merge_Container_Items.Controls.Add(Me.RibbonBarShortcuts)
        Me.Merge_Container_Items.Location = New System.Drawing.Point(3, 142)
        Me.Merge_Container_Items.Name = "Merge_Container_Items"
        Me.Merge_Container_Items.Size = New System.Drawing.Size(1214, 114)
        '
        '
        '
        Me.Merge_Container_Items.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Merge_Container_Items.TabIndex = 1
        Me.Merge_Container_Items.Visible = False
        '
        'RibbonBar_Contacts
        '
        Me.RibbonBar_Contacts.AutoOverflowEnabled = False
        '
        '
        '
        Me.RibbonBar_Contacts.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Contacts.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Contacts.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Contacts.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Contacts.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer3})
        Me.RibbonBar_Contacts.ItemSpacing = 0
        Me.RibbonBar_Contacts.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Contacts.Location = New System.Drawing.Point(703, 0)
        Me.RibbonBar_Contacts.Name = "RibbonBar_Contacts"
        Me.RibbonBar_Contacts.Size = New System.Drawing.Size(119, 114)
        Me.RibbonBar_Contacts.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.RibbonBar_Contacts, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset Edit form layout", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, False, True, New System.Drawing.Size(0, 0)))
        Me.RibbonBar_Contacts.TabIndex = 1
        Me.RibbonBar_Contacts.Text = "Contacts"
        '
        '
        '
        Me.RibbonBar_Contacts.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Contacts.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_New})
        '
        '
        '
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Action_New
        '
        Me.rbtn_Action_New.FixedSize = New System.Drawing.Size(200, 0)
        Me.rbtn_Action_New.Image = My.Resources.Resources.contact_add_48
        Me.rbtn_Action_New.Name = "rbtn_Action_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_New, New DevComponents.DotNetBar.SuperTooltipInfo("New", "", "Create a new contact", My.Resources.Resources.contact_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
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
        Me.rbtn_Action_Edit.Image = My.Resources.Resources.contact_edit_32
        Me.rbtn_Action_Edit.Name = "rbtn_Action_Edit"
        Me.rbtn_Action_Edit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_SetNextDate})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Edit, New DevComponents.DotNetBar.SuperTooltipInfo("Change", "Caution: Cannot be undone", "Change the item(s) you have selected", My.Resources.Resources.contact_edit_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        '
        'rbtn_Action_SetNextDate
        '
        Me.rbtn_Action_SetNextDate.Image = My.Resources.Resources.date_edit_24
        Me.rbtn_Action_SetNextDate.Name = "rbtn_Action_SetNextDate"
        Me.rbtn_Action_SetNextDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer17})
        Me.rbtn_Action_SetNextDate.Text = "Change Next Step Date"
        '
        'ItemContainer17
        '
        '
        '
        '
        Me.ItemContainer17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer17.Name = "ItemContainer17"
        Me.ItemContainer17.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem2})
        '
        '
        '
        Me.ItemContainer17.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.MonthCalendarItem2.DisplayMonth = New Date(2014, 7, 1, 0, 0, 0, 0)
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
        'rbtn_Action_Delete
        '
        Me.rbtn_Action_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Delete.Image = My.Resources.Resources.contact_delete_32
        Me.rbtn_Action_Delete.Name = "rbtn_Action_Delete"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Delete, New DevComponents.DotNetBar.SuperTooltipInfo("Delete", "Caution: Cannot be undone", "Delete the items you have selected", My.Resources.Resources.contact_delete_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        '
        'RibbonBar_Clipboard
        '
        Me.RibbonBar_Clipboard.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_Clipboard.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Clipboard.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Clipboard.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Clipboard.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Clipboard.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Paste1, Me.ItemContainer12})
        Me.RibbonBar_Clipboard.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Clipboard.Location = New System.Drawing.Point(584, 0)
        Me.RibbonBar_Clipboard.Name = "RibbonBar_Clipboard"
        Me.RibbonBar_Clipboard.Size = New System.Drawing.Size(119, 114)
        Me.RibbonBar_Clipboard.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar_Clipboard.TabIndex = 21
        Me.RibbonBar_Clipboard.Text = "Clipboard"
        '
        '
        '
        Me.RibbonBar_Clipboard.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Clipboard.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Paste1
        '
        Me.rbtn_Action_Paste1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Paste1.Image = My.Resources.Resources.symbol_paste_contact_48
        Me.rbtn_Action_Paste1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Paste1.Name = "rbtn_Action_Paste1"
        Me.rbtn_Action_Paste1.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Paste1, New DevComponents.DotNetBar.SuperTooltipInfo("Paste", "", "Paste Contacts from the clipboard into the pipeline", My.Resources.Resources.symbol_paste_contact_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        '
        'ItemContainer12
        '
        '
        '
        '
        Me.ItemContainer12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer12.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer12.Name = "ItemContainer12"
        Me.ItemContainer12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Cut1, Me.rbtn_Action_Copy1})
        '
        '
        '
        Me.ItemContainer12.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Cut1
        '
        Me.rbtn_Action_Cut1.Image = My.Resources.Resources.edit_cut__32_x_32_
        Me.rbtn_Action_Cut1.Name = "rbtn_Action_Cut1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Cut1, New DevComponents.DotNetBar.SuperTooltipInfo("Cut", "Hint: Contacts can be cut and then pasted into another pipeline file.", "Cut Contacts from the pipeline and place them in the clipboard", My.Resources.Resources.symbol_cut__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_Cut1.Text = "ButtonItem3"
        '
        'rbtn_Action_Copy1
        '
        Me.rbtn_Action_Copy1.Image = My.Resources.Resources.symbol_copy_32
        Me.rbtn_Action_Copy1.Name = "rbtn_Action_Copy1"
        Me.rbtn_Action_Copy1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_CopyText_All, Me.rbtn_Action_CopyText_Name, Me.rbtn_Action_CopyText_NamePhone, Me.rbtn_Action_CopyText_Email, Me.rbtn_Action_CopyText_Mail})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Copy1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "Hint: Contacts can be copied to another pipeline file", "Copy Contacts from the pipeline into the clipboard.", My.Resources.Resources.symbol_copy__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_Copy1.Text = "ButtonItem4"
        '
        'rbtn_Action_CopyText_All
        '
        Me.rbtn_Action_CopyText_All.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_All.CommandParameter = "all"
        Me.rbtn_Action_CopyText_All.Image = CType(resources.GetObject("rbtn_Action_CopyText_All.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_All.Name = "rbtn_Action_CopyText_All"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_All, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Contact Information To The System Text Clipboard", "Text can be pasted to other applications", "Copy all of the information about the selected contacts to the system clipboard. Cop" & _
                    "ies contact details like addresses, phone numbers, and journal entries.", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_All.Text = "All"
        '
        'CommandCopy2Clipboard
        '
        Me.CommandCopy2Clipboard.Name = "CommandCopy2Clipboard"
        '
        'rbtn_Action_CopyText_Name
        '
        Me.rbtn_Action_CopyText_Name.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Name.CommandParameter = "name"
        Me.rbtn_Action_CopyText_Name.Image = CType(resources.GetObject("rbtn_Action_CopyText_Name.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Name.Name = "rbtn_Action_CopyText_Name"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Name, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Names(s) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the name(s) of the selected contacts to the system clipboard", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Name.Text = "Name"
        '
        'rbtn_Action_CopyText_NamePhone
        '
        Me.rbtn_Action_CopyText_NamePhone.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_NamePhone.CommandParameter = "name_phone"
        Me.rbtn_Action_CopyText_NamePhone.Image = CType(resources.GetObject("rbtn_Action_CopyText_NamePhone.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_NamePhone.Name = "rbtn_Action_CopyText_NamePhone"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_NamePhone, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Name(s) + Phone(s) To The System Text Clipboard", "Text can be pasted to other applications", "Copy names(s) and phone number(s) of the selected contacts to the system clipboard." & _
                    " This can be a handy way to create a calling list.", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_NamePhone.Text = "Name + Phone"
        '
        'rbtn_Action_CopyText_Email
        '
        Me.rbtn_Action_CopyText_Email.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Email.CommandParameter = "email"
        Me.rbtn_Action_CopyText_Email.Image = CType(resources.GetObject("rbtn_Action_CopyText_Email.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Email.Name = "rbtn_Action_CopyText_Email"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Email, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Email Address(es) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the email address(es) of the selected contacts to the system clipboard", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Email.Text = "Email Address"
        '
        'rbtn_Action_CopyText_Mail
        '
        Me.rbtn_Action_CopyText_Mail.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Mail.CommandParameter = "address"
        Me.rbtn_Action_CopyText_Mail.Image = CType(resources.GetObject("rbtn_Action_CopyText_Mail.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Mail.Name = "rbtn_Action_CopyText_Mail"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Mail, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Mail Address(es) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the mailing address(es) of the selected contacts to the system clipboard. For e" & _
                    "xample:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "John Doe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acme Industries" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1234 Main Str" & _
                    "eet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anytown, My Region, My Country", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Mail.Text = "Mail Address"
        '
        'RibbonBar_Action
        '
        Me.RibbonBar_Action.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_Action.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Action.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Action.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.RibbonBar_Action.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer9})
        Me.RibbonBar_Action.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Action.Location = New System.Drawing.Point(524, 0)
        Me.RibbonBar_Action.MinimumSize = New System.Drawing.Size(55, 0)
        Me.RibbonBar_Action.Name = "RibbonBar_Action"
        Me.RibbonBar_Action.Size = New System.Drawing.Size(60, 114)
        Me.RibbonBar_Action.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar_Action.TabIndex = 0
        Me.RibbonBar_Action.Text = "Message"
        '
        '
        '
        Me.RibbonBar_Action.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer9
        '
        '
        '
        '
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Email, Me.rbtn_Action_Document})
        '
        '
        '
        Me.ItemContainer9.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Action_Email
        '
        Me.rbtn_Action_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Email.Image = My.Resources.Resources.message_add_32
        Me.rbtn_Action_Email.Name = "rbtn_Action_Email"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Email, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Send an email to the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(0, 0)))
        '
        'rbtn_Action_Document
        '
        Me.rbtn_Action_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Document.Image = My.Resources.Resources.page_32
        Me.rbtn_Action_Document.Name = "rbtn_Action_Document"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Document, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Create, mailmerge and print a document for the selected contacts", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, False, True, New System.Drawing.Size(0, 0)))
        '
        'RibbonBar_Pipeline1
        '
        Me.RibbonBar_Pipeline1.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_Pipeline1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Pipeline1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Pipeline1.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Pipeline1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Pipeline1.Enabled = False
        Me.RibbonBar_Pipeline1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.RibbonBar_Pipeline1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6})
        Me.RibbonBar_Pipeline1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Pipeline1.Location = New System.Drawing.Point(440, 0)
        Me.RibbonBar_Pipeline1.Name = "RibbonBar_Pipeline1"
        Me.RibbonBar_Pipeline1.ResizeItemsToFit = False
        Me.RibbonBar_Pipeline1.Size = New System.Drawing.Size(84, 114)
        Me.RibbonBar_Pipeline1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar_Pipeline1.TabIndex = 20
        Me.RibbonBar_Pipeline1.Text = "File"
        '
        '
        '
        Me.RibbonBar_Pipeline1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Pipeline1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Pipeline1.Visible = False
        '
        'ItemContainer6
        '
        '
        '
        '
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.BeginGroup = True
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.rbtn_Pipeline_File1})
        '
        '
        '
        Me.ItemContainer6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Enabled = False
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.rbtn_Pipeline_Open1, Me.rbtn_Pipeline_OpenShared, Me.LabelItem5, Me.rbtn_File_Wheelhouse_Open, Me.LabelItem7, Me.rbtn_Pipeline_New, Me.rbtn_Pipeline_Merge1, Me.rbtn_Pipeline_Import1})
        Me.ButtonItem2.SubItemsExpandWidth = 14
        Me.ButtonItem2.Text = "Open"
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
        'rbtn_Pipeline_Open1
        '
        Me.rbtn_Pipeline_Open1.Enabled = False
        Me.rbtn_Pipeline_Open1.Image = CType(resources.GetObject("rbtn_Pipeline_Open1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Open1.Name = "rbtn_Pipeline_Open1"
        Me.rbtn_Pipeline_Open1.Text = "Open pipeline from file..."
        '
        'rbtn_Pipeline_OpenShared
        '
        Me.rbtn_Pipeline_OpenShared.Enabled = False
        Me.rbtn_Pipeline_OpenShared.Image = CType(resources.GetObject("rbtn_Pipeline_OpenShared.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_OpenShared.Name = "rbtn_Pipeline_OpenShared"
        Me.rbtn_Pipeline_OpenShared.Text = "Open shared pipeline..."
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
        'rbtn_File_Wheelhouse_Open
        '
        Me.rbtn_File_Wheelhouse_Open.Enabled = False
        Me.rbtn_File_Wheelhouse_Open.Image = CType(resources.GetObject("rbtn_File_Wheelhouse_Open.Image"), System.Drawing.Image)
        Me.rbtn_File_Wheelhouse_Open.Name = "rbtn_File_Wheelhouse_Open"
        Me.rbtn_File_Wheelhouse_Open.Text = "Open pipeline from database..."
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
        'rbtn_Pipeline_New
        '
        Me.rbtn_Pipeline_New.Enabled = False
        Me.rbtn_Pipeline_New.Image = CType(resources.GetObject("rbtn_Pipeline_New.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_New.Name = "rbtn_Pipeline_New"
        Me.rbtn_Pipeline_New.Text = "New pipeline..."
        '
        'rbtn_Pipeline_Merge1
        '
        Me.rbtn_Pipeline_Merge1.Enabled = False
        Me.rbtn_Pipeline_Merge1.Image = CType(resources.GetObject("rbtn_Pipeline_Merge1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Merge1.Name = "rbtn_Pipeline_Merge1"
        Me.rbtn_Pipeline_Merge1.Text = "Merge contacts..."
        Me.rbtn_Pipeline_Merge1.Tooltip = "Add items from a sales pipeline"
        '
        'rbtn_Pipeline_Import1
        '
        Me.rbtn_Pipeline_Import1.Enabled = False
        Me.rbtn_Pipeline_Import1.Image = CType(resources.GetObject("rbtn_Pipeline_Import1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Import1.Name = "rbtn_Pipeline_Import1"
        Me.rbtn_Pipeline_Import1.Text = "Import contacts..."
        '
        'rbtn_Pipeline_File1
        '
        Me.rbtn_Pipeline_File1.AutoExpandOnClick = True
        Me.rbtn_Pipeline_File1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_File1.Enabled = False
        Me.rbtn_Pipeline_File1.Image = CType(resources.GetObject("rbtn_Pipeline_File1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_File1.Name = "rbtn_Pipeline_File1"
        Me.rbtn_Pipeline_File1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.rbtn_Pipeline_Save1, Me.rbtn_pipeline_Save_As, Me.LabelItem3, Me.rbtn_File_Wheelhouse_Save, Me.LabelItem6, Me.rbtn_pipeline_Export1})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Pipeline_File1, New DevComponents.DotNetBar.SuperTooltipInfo("Pipeline", "", "File commands to open, save, merge or export items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Pipeline_File1.Text = "Save"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 3
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 3
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Text = "My Computer"
        '
        'rbtn_Pipeline_Save1
        '
        Me.rbtn_Pipeline_Save1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Save1.Enabled = False
        Me.rbtn_Pipeline_Save1.Name = "rbtn_Pipeline_Save1"
        Me.rbtn_Pipeline_Save1.Text = "Save pipeline to file..."
        '
        'rbtn_pipeline_Save_As
        '
        Me.rbtn_pipeline_Save_As.Enabled = False
        Me.rbtn_pipeline_Save_As.Image = CType(resources.GetObject("rbtn_pipeline_Save_As.Image"), System.Drawing.Image)
        Me.rbtn_pipeline_Save_As.Name = "rbtn_pipeline_Save_As"
        Me.rbtn_pipeline_Save_As.Text = "Save pipeline to file as..."
        Me.rbtn_pipeline_Save_As.Tooltip = "Save as sales pipeline"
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
        Me.LabelItem3.Text = "@Cloud"
        '
        'rbtn_File_Wheelhouse_Save
        '
        Me.rbtn_File_Wheelhouse_Save.Enabled = False
        Me.rbtn_File_Wheelhouse_Save.Image = CType(resources.GetObject("rbtn_File_Wheelhouse_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Wheelhouse_Save.Name = "rbtn_File_Wheelhouse_Save"
        Me.rbtn_File_Wheelhouse_Save.Text = "Save pipeline to database..."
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
        'rbtn_pipeline_Export1
        '
        Me.rbtn_pipeline_Export1.Enabled = False
        Me.rbtn_pipeline_Export1.Image = CType(resources.GetObject("rbtn_pipeline_Export1.Image"), System.Drawing.Image)
        Me.rbtn_pipeline_Export1.Name = "rbtn_pipeline_Export1"
        Me.rbtn_pipeline_Export1.Text = "Export contacts..."
        Me.rbtn_pipeline_Export1.Tooltip = "Export as a tab or comma delimited file"
        '
        'RibbonBarProgress
        '
        Me.RibbonBarProgress.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBarProgress.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarProgress.ContainerControlProcessDialogKey = True
        Me.RibbonBarProgress.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarProgress.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer4})
        Me.RibbonBarProgress.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBarProgress.Location = New System.Drawing.Point(262, 0)
        Me.RibbonBarProgress.Name = "RibbonBarProgress"
        Me.RibbonBarProgress.Size = New System.Drawing.Size(178, 114)
        Me.RibbonBarProgress.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBarProgress.TabIndex = 5
        Me.RibbonBarProgress.Text = "Display"
        '
        '
        '
        Me.RibbonBarProgress.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarProgress.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer4
        '
        '
        '
        '
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer11, Me.ItemContainer2})
        '
        '
        '
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer11
        '
        '
        '
        '
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_Field_Text})
        '
        '
        '
        Me.ItemContainer11.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'txt_Field_Text
        '
        '
        '
        '
        Me.txt_Field_Text.ButtonCustom.Image = CType(resources.GetObject("txt_Field_Text.ButtonCustom.Image"), System.Drawing.Image)
        Me.txt_Field_Text.ButtonCustom.Visible = True
        '
        '
        '
        Me.txt_Field_Text.ButtonCustom2.Image = My.Resources.Resources.cancel__10_x_10_
        Me.txt_Field_Text.ButtonCustom2.Visible = True
        Me.txt_Field_Text.FocusHighlightEnabled = True
        Me.txt_Field_Text.Name = "txt_Field_Text"
        Me.txt_Field_Text.TextBoxWidth = 160
        Me.txt_Field_Text.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_Field_Text.WatermarkText = "Search..."
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.ItemSpacing = 5
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_filter_ShowSelected, Me.rbtn_filter_HideSelected, Me.rbtn_Show_Advanced})
        '
        '
        '
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_filter_ShowSelected
        '
        Me.rbtn_filter_ShowSelected.Name = "rbtn_filter_ShowSelected"
        Me.rbtn_filter_ShowSelected.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer13})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_filter_ShowSelected, New DevComponents.DotNetBar.SuperTooltipInfo("Show ONLY Selected Contacts", "", "Hide all contacts from view that are NOT selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_filter_ShowSelected.Text = "Show"
        '
        'ItemContainer13
        '
        '
        '
        '
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem11, Me.rbtn_Display_ShowProgress, Me.rbtn_Display_ShowProgress100})
        '
        '
        '
        Me.ItemContainer13.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem11
        '
        Me.LabelItem11.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem11.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem11.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem11.Name = "LabelItem11"
        Me.LabelItem11.PaddingBottom = 1
        Me.LabelItem11.PaddingLeft = 10
        Me.LabelItem11.PaddingTop = 1
        Me.LabelItem11.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem11.Text = "Show contacts where..."
        '
        'rbtn_Display_ShowProgress
        '
        Me.rbtn_Display_ShowProgress.Name = "rbtn_Display_ShowProgress"
        Me.rbtn_Display_ShowProgress.Text = "Progress is 0%"
        '
        'rbtn_Display_ShowProgress100
        '
        Me.rbtn_Display_ShowProgress100.Name = "rbtn_Display_ShowProgress100"
        Me.rbtn_Display_ShowProgress100.Text = "Progress is 100%"
        '
        'rbtn_filter_HideSelected
        '
        Me.rbtn_filter_HideSelected.Name = "rbtn_filter_HideSelected"
        Me.rbtn_filter_HideSelected.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem8, Me.rbtn_Display_HideProgress0, Me.rbtn_Display_HideProgress100})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_filter_HideSelected, New DevComponents.DotNetBar.SuperTooltipInfo("Hide Selected Contacts", "", "Hide any contacts from view that you have selected", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_filter_HideSelected.Text = "Hide"
        '
        'LabelItem8
        '
        Me.LabelItem8.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem8.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem8.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.PaddingBottom = 1
        Me.LabelItem8.PaddingLeft = 10
        Me.LabelItem8.PaddingTop = 1
        Me.LabelItem8.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem8.Text = "Hide contacts where..."
        '
        'rbtn_Display_HideProgress0
        '
        Me.rbtn_Display_HideProgress0.Name = "rbtn_Display_HideProgress0"
        Me.rbtn_Display_HideProgress0.Text = "Progress is 0%"
        '
        'rbtn_Display_HideProgress100
        '
        Me.rbtn_Display_HideProgress100.Name = "rbtn_Display_HideProgress100"
        Me.rbtn_Display_HideProgress100.Text = "Progress is 100%"
        '
        'rbtn_Show_Advanced
        '
        Me.rbtn_Show_Advanced.AutoCollapseOnClick = False
        Me.rbtn_Show_Advanced.AutoExpandOnClick = True
        Me.rbtn_Show_Advanced.Name = "rbtn_Show_Advanced"
        Me.rbtn_Show_Advanced.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_selectbydates_main, Me.rbtn_SelectByProgress, Me.rbtn_SelectByRating, Me.rbtn_SelectAll_Select, Me.rbtn_filter_UnselectAll})
        Me.rbtn_Show_Advanced.SubItemsExpandWidth = 14
        Me.rbtn_Show_Advanced.Text = "Advanced"
        '
        'rbtn_selectbydates_main
        '
        Me.rbtn_selectbydates_main.AutoCollapseOnClick = False
        Me.rbtn_selectbydates_main.AutoExpandOnClick = True
        Me.rbtn_selectbydates_main.Image = My.Resources.Resources.symbol_calendar__24_x_24_
        Me.rbtn_selectbydates_main.Name = "rbtn_selectbydates_main"
        Me.rbtn_selectbydates_main.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.ItemContainer16})
        Me.rbtn_selectbydates_main.Text = "Select by dates"
        '
        'ItemContainer8
        '
        '
        '
        '
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_fromdate, Me.ControlContainerItem1, Me.LabelItem2, Me.ControlContainerItem2, Me.LabelItem10, Me.ItemContainer10})
        '
        '
        '
        Me.ItemContainer8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem_fromdate
        '
        Me.LabelItem_fromdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem_fromdate.Name = "LabelItem_fromdate"
        Me.LabelItem_fromdate.PaddingBottom = 3
        Me.LabelItem_fromdate.PaddingLeft = 10
        Me.LabelItem_fromdate.PaddingTop = 3
        Me.LabelItem_fromdate.Text = "Select Contacts after this date"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        Me.ControlContainerItem1.Text = "ControlContainerItem1"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 3
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 3
        Me.LabelItem2.Text = "Select Contacts before this date"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = True
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        Me.ControlContainerItem2.Text = "ControlContainerItem2"
        '
        'LabelItem10
        '
        Me.LabelItem10.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem10.Name = "LabelItem10"
        Me.LabelItem10.PaddingBottom = 3
        Me.LabelItem10.PaddingLeft = 10
        Me.LabelItem10.PaddingTop = 3
        Me.LabelItem10.Text = "Using the date when the"
        '
        'ItemContainer10
        '
        '
        '
        '
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rdo_SleectByCreated, Me.rdo_SelectByModified})
        '
        '
        '
        Me.ItemContainer10.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rdo_SleectByCreated
        '
        Me.rdo_SleectByCreated.AutoCollapseOnClick = False
        Me.rdo_SleectByCreated.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SleectByCreated.Name = "rdo_SleectByCreated"
        Me.rdo_SleectByCreated.Text = "Contact was created"
        '
        'rdo_SelectByModified
        '
        Me.rdo_SelectByModified.AutoCollapseOnClick = False
        Me.rdo_SelectByModified.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SelectByModified.Checked = True
        Me.rdo_SelectByModified.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_SelectByModified.Name = "rdo_SelectByModified"
        Me.rdo_SelectByModified.Text = "Contact was modified"
        '
        'ItemContainer16
        '
        '
        '
        '
        Me.ItemContainer16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer16.BeginGroup = True
        Me.ItemContainer16.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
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
        Me.ItemContainer_progressButtons.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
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
        Me.rbtn_Progress_Select.Text = "Select"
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
        Me.rbtn_SelectByRating.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.ItemContainer14})
        Me.rbtn_SelectByRating.Text = "Select by rating"
        '
        'ItemContainer5
        '
        '
        '
        '
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Rating_Select_From, Me.Rating_Select_To})
        '
        '
        '
        Me.ItemContainer5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        'ItemContainer14
        '
        '
        '
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.Name = "ItemContainer14"
        Me.ItemContainer14.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Rating_Select, Me.rbtn_filter_rating_reset})
        '
        '
        '
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Rating_Select
        '
        Me.rbtn_Rating_Select.BeginGroup = True
        Me.rbtn_Rating_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Rating_Select.Image = My.Resources.Resources.symbol_ok__24_x_24_
        Me.rbtn_Rating_Select.Name = "rbtn_Rating_Select"
        Me.rbtn_Rating_Select.Text = "Ok"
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
        Me.rbtn_SelectAll_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SelectAll_Select.Image = My.Resources.Resources.symbol_selectall__24_x_24_
        Me.rbtn_SelectAll_Select.Name = "rbtn_SelectAll_Select"
        Me.rbtn_SelectAll_Select.Text = "Select all"
        '
        'rbtn_filter_UnselectAll
        '
        Me.rbtn_filter_UnselectAll.Image = My.Resources.Resources.symbol_selectclear__24_x_24_
        Me.rbtn_filter_UnselectAll.Name = "rbtn_filter_UnselectAll"
        Me.rbtn_filter_UnselectAll.Text = "Clear selected"
        '
        'RibbonBarShortcuts
        '
        Me.RibbonBarShortcuts.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBarShortcuts.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarShortcuts.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarShortcuts.ContainerControlProcessDialogKey = True
        Me.RibbonBarShortcuts.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarShortcuts.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GalleryContainerShortcuts})
        Me.RibbonBarShortcuts.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBarShortcuts.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBarShortcuts.Name = "RibbonBarShortcuts"
        Me.RibbonBarShortcuts.Size = New System.Drawing.Size(262, 114)
        Me.RibbonBarShortcuts.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBarShortcuts.TabIndex = 24
        Me.RibbonBarShortcuts.Text = "Shortcuts"
        '
        '
        '
        Me.RibbonBarShortcuts.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarShortcuts.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'GalleryContainerShortcuts
        '
        '
        '
        '
        Me.GalleryContainerShortcuts.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainerShortcuts.EnableGalleryPopup = False
        Me.GalleryContainerShortcuts.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainerShortcuts.Name = "GalleryContainerShortcuts"
        Me.GalleryContainerShortcuts.StretchGallery = True
        Me.GalleryContainerShortcuts.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Shortcut_Recent, Me.rbtn_Shortcut_Next_Today, Me.rbtn_Shortcut_Next_ThisWeek, Me.rbtn_Shortcut_Next_Mont, Me.rbtn_Shortcut_Next_Overdue, Me.rbtn_Shortcut_Reset, Me.rbtn_Columns_Autosize1, Me.rbtn_ShortCutFontSmaller, Me.rbtn_ShortCutFontLarger})
        '
        '
        '
        Me.GalleryContainerShortcuts.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Shortcut_Recent
        '
        Me.rbtn_Shortcut_Recent.Image = My.Resources.Resources.shortcut_recent_32
        Me.rbtn_Shortcut_Recent.Name = "rbtn_Shortcut_Recent"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Recent, New DevComponents.DotNetBar.SuperTooltipInfo("Recent", "", "Contacts that have been recently modified.", My.Resources.Resources.shortcut_recent_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Recent.Text = "ButtonItem1"
        '
        'rbtn_Shortcut_Next_Today
        '
        Me.rbtn_Shortcut_Next_Today.Image = My.Resources.Resources.shortcut_day_32
        Me.rbtn_Shortcut_Next_Today.Name = "rbtn_Shortcut_Next_Today"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Next_Today, New DevComponents.DotNetBar.SuperTooltipInfo("Next Step is today", "", "The Next Step for this contact occurs today.", My.Resources.Resources.shortcut_day_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Next_Today.Text = "ButtonItem1"
        '
        'rbtn_Shortcut_Next_ThisWeek
        '
        Me.rbtn_Shortcut_Next_ThisWeek.Image = My.Resources.Resources.shortcut_week_32
        Me.rbtn_Shortcut_Next_ThisWeek.Name = "rbtn_Shortcut_Next_ThisWeek"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Next_ThisWeek, New DevComponents.DotNetBar.SuperTooltipInfo("Next Step This Week", "", "The Next Step for this contact occurs this week.", My.Resources.Resources.shortcut_week_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Next_ThisWeek.Text = "ButtonItem1"
        '
        'rbtn_Shortcut_Next_Mont
        '
        Me.rbtn_Shortcut_Next_Mont.Image = My.Resources.Resources.shortcut_month_32
        Me.rbtn_Shortcut_Next_Mont.Name = "rbtn_Shortcut_Next_Mont"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Next_Mont, New DevComponents.DotNetBar.SuperTooltipInfo("Next Step This Month", "", "The Next Step for this contact occurs this month.", My.Resources.Resources.shortcut_month_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Next_Mont.Text = "ButtonItem3"
        '
        'rbtn_Shortcut_Next_Overdue
        '
        Me.rbtn_Shortcut_Next_Overdue.Image = My.Resources.Resources.shortcut_overdue_32
        Me.rbtn_Shortcut_Next_Overdue.Name = "rbtn_Shortcut_Next_Overdue"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Next_Overdue, New DevComponents.DotNetBar.SuperTooltipInfo("Overdue", "", "View Contacts where the Next Step is overdue.", My.Resources.Resources.shortcut_overdue_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Next_Overdue.Text = "ButtonItem1"
        '
        'rbtn_Shortcut_Reset
        '
        Me.rbtn_Shortcut_Reset.BeginGroup = True
        Me.rbtn_Shortcut_Reset.Category = "Date Filter"
        Me.rbtn_Shortcut_Reset.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.rbtn_Shortcut_Reset.Name = "rbtn_Shortcut_Reset"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Shortcut_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("Reset", "", "Show all contacts", My.Resources.Resources.symbol_reset__32_x_32_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Shortcut_Reset.Tag = "All Dates"
        Me.rbtn_Shortcut_Reset.Text = "Reset"
        '
        'rbtn_Columns_Autosize1
        '
        Me.rbtn_Columns_Autosize1.BeginGroup = True
        Me.rbtn_Columns_Autosize1.Image = My.Resources.Resources.autosize_32
        Me.rbtn_Columns_Autosize1.Name = "rbtn_Columns_Autosize1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Columns_Autosize1, New DevComponents.DotNetBar.SuperTooltipInfo("Autosize", "", "Adjust column widths to fit the widest text in a column.", My.Resources.Resources.autosize_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        '
        'rbtn_ShortCutFontSmaller
        '
        Me.rbtn_ShortCutFontSmaller.Image = My.Resources.Resources.textsmaller_32
        Me.rbtn_ShortCutFontSmaller.Name = "rbtn_ShortCutFontSmaller"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_ShortCutFontSmaller, New DevComponents.DotNetBar.SuperTooltipInfo("Smaller", "", "Decrease the text size of the list.", My.Resources.Resources.textsmaller_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_ShortCutFontSmaller.Text = "ButtonItem3"
        '
        'rbtn_ShortCutFontLarger
        '
        Me.rbtn_ShortCutFontLarger.Image = My.Resources.Resources.textlarger_32
        Me.rbtn_ShortCutFontLarger.Name = "rbtn_ShortCutFontLarger"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_ShortCutFontLarger, New DevComponents.DotNetBar.SuperTooltipInfo("Larger", "", "Increase the text size of the list.", My.Resources.Resources.textlarger_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_ShortCutFontLarger.Text = "ButtonItem4"
        '
        'rbtn_filter_keywords_reset
        '
        Me.rbtn_filter_keywords_reset.AutoCollapseOnClick = False
        Me.rbtn_filter_keywords_reset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_filter_keywords_reset.Image = My.Resources.Resources.symbol_reset__24_x_24_
        Me.rbtn_filter_keywords_reset.Name = "rbtn_filter_keywords_reset"
        Me.rbtn_filter_keywords_reset.Text = "Reset"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Context_Menu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(40, 35)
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
        Me.rbtn_Context_Menu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Listview_New, Me.cbtn_Listview_Edit, Me.cbtn_Listview_Delete, Me.cbtn_Listview_SetNextDate, Me.cbtn_Listview_SelectAll, Me.cbtn_Listview_SelectAll_Clear, Me.cbtn_Listview_ShowAll, Me.cbtn_Listview_ShowSelected, Me.cbtn_Listview_HideSelected, Me.ButtonItem1})
        Me.rbtn_Context_Menu.Text = "ButtonItem1"
        '
        'cbtn_Listview_New
        '
        Me.cbtn_Listview_New.Image = My.Resources.Resources.contact_add_24
        Me.cbtn_Listview_New.Name = "cbtn_Listview_New"
        Me.cbtn_Listview_New.Text = "New contact"
        '
        'cbtn_Listview_Edit
        '
        Me.cbtn_Listview_Edit.Image = My.Resources.Resources.contact_edit_24
        Me.cbtn_Listview_Edit.Name = "cbtn_Listview_Edit"
        Me.cbtn_Listview_Edit.Text = "Change contacts"
        '
        'cbtn_Listview_Delete
        '
        Me.cbtn_Listview_Delete.Image = My.Resources.Resources.contact_delete_24
        Me.cbtn_Listview_Delete.Name = "cbtn_Listview_Delete"
        Me.cbtn_Listview_Delete.Text = "Delete contacts"
        '
        'cbtn_Listview_SetNextDate
        '
        Me.cbtn_Listview_SetNextDate.BeginGroup = True
        Me.cbtn_Listview_SetNextDate.Image = My.Resources.Resources.date_24
        Me.cbtn_Listview_SetNextDate.Name = "cbtn_Listview_SetNextDate"
        Me.cbtn_Listview_SetNextDate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer15})
        Me.cbtn_Listview_SetNextDate.Text = "Change Next Step Date"
        '
        'ItemContainer15
        '
        '
        '
        '
        Me.ItemContainer15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer15.Name = "ItemContainer15"
        Me.ItemContainer15.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MonthCalendarItem1})
        '
        '
        '
        Me.ItemContainer15.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.MonthCalendarItem1.DisplayMonth = New Date(2014, 7, 1, 0, 0, 0, 0)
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
        'cbtn_Listview_SelectAll
        '
        Me.cbtn_Listview_SelectAll.BeginGroup = True
        Me.cbtn_Listview_SelectAll.Image = My.Resources.Resources.symbol_selectall__24_x_24_
        Me.cbtn_Listview_SelectAll.Name = "cbtn_Listview_SelectAll"
        Me.cbtn_Listview_SelectAll.Text = "Select all"
        '
        'cbtn_Listview_SelectAll_Clear
        '
        Me.cbtn_Listview_SelectAll_Clear.Image = My.Resources.Resources.symbol_selectclear__24_x_24_
        Me.cbtn_Listview_SelectAll_Clear.Name = "cbtn_Listview_SelectAll_Clear"
        Me.cbtn_Listview_SelectAll_Clear.Text = "Clear selected"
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
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        Me.ButtonItem1.Image = My.Resources.Resources.symbol_paste_contact_text_26
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_CopyText_All1, Me.rbtn_Action_CopyText_Name1, Me.rbtn_Action_CopyText_NamePhone1, Me.rbtn_Action_CopyText_Email1, Me.rbtn_Action_CopyText_Mail1})
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy To The System Text Clipboard", "", "Contact information can be copied as text  into the system clipboard and pasted int" & _
                    "o other applications.", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ButtonItem1.Text = "Copy To Clipboard"
        '
        'rbtn_Action_CopyText_All1
        '
        Me.rbtn_Action_CopyText_All1.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_All1.CommandParameter = "all"
        Me.rbtn_Action_CopyText_All1.Image = CType(resources.GetObject("rbtn_Action_CopyText_All1.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_All1.Name = "rbtn_Action_CopyText_All1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_All1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Contact Information To The System Text Clipboard", "Text can be pasted to other applications", "Copy all of the information about the selected contacts to the system clipboard. Cop" & _
                    "ies contact details like addresses, phone numbers, and journal entries.", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_All1.Text = "All"
        '
        'rbtn_Action_CopyText_Name1
        '
        Me.rbtn_Action_CopyText_Name1.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Name1.CommandParameter = "name"
        Me.rbtn_Action_CopyText_Name1.Image = CType(resources.GetObject("rbtn_Action_CopyText_Name1.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Name1.Name = "rbtn_Action_CopyText_Name1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Name1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Names(s) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the name(s) of the selected contacts to the system clipboard", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Name1.Text = "Name"
        '
        'rbtn_Action_CopyText_NamePhone1
        '
        Me.rbtn_Action_CopyText_NamePhone1.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_NamePhone1.CommandParameter = "name_phone"
        Me.rbtn_Action_CopyText_NamePhone1.Image = CType(resources.GetObject("rbtn_Action_CopyText_NamePhone1.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_NamePhone1.Name = "rbtn_Action_CopyText_NamePhone1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_NamePhone1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Name(s) + Phone(s) To The System Text Clipboard", "Text can be pasted to other applications", "Copy names(s) and phone number(s) of the selected contacts to the system clipboard." & _
                    " This can be a handy way to create a calling list.", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_NamePhone1.Text = "Name + Phone"
        '
        'rbtn_Action_CopyText_Email1
        '
        Me.rbtn_Action_CopyText_Email1.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Email1.CommandParameter = "email"
        Me.rbtn_Action_CopyText_Email1.Image = CType(resources.GetObject("rbtn_Action_CopyText_Email1.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Email1.Name = "rbtn_Action_CopyText_Email1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Email1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Email Address(es) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the email address(es) of the selected contacts to the system clipboard", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Email1.Text = "Email Address"
        '
        'rbtn_Action_CopyText_Mail1
        '
        Me.rbtn_Action_CopyText_Mail1.Command = Me.CommandCopy2Clipboard
        Me.rbtn_Action_CopyText_Mail1.CommandParameter = "address"
        Me.rbtn_Action_CopyText_Mail1.Image = CType(resources.GetObject("rbtn_Action_CopyText_Mail1.Image"), System.Drawing.Image)
        Me.rbtn_Action_CopyText_Mail1.Name = "rbtn_Action_CopyText_Mail1"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_CopyText_Mail1, New DevComponents.DotNetBar.SuperTooltipInfo("Copy Mail Address(es) To The System Text Clipboard", "Text can be pasted to other applications", "Copy the mailing address(es) of the selected contacts to the system clipboard. For e" & _
                    "xample:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "John Doe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acme Industries" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1234 Main Str" & _
                    "eet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anytown, My Region, My Country", My.Resources.Resources.symbol_paste_contact_text_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_Action_CopyText_Mail1.Text = "Mail Address"
        '
        'ListView_Items
        '
        Me.ListView_Items.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView_Items.AllowColumnReorder = True
        Me.ListView_Items.AllowDrop = True
        '
        '
        '
        Me.ListView_Items.Border.Class = "ListViewBorder"
        Me.ListView_Items.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListView_Items, Me.rbtn_Context_Menu)
        Me.ListView_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Items.ForeColor = System.Drawing.Color.Black
        Me.ListView_Items.FullRowSelect = True
        Me.ListView_Items.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Items.Name = "ListView_Items"
        Me.ListView_Items.Size = New System.Drawing.Size(1259, 530)
        Me.ListView_Items.SmallImageList = Me.images_Columns
        Me.ListView_Items.TabIndex = 6
        Me.ListView_Items.UseCompatibleStateImageBehavior = False
        Me.ListView_Items.View = System.Windows.Forms.View.Details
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
        'panel_Information
        '
        Me.panel_Information.CanvasColor = System.Drawing.SystemColors.Control
        Me.panel_Information.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.RightToLeft
        Me.panel_Information.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.panel_Information.Controls.Add(Me.ProgressBarX1)
        Me.panel_Information.Dock = System.Windows.Forms.DockStyle.Right
        Me.panel_Information.Location = New System.Drawing.Point(1259, 0)
        Me.panel_Information.Margin = New System.Windows.Forms.Padding(10)
        Me.panel_Information.Name = "panel_Information"
        Me.panel_Information.Padding = New System.Windows.Forms.Padding(10)
        Me.panel_Information.Size = New System.Drawing.Size(200, 530)
        '
        '
        '
        Me.panel_Information.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Information.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Information.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Information.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panel_Information.TabIndex = 5
        Me.panel_Information.TitleHeight = 38
        '
        '
        '
        Me.panel_Information.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Information.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Information.TitleStyle.BackgroundImage = My.Resources.Resources.information__32_x_32_
        Me.panel_Information.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Far
        Me.panel_Information.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Information.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_Information.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panel_Information.TitleStyle.GradientAngle = 90
        Me.panel_Information.TitleText = "Information"
        '
        'ProgressBarX1
        '
        '
        '
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarX1.Location = New System.Drawing.Point(10, 497)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(180, 23)
        Me.ProgressBarX1.TabIndex = 1
        Me.ProgressBarX1.Text = "ProgressBarX1"
        Me.ProgressBarX1.Visible = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'LabelItem9
        '
        Me.LabelItem9.Name = "LabelItem9"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.White
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(1256, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 530)
        Me.Splitter1.TabIndex = 8
        Me.Splitter1.TabStop = False
        '
        'control_Contact_Display
        '
        Me.AllowDrop = True
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Merge_Container_Items)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.ListView_Items)
        Me.Controls.Add(Me.panel_Information)
        Me.Name = "control_Contact_Display"
        Me.Size = New System.Drawing.Size(1459, 530)
        Me.Merge_Container_Items.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_Information.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
