Namespace MinoNix
Partial Class form_Edit
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Edit))
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.Bar_Bottom = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer13 = New DevComponents.DotNetBar.PanelDockContainer
        Me.Control_Appointment_List = New MinoNix.control_Appointment_List
        Me.PanelDockContainer2 = New DevComponents.DotNetBar.PanelDockContainer
        Me.Journal = New MinoNix.control_JournalPanel
        Me.PanelDockContainer3 = New DevComponents.DotNetBar.PanelDockContainer
        Me.Journal1 = New MinoNix.control_JournalPanel
        Me.PanelDockContainer5 = New DevComponents.DotNetBar.PanelDockContainer
        Me.Journal2 = New MinoNix.control_JournalPanel
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer
        Me.CheckedListBox20 = New System.Windows.Forms.CheckedListBox
        Me.PanelDockContainer8 = New DevComponents.DotNetBar.PanelDockContainer
        Me.list_Links = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Bar4 = New DevComponents.DotNetBar.Bar
        Me.ItemContainer_LinkButtons = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Link_Add = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Link_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Link_GoTo = New DevComponents.DotNetBar.ButtonItem
        Me.PanelDockContainer9 = New DevComponents.DotNetBar.PanelDockContainer
        Me.meterRating = New MinoNix.clsMeter
        Me.PanelDockContainer10 = New DevComponents.DotNetBar.PanelDockContainer
        Me.meterOurSolution = New MinoNix.clsMeter
        Me.meterOurSales = New MinoNix.clsMeter
        Me.PanelDockContainer11 = New DevComponents.DotNetBar.PanelDockContainer
        Me.meterCompetiveSolution = New MinoNix.clsMeter
        Me.meterCompetitiveSales = New MinoNix.clsMeter
        Me.PanelDockContainer12 = New DevComponents.DotNetBar.PanelDockContainer
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblFYMonth = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblFYDay = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblFYQuarter = New System.Windows.Forms.Label
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblSalesCycle = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblClosedDate = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblBOD = New System.Windows.Forms.Label
        Me.lblProbability = New System.Windows.Forms.Label
        Me.lblWeightedRevenue = New System.Windows.Forms.Label
        Me.lblLastModified = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblExpectedDate = New System.Windows.Forms.Label
        Me.DockContainerItem_Journal = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Journal1 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Journal2 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Group4 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem8 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem9 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem10 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem11 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Properties = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Appointments = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite9 = New DevComponents.DotNetBar.DockSite
        Me.Bar_Top = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer4 = New DevComponents.DotNetBar.PanelDockContainer
        Me.MultiField7 = New MinoNix.multiField
        Me.MultiField6 = New MinoNix.multiField
        Me.MultiField5 = New MinoNix.multiField
        Me.MultiField4 = New MinoNix.multiField
        Me.MultiField3 = New MinoNix.multiField
        Me.MultiField2 = New MinoNix.multiField
        Me.MultiField1 = New MinoNix.multiField
        Me.DockContainerItem_Group1 = New DevComponents.DotNetBar.DockContainerItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer7 = New DevComponents.DotNetBar.PanelDockContainer
        Me.MultiField19 = New MinoNix.multiField
        Me.MultiField18 = New MinoNix.multiField
        Me.MultiField17 = New MinoNix.multiField
        Me.MultiField16 = New MinoNix.multiField
        Me.MultiField15 = New MinoNix.multiField
        Me.MultiField14 = New MinoNix.multiField
        Me.MultiField13 = New MinoNix.multiField
        Me.MultiField12 = New MinoNix.multiField
        Me.DockContainerItem_Group3 = New DevComponents.DotNetBar.DockContainerItem
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer6 = New DevComponents.DotNetBar.PanelDockContainer
        Me.MultiField11 = New MinoNix.multiField
        Me.MultiField10 = New MinoNix.multiField
        Me.MultiField9 = New MinoNix.multiField
        Me.MultiField8 = New MinoNix.multiField
        Me.DockContainerItem_Group2 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.Bar_Menu = New DevComponents.DotNetBar.Bar
        Me.ButtonItem_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Save = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer_MenuButtons = New DevComponents.DotNetBar.ItemContainer
        Me.CheckBoxItemWatched = New DevComponents.DotNetBar.CheckBoxItem
        Me.rbtn_Status = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Status_Unknown = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Status_Engaged = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Status_Contract = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Status_Won = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Status_Lost = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Status_Postponed = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer_Revenue_Due = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem_Due_Days = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem_ItemRevenue = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer_Other = New DevComponents.DotNetBar.ItemContainer
        Me.rtbn_Reset_Layout = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.Validator = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DockSite4.SuspendLayout()
        CType(Me.Bar_Bottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar_Bottom.SuspendLayout()
        Me.PanelDockContainer13.SuspendLayout()
        Me.PanelDockContainer2.SuspendLayout()
        Me.PanelDockContainer3.SuspendLayout()
        Me.PanelDockContainer5.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        Me.PanelDockContainer8.SuspendLayout()
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDockContainer9.SuspendLayout()
        Me.PanelDockContainer10.SuspendLayout()
        Me.PanelDockContainer11.SuspendLayout()
        Me.PanelDockContainer12.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.DockSite9.SuspendLayout()
        CType(Me.Bar_Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar_Top.SuspendLayout()
        Me.PanelDockContainer4.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar1.SuspendLayout()
        Me.PanelDockContainer7.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar2.SuspendLayout()
        Me.PanelDockContainer6.SuspendLayout()
        Me.DockSite7.SuspendLayout()
        CType(Me.Bar_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.DefinitionName = ""
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.FillDockSite = Me.DockSite9
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Controls.Add(Me.Bar_Bottom)
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar_Bottom, 824, 223)}, DevComponents.DotNetBar.eOrientation.Vertical)
        Me.DockSite4.Location = New System.Drawing.Point(0, 260)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(824, 226)
        Me.DockSite4.TabIndex = 4
        Me.DockSite4.TabStop = False
        '
        'Bar_Bottom
        '
        Me.Bar_Bottom.AccessibleDescription = "DotNetBar Bar (Bar_Bottom)"
        Me.Bar_Bottom.AccessibleName = "DotNetBar Bar"
        Me.Bar_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar_Bottom.AutoSyncBarCaption = True
        Me.Bar_Bottom.CanUndock = False
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer13)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer2)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer3)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer5)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer1)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer8)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer9)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer10)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer11)
        Me.Bar_Bottom.Controls.Add(Me.PanelDockContainer12)
        Me.Bar_Bottom.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar_Bottom.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Journal, Me.DockContainerItem_Journal1, Me.DockContainerItem_Journal2, Me.DockContainerItem_Group4, Me.DockContainerItem8, Me.DockContainerItem9, Me.DockContainerItem10, Me.DockContainerItem11, Me.DockContainerItem_Properties, Me.DockContainerItem_Appointments})
        Me.Bar_Bottom.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar_Bottom.Location = New System.Drawing.Point(0, 3)
        Me.Bar_Bottom.Name = "Bar_Bottom"
        Me.Bar_Bottom.SelectedDockTab = 9
        Me.Bar_Bottom.Size = New System.Drawing.Size(824, 223)
        Me.Bar_Bottom.Stretch = True
        Me.Bar_Bottom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar_Bottom.TabIndex = 0
        Me.Bar_Bottom.TabStop = False
        Me.Bar_Bottom.Text = "Appointments"
        '
        'PanelDockContainer13
        '
        Me.PanelDockContainer13.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarCaptionInactiveText = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemCheckedBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.PanelDockContainer13.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemSeparator = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.ItemSeparatorShade = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.PanelDockContainer13.ColorScheme.PanelText = System.Drawing.Color.Black
        Me.PanelDockContainer13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer13.Controls.Add(Me.Control_Appointment_List)
        Me.PanelDockContainer13.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer13.Name = "PanelDockContainer13"
        Me.PanelDockContainer13.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer13.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer13.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer13.Style.GradientAngle = 90
        Me.PanelDockContainer13.TabIndex = 11
        '
        'Control_Appointment_List
        '
        Me.Control_Appointment_List.Current_View = MinoNix.interface_Appointment_Control.ViewState.Today
        Me.Control_Appointment_List.Current_View_String = "Today"
        Me.Control_Appointment_List.Date_Maximum = Nothing
        Me.Control_Appointment_List.Date_Minimum = Nothing
        Me.Control_Appointment_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Appointment_List.Location = New System.Drawing.Point(0, 0)
        Me.Control_Appointment_List.Name = "Control_Appointment_List"
        Me.Control_Appointment_List.Size = New System.Drawing.Size(818, 172)
        Me.Control_Appointment_List.TabIndex = 0
        '
        'PanelDockContainer2
        '
        Me.PanelDockContainer2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer2.Controls.Add(Me.Journal)
        Me.PanelDockContainer2.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer2.Name = "PanelDockContainer2"
        Me.PanelDockContainer2.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer2.Style.GradientAngle = 90
        Me.PanelDockContainer2.TabIndex = 0
        '
        'Journal
        '
        Me.Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Journal.Location = New System.Drawing.Point(0, 0)
        Me.Journal.Name = "Journal"
        Me.Journal.Size = New System.Drawing.Size(818, 172)
        Me.Journal.TabIndex = 0
        '
        'PanelDockContainer3
        '
        Me.PanelDockContainer3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer3.Controls.Add(Me.Journal1)
        Me.PanelDockContainer3.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer3.Name = "PanelDockContainer3"
        Me.PanelDockContainer3.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer3.Style.GradientAngle = 90
        Me.PanelDockContainer3.TabIndex = 2
        '
        'Journal1
        '
        Me.Journal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Journal1.Location = New System.Drawing.Point(0, 0)
        Me.Journal1.Name = "Journal1"
        Me.Journal1.Size = New System.Drawing.Size(818, 172)
        Me.Journal1.TabIndex = 0
        '
        'PanelDockContainer5
        '
        Me.PanelDockContainer5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer5.Controls.Add(Me.Journal2)
        Me.PanelDockContainer5.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer5.Name = "PanelDockContainer5"
        Me.PanelDockContainer5.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer5.Style.GradientAngle = 90
        Me.PanelDockContainer5.TabIndex = 4
        '
        'Journal2
        '
        Me.Journal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Journal2.Location = New System.Drawing.Point(0, 0)
        Me.Journal2.Name = "Journal2"
        Me.Journal2.Size = New System.Drawing.Size(818, 172)
        Me.Journal2.TabIndex = 0
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer1.Controls.Add(Me.CheckedListBox20)
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'CheckedListBox20
        '
        Me.CheckedListBox20.BackColor = System.Drawing.Color.White
        Me.CheckedListBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CheckedListBox20.CheckOnClick = True
        Me.CheckedListBox20.ColumnWidth = 175
        Me.CheckedListBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckedListBox20.IntegralHeight = False
        Me.CheckedListBox20.Items.AddRange(New Object() {"Price", "Cost of Ownership", "Financing", "Delivery", "Product features", "Service/Support", "Relationship"})
        Me.CheckedListBox20.Location = New System.Drawing.Point(0, 0)
        Me.CheckedListBox20.MultiColumn = True
        Me.CheckedListBox20.Name = "CheckedListBox20"
        Me.CheckedListBox20.Size = New System.Drawing.Size(818, 172)
        Me.CheckedListBox20.TabIndex = 1
        '
        'PanelDockContainer8
        '
        Me.PanelDockContainer8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer8.Controls.Add(Me.list_Links)
        Me.PanelDockContainer8.Controls.Add(Me.Bar4)
        Me.PanelDockContainer8.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer8.Name = "PanelDockContainer8"
        Me.PanelDockContainer8.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer8.Style.GradientAngle = 90
        Me.PanelDockContainer8.TabIndex = 2
        '
        'list_Links
        '
        Me.list_Links.BackColor = System.Drawing.Color.White
        Me.list_Links.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.list_Links.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.list_Links.Dock = System.Windows.Forms.DockStyle.Fill
        Me.list_Links.ForeColor = System.Drawing.SystemColors.ControlText
        Me.list_Links.FullRowSelect = True
        Me.list_Links.GridLines = True
        Me.list_Links.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.list_Links.Location = New System.Drawing.Point(0, 0)
        Me.list_Links.Name = "list_Links"
        Me.list_Links.Size = New System.Drawing.Size(818, 147)
        Me.list_Links.TabIndex = 2
        Me.list_Links.UseCompatibleStateImageBehavior = False
        Me.list_Links.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 208
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Location"
        Me.ColumnHeader2.Width = 238
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Website?"
        Me.ColumnHeader3.Width = 65
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Created"
        Me.ColumnHeader4.Width = 148
        '
        'Bar4
        '
        Me.Bar4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_LinkButtons, Me.btn_Link_GoTo})
        Me.Bar4.Location = New System.Drawing.Point(0, 147)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(818, 25)
        Me.Bar4.Stretch = True
        Me.Bar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar4.TabIndex = 3
        Me.Bar4.TabStop = False
        Me.Bar4.Text = "Bar4"
        '
        'ItemContainer_LinkButtons
        '
        Me.ItemContainer_LinkButtons.BeginGroup = True
        Me.ItemContainer_LinkButtons.ItemSpacing = 5
        Me.ItemContainer_LinkButtons.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer_LinkButtons.Name = "ItemContainer_LinkButtons"
        Me.ItemContainer_LinkButtons.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Link_Add, Me.rbtn_Link_Delete})
        '
        'rbtn_Link_Add
        '
        Me.rbtn_Link_Add.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Link_Add.Image = CType(resources.GetObject("rbtn_Link_Add.Image"), System.Drawing.Image)
        Me.rbtn_Link_Add.Name = "rbtn_Link_Add"
        Me.rbtn_Link_Add.Text = "Add a link"
        '
        'rbtn_Link_Delete
        '
        Me.rbtn_Link_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Link_Delete.Image = CType(resources.GetObject("rbtn_Link_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Link_Delete.Name = "rbtn_Link_Delete"
        Me.rbtn_Link_Delete.Text = "Delete a link"
        '
        'btn_Link_GoTo
        '
        Me.btn_Link_GoTo.BeginGroup = True
        Me.btn_Link_GoTo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Link_GoTo.Image = CType(resources.GetObject("btn_Link_GoTo.Image"), System.Drawing.Image)
        Me.btn_Link_GoTo.Name = "btn_Link_GoTo"
        Me.btn_Link_GoTo.Text = "Go To"
        Me.btn_Link_GoTo.Tooltip = "Go..."
        '
        'PanelDockContainer9
        '
        Me.PanelDockContainer9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer9.Controls.Add(Me.meterRating)
        Me.PanelDockContainer9.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer9.Name = "PanelDockContainer9"
        Me.PanelDockContainer9.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer9.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer9.Style.GradientAngle = 90
        Me.PanelDockContainer9.TabIndex = 3
        '
        'meterRating
        '
        Me.meterRating.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.meterRating.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.meterRating.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterRating.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.meterRating.Location = New System.Drawing.Point(305, 8)
        Me.meterRating.MeterType = MinoNix.clsMeter.Meter_Type.Rating
        Me.meterRating.Name = "meterRating"
        Me.meterRating.Size = New System.Drawing.Size(208, 160)
        Me.meterRating.TabIndex = 37
        '
        'PanelDockContainer10
        '
        Me.PanelDockContainer10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer10.Controls.Add(Me.meterOurSolution)
        Me.PanelDockContainer10.Controls.Add(Me.meterOurSales)
        Me.PanelDockContainer10.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer10.Name = "PanelDockContainer10"
        Me.PanelDockContainer10.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer10.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer10.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer10.Style.GradientAngle = 90
        Me.PanelDockContainer10.TabIndex = 5
        '
        'meterOurSolution
        '
        Me.meterOurSolution.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.meterOurSolution.BackColor = System.Drawing.Color.White
        Me.meterOurSolution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterOurSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterOurSolution.Location = New System.Drawing.Point(412, 8)
        Me.meterOurSolution.MeterType = MinoNix.clsMeter.Meter_Type.Solution
        Me.meterOurSolution.Name = "meterOurSolution"
        Me.meterOurSolution.Size = New System.Drawing.Size(208, 160)
        Me.meterOurSolution.TabIndex = 31
        '
        'meterOurSales
        '
        Me.meterOurSales.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.meterOurSales.BackColor = System.Drawing.Color.White
        Me.meterOurSales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterOurSales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterOurSales.Location = New System.Drawing.Point(199, 8)
        Me.meterOurSales.MeterType = MinoNix.clsMeter.Meter_Type.Sales
        Me.meterOurSales.Name = "meterOurSales"
        Me.meterOurSales.Size = New System.Drawing.Size(208, 160)
        Me.meterOurSales.TabIndex = 30
        '
        'PanelDockContainer11
        '
        Me.PanelDockContainer11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer11.Controls.Add(Me.meterCompetiveSolution)
        Me.PanelDockContainer11.Controls.Add(Me.meterCompetitiveSales)
        Me.PanelDockContainer11.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer11.Name = "PanelDockContainer11"
        Me.PanelDockContainer11.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer11.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer11.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer11.Style.GradientAngle = 90
        Me.PanelDockContainer11.TabIndex = 7
        '
        'meterCompetiveSolution
        '
        Me.meterCompetiveSolution.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.meterCompetiveSolution.BackColor = System.Drawing.Color.White
        Me.meterCompetiveSolution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterCompetiveSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterCompetiveSolution.Location = New System.Drawing.Point(412, 8)
        Me.meterCompetiveSolution.MeterType = MinoNix.clsMeter.Meter_Type.Solution
        Me.meterCompetiveSolution.Name = "meterCompetiveSolution"
        Me.meterCompetiveSolution.Size = New System.Drawing.Size(208, 160)
        Me.meterCompetiveSolution.TabIndex = 31
        '
        'meterCompetitiveSales
        '
        Me.meterCompetitiveSales.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.meterCompetitiveSales.BackColor = System.Drawing.Color.White
        Me.meterCompetitiveSales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterCompetitiveSales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterCompetitiveSales.Location = New System.Drawing.Point(199, 8)
        Me.meterCompetitiveSales.MeterType = MinoNix.clsMeter.Meter_Type.Sales
        Me.meterCompetitiveSales.Name = "meterCompetitiveSales"
        Me.meterCompetitiveSales.Size = New System.Drawing.Size(208, 160)
        Me.meterCompetitiveSales.TabIndex = 30
        '
        'PanelDockContainer12
        '
        Me.PanelDockContainer12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer12.Controls.Add(Me.ExpandablePanel2)
        Me.PanelDockContainer12.Controls.Add(Me.ExpandablePanel1)
        Me.PanelDockContainer12.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer12.Name = "PanelDockContainer12"
        Me.PanelDockContainer12.Size = New System.Drawing.Size(818, 172)
        Me.PanelDockContainer12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer12.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer12.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer12.Style.GradientAngle = 90
        Me.PanelDockContainer12.TabIndex = 9
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.Label25)
        Me.ExpandablePanel2.Controls.Add(Me.lblFYMonth)
        Me.ExpandablePanel2.Controls.Add(Me.Label23)
        Me.ExpandablePanel2.Controls.Add(Me.lblFYDay)
        Me.ExpandablePanel2.Controls.Add(Me.Label21)
        Me.ExpandablePanel2.Controls.Add(Me.lblFYQuarter)
        Me.ExpandablePanel2.ExpandButtonVisible = False
        Me.ExpandablePanel2.Location = New System.Drawing.Point(412, 8)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(208, 160)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 41
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Fiscal Year"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(8, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 18)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Quarter"
        '
        'lblFYMonth
        '
        Me.lblFYMonth.AutoSize = True
        Me.lblFYMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblFYMonth.Location = New System.Drawing.Point(56, 48)
        Me.lblFYMonth.Name = "lblFYMonth"
        Me.lblFYMonth.Size = New System.Drawing.Size(31, 13)
        Me.lblFYMonth.TabIndex = 50
        Me.lblFYMonth.Text = "xxxx"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(8, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 18)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Month"
        '
        'lblFYDay
        '
        Me.lblFYDay.AutoSize = True
        Me.lblFYDay.BackColor = System.Drawing.Color.Transparent
        Me.lblFYDay.Location = New System.Drawing.Point(56, 32)
        Me.lblFYDay.Name = "lblFYDay"
        Me.lblFYDay.Size = New System.Drawing.Size(31, 13)
        Me.lblFYDay.TabIndex = 48
        Me.lblFYDay.Text = "xxxx"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(8, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 18)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "Day"
        '
        'lblFYQuarter
        '
        Me.lblFYQuarter.AutoSize = True
        Me.lblFYQuarter.BackColor = System.Drawing.Color.Transparent
        Me.lblFYQuarter.Location = New System.Drawing.Point(56, 64)
        Me.lblFYQuarter.Name = "lblFYQuarter"
        Me.lblFYQuarter.Size = New System.Drawing.Size(31, 13)
        Me.lblFYQuarter.TabIndex = 52
        Me.lblFYQuarter.Text = "xxxx"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.Label20)
        Me.ExpandablePanel1.Controls.Add(Me.lblSalesCycle)
        Me.ExpandablePanel1.Controls.Add(Me.Label4)
        Me.ExpandablePanel1.Controls.Add(Me.Label14)
        Me.ExpandablePanel1.Controls.Add(Me.lblClosedDate)
        Me.ExpandablePanel1.Controls.Add(Me.Label8)
        Me.ExpandablePanel1.Controls.Add(Me.Label12)
        Me.ExpandablePanel1.Controls.Add(Me.Label6)
        Me.ExpandablePanel1.Controls.Add(Me.lblBOD)
        Me.ExpandablePanel1.Controls.Add(Me.lblProbability)
        Me.ExpandablePanel1.Controls.Add(Me.lblWeightedRevenue)
        Me.ExpandablePanel1.Controls.Add(Me.lblLastModified)
        Me.ExpandablePanel1.Controls.Add(Me.Label18)
        Me.ExpandablePanel1.Controls.Add(Me.lblExpectedDate)
        Me.ExpandablePanel1.ExpandButtonVisible = False
        Me.ExpandablePanel1.Location = New System.Drawing.Point(199, 8)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(208, 160)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 40
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Sales Analysis"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Sales Cycle"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesCycle
        '
        Me.lblSalesCycle.AutoSize = True
        Me.lblSalesCycle.BackColor = System.Drawing.Color.Transparent
        Me.lblSalesCycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesCycle.Location = New System.Drawing.Point(80, 128)
        Me.lblSalesCycle.Name = "lblSalesCycle"
        Me.lblSalesCycle.Size = New System.Drawing.Size(25, 13)
        Me.lblSalesCycle.TabIndex = 44
        Me.lblSalesCycle.Text = "xxx"
        Me.lblSalesCycle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Created"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(8, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Win/Loss"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClosedDate
        '
        Me.lblClosedDate.AutoSize = True
        Me.lblClosedDate.BackColor = System.Drawing.Color.Transparent
        Me.lblClosedDate.Location = New System.Drawing.Point(80, 112)
        Me.lblClosedDate.Name = "lblClosedDate"
        Me.lblClosedDate.Size = New System.Drawing.Size(25, 13)
        Me.lblClosedDate.TabIndex = 42
        Me.lblClosedDate.Text = "xxx"
        Me.lblClosedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(8, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Modified"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Weighted"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Expected"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBOD
        '
        Me.lblBOD.AutoSize = True
        Me.lblBOD.BackColor = System.Drawing.Color.Transparent
        Me.lblBOD.Location = New System.Drawing.Point(80, 64)
        Me.lblBOD.Name = "lblBOD"
        Me.lblBOD.Size = New System.Drawing.Size(25, 13)
        Me.lblBOD.TabIndex = 38
        Me.lblBOD.Text = "xxx"
        Me.lblBOD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProbability
        '
        Me.lblProbability.AutoSize = True
        Me.lblProbability.BackColor = System.Drawing.Color.Transparent
        Me.lblProbability.Location = New System.Drawing.Point(80, 48)
        Me.lblProbability.Name = "lblProbability"
        Me.lblProbability.Size = New System.Drawing.Size(25, 13)
        Me.lblProbability.TabIndex = 15
        Me.lblProbability.Text = "xxx"
        '
        'lblWeightedRevenue
        '
        Me.lblWeightedRevenue.AutoSize = True
        Me.lblWeightedRevenue.BackColor = System.Drawing.Color.Transparent
        Me.lblWeightedRevenue.Location = New System.Drawing.Point(80, 32)
        Me.lblWeightedRevenue.Name = "lblWeightedRevenue"
        Me.lblWeightedRevenue.Size = New System.Drawing.Size(31, 13)
        Me.lblWeightedRevenue.TabIndex = 46
        Me.lblWeightedRevenue.Text = "xxxx"
        Me.lblWeightedRevenue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLastModified
        '
        Me.lblLastModified.AutoSize = True
        Me.lblLastModified.BackColor = System.Drawing.Color.Transparent
        Me.lblLastModified.Location = New System.Drawing.Point(80, 80)
        Me.lblLastModified.Name = "lblLastModified"
        Me.lblLastModified.Size = New System.Drawing.Size(25, 13)
        Me.lblLastModified.TabIndex = 40
        Me.lblLastModified.Text = "xxx"
        Me.lblLastModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(8, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Probability"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExpectedDate
        '
        Me.lblExpectedDate.AutoSize = True
        Me.lblExpectedDate.BackColor = System.Drawing.Color.Transparent
        Me.lblExpectedDate.Location = New System.Drawing.Point(80, 96)
        Me.lblExpectedDate.Name = "lblExpectedDate"
        Me.lblExpectedDate.Size = New System.Drawing.Size(25, 13)
        Me.lblExpectedDate.TabIndex = 39
        Me.lblExpectedDate.Text = "xxx"
        Me.lblExpectedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DockContainerItem_Journal
        '
        Me.DockContainerItem_Journal.Control = Me.PanelDockContainer2
        Me.DockContainerItem_Journal.Name = "DockContainerItem_Journal"
        Me.DockContainerItem_Journal.Text = "Journal"
        '
        'DockContainerItem_Journal1
        '
        Me.DockContainerItem_Journal1.Control = Me.PanelDockContainer3
        Me.DockContainerItem_Journal1.Name = "DockContainerItem_Journal1"
        Me.DockContainerItem_Journal1.Text = "Research"
        '
        'DockContainerItem_Journal2
        '
        Me.DockContainerItem_Journal2.Control = Me.PanelDockContainer5
        Me.DockContainerItem_Journal2.Name = "DockContainerItem_Journal2"
        Me.DockContainerItem_Journal2.Text = "Sales Plan"
        '
        'DockContainerItem_Group4
        '
        Me.DockContainerItem_Group4.Control = Me.PanelDockContainer1
        Me.DockContainerItem_Group4.Name = "DockContainerItem_Group4"
        Me.DockContainerItem_Group4.Text = "Features"
        '
        'DockContainerItem8
        '
        Me.DockContainerItem8.Control = Me.PanelDockContainer8
        Me.DockContainerItem8.Name = "DockContainerItem8"
        Me.DockContainerItem8.Text = "Links"
        '
        'DockContainerItem9
        '
        Me.DockContainerItem9.Control = Me.PanelDockContainer9
        Me.DockContainerItem9.Name = "DockContainerItem9"
        Me.DockContainerItem9.Text = "Rating"
        '
        'DockContainerItem10
        '
        Me.DockContainerItem10.Control = Me.PanelDockContainer10
        Me.DockContainerItem10.Name = "DockContainerItem10"
        Me.DockContainerItem10.Text = "Our Analysis"
        '
        'DockContainerItem11
        '
        Me.DockContainerItem11.Control = Me.PanelDockContainer11
        Me.DockContainerItem11.Name = "DockContainerItem11"
        Me.DockContainerItem11.Text = "Comp. Analysis"
        '
        'DockContainerItem_Properties
        '
        Me.DockContainerItem_Properties.Control = Me.PanelDockContainer12
        Me.DockContainerItem_Properties.Name = "DockContainerItem_Properties"
        Me.DockContainerItem_Properties.Text = "Properties"
        '
        'DockContainerItem_Appointments
        '
        Me.DockContainerItem_Appointments.Control = Me.PanelDockContainer13
        Me.DockContainerItem_Appointments.Name = "DockContainerItem_Appointments"
        Me.DockContainerItem_Appointments.Text = "Appointments"
        '
        'DockSite9
        '
        Me.DockSite9.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite9.Controls.Add(Me.Bar_Top)
        Me.DockSite9.Controls.Add(Me.Bar1)
        Me.DockSite9.Controls.Add(Me.Bar2)
        Me.DockSite9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockSite9.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar_Top, 268, 241), New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar2, 239, 241), New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 303, 241)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite9.Location = New System.Drawing.Point(0, 27)
        Me.DockSite9.Name = "DockSite9"
        Me.DockSite9.Size = New System.Drawing.Size(824, 233)
        Me.DockSite9.TabIndex = 9
        Me.DockSite9.TabStop = False
        '
        'Bar_Top
        '
        Me.Bar_Top.AccessibleDescription = "DotNetBar Bar (Bar_Top)"
        Me.Bar_Top.AccessibleName = "DotNetBar Bar"
        Me.Bar_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar_Top.AlwaysDisplayDockTab = True
        Me.Bar_Top.CanCustomize = False
        Me.Bar_Top.CanDockBottom = False
        Me.Bar_Top.CanDockDocument = True
        Me.Bar_Top.CanDockLeft = False
        Me.Bar_Top.CanDockRight = False
        Me.Bar_Top.CanDockTop = False
        Me.Bar_Top.CanHide = True
        Me.Bar_Top.CanUndock = False
        Me.Bar_Top.Controls.Add(Me.PanelDockContainer4)
        Me.Bar_Top.DockTabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.Bar_Top.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Group1})
        Me.Bar_Top.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar_Top.Location = New System.Drawing.Point(0, 0)
        Me.Bar_Top.Name = "Bar_Top"
        Me.Bar_Top.SelectedDockTab = 0
        Me.Bar_Top.Size = New System.Drawing.Size(270, 233)
        Me.Bar_Top.Stretch = True
        Me.Bar_Top.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar_Top.TabIndex = 0
        Me.Bar_Top.TabNavigation = True
        Me.Bar_Top.TabStop = False
        '
        'PanelDockContainer4
        '
        Me.PanelDockContainer4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer4.Controls.Add(Me.MultiField7)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField6)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField5)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField4)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField3)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField2)
        Me.PanelDockContainer4.Controls.Add(Me.MultiField1)
        Me.PanelDockContainer4.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer4.Name = "PanelDockContainer4"
        Me.PanelDockContainer4.Size = New System.Drawing.Size(264, 202)
        Me.PanelDockContainer4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer4.Style.GradientAngle = 90
        Me.PanelDockContainer4.TabIndex = 0
        '
        'MultiField7
        '
        Me.MultiField7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField7.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField7.Location = New System.Drawing.Point(0, 144)
        Me.MultiField7.Label = "PanelEx1"
        Me.MultiField7.Name = "MultiField7"
        Me.MultiField7.Size = New System.Drawing.Size(264, 58)
        Me.MultiField7.SplitterPosition = 0.25
        Me.MultiField7.TabIndex = 6
        Me.MultiField7.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField6
        '
        Me.MultiField6.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField6.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField6.Location = New System.Drawing.Point(0, 120)
        Me.MultiField6.Label = "PanelEx1"
        Me.MultiField6.Name = "MultiField6"
        Me.MultiField6.Size = New System.Drawing.Size(264, 24)
        Me.MultiField6.SplitterPosition = 0.25
        Me.MultiField6.TabIndex = 5
        Me.MultiField6.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField5
        '
        Me.MultiField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField5.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField5.Location = New System.Drawing.Point(0, 96)
        Me.MultiField5.Label = "PanelEx1"
        Me.MultiField5.Name = "MultiField5"
        Me.MultiField5.Size = New System.Drawing.Size(264, 24)
        Me.MultiField5.SplitterPosition = 0.25
        Me.MultiField5.TabIndex = 4
        Me.MultiField5.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField4
        '
        Me.MultiField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField4.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField4.Location = New System.Drawing.Point(0, 72)
        Me.MultiField4.Label = "PanelEx1"
        Me.MultiField4.Name = "MultiField4"
        Me.MultiField4.Size = New System.Drawing.Size(264, 24)
        Me.MultiField4.SplitterPosition = 0.25
        Me.MultiField4.TabIndex = 3
        Me.MultiField4.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField3
        '
        Me.MultiField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField3.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField3.Location = New System.Drawing.Point(0, 48)
        Me.MultiField3.Label = "PanelEx1"
        Me.MultiField3.Name = "MultiField3"
        Me.MultiField3.Size = New System.Drawing.Size(264, 24)
        Me.MultiField3.SplitterPosition = 0.25
        Me.MultiField3.TabIndex = 2
        Me.MultiField3.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField2
        '
        Me.MultiField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField2.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField2.Location = New System.Drawing.Point(0, 24)
        Me.MultiField2.Label = "PanelEx1"
        Me.MultiField2.Name = "MultiField2"
        Me.MultiField2.Size = New System.Drawing.Size(264, 24)
        Me.MultiField2.SplitterPosition = 0.25
        Me.MultiField2.TabIndex = 1
        Me.MultiField2.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField1
        '
        Me.MultiField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField1.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField1.Location = New System.Drawing.Point(0, 0)
        Me.MultiField1.Label = "PanelEx1"
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Size = New System.Drawing.Size(264, 24)
        Me.MultiField1.SplitterPosition = 0.25
        Me.MultiField1.TabIndex = 0
        Me.MultiField1.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'DockContainerItem_Group1
        '
        Me.DockContainerItem_Group1.Control = Me.PanelDockContainer4
        Me.DockContainerItem_Group1.Name = "DockContainerItem_Group1"
        Me.DockContainerItem_Group1.Text = "Information"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AlwaysDisplayDockTab = True
        Me.Bar1.CanDockBottom = False
        Me.Bar1.CanDockDocument = True
        Me.Bar1.CanDockLeft = False
        Me.Bar1.CanDockRight = False
        Me.Bar1.CanDockTop = False
        Me.Bar1.CanHide = True
        Me.Bar1.CanUndock = False
        Me.Bar1.Controls.Add(Me.PanelDockContainer7)
        Me.Bar1.DockTabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Group3})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(517, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.SelectedDockTab = 0
        Me.Bar1.Size = New System.Drawing.Size(307, 233)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 1
        Me.Bar1.TabStop = False
        '
        'PanelDockContainer7
        '
        Me.PanelDockContainer7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer7.Controls.Add(Me.MultiField19)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField18)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField17)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField16)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField15)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField14)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField13)
        Me.PanelDockContainer7.Controls.Add(Me.MultiField12)
        Me.PanelDockContainer7.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer7.Name = "PanelDockContainer7"
        Me.PanelDockContainer7.Size = New System.Drawing.Size(301, 202)
        Me.PanelDockContainer7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer7.Style.GradientAngle = 90
        Me.PanelDockContainer7.TabIndex = 3
        '
        'MultiField19
        '
        Me.MultiField19.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField19.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField19.Location = New System.Drawing.Point(0, 168)
        Me.MultiField19.Label = "PanelEx1"
        Me.MultiField19.Name = "MultiField19"
        Me.MultiField19.Size = New System.Drawing.Size(301, 24)
        Me.MultiField19.SplitterPosition = 0.24916943521594684
        Me.MultiField19.TabIndex = 15
        Me.MultiField19.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField18
        '
        Me.MultiField18.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField18.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField18.Location = New System.Drawing.Point(0, 144)
        Me.MultiField18.Label = "PanelEx1"
        Me.MultiField18.Name = "MultiField18"
        Me.MultiField18.Size = New System.Drawing.Size(301, 24)
        Me.MultiField18.SplitterPosition = 0.24916943521594684
        Me.MultiField18.TabIndex = 14
        Me.MultiField18.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField17
        '
        Me.MultiField17.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField17.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField17.Location = New System.Drawing.Point(0, 120)
        Me.MultiField17.Label = "PanelEx1"
        Me.MultiField17.Name = "MultiField17"
        Me.MultiField17.Size = New System.Drawing.Size(301, 24)
        Me.MultiField17.SplitterPosition = 0.24916943521594684
        Me.MultiField17.TabIndex = 13
        Me.MultiField17.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField16
        '
        Me.MultiField16.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField16.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField16.Location = New System.Drawing.Point(0, 96)
        Me.MultiField16.Label = "PanelEx1"
        Me.MultiField16.Name = "MultiField16"
        Me.MultiField16.Size = New System.Drawing.Size(301, 24)
        Me.MultiField16.SplitterPosition = 0.24916943521594684
        Me.MultiField16.TabIndex = 12
        Me.MultiField16.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField15
        '
        Me.MultiField15.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField15.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField15.Location = New System.Drawing.Point(0, 72)
        Me.MultiField15.Label = "PanelEx1"
        Me.MultiField15.Name = "MultiField15"
        Me.MultiField15.Size = New System.Drawing.Size(301, 24)
        Me.MultiField15.SplitterPosition = 0.24916943521594684
        Me.MultiField15.TabIndex = 11
        Me.MultiField15.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField14
        '
        Me.MultiField14.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField14.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField14.Location = New System.Drawing.Point(0, 48)
        Me.MultiField14.Label = "PanelEx1"
        Me.MultiField14.Name = "MultiField14"
        Me.MultiField14.Size = New System.Drawing.Size(301, 24)
        Me.MultiField14.SplitterPosition = 0.24916943521594684
        Me.MultiField14.TabIndex = 10
        Me.MultiField14.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField13
        '
        Me.MultiField13.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField13.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField13.Location = New System.Drawing.Point(0, 24)
        Me.MultiField13.Label = "PanelEx1"
        Me.MultiField13.Name = "MultiField13"
        Me.MultiField13.Size = New System.Drawing.Size(301, 24)
        Me.MultiField13.SplitterPosition = 0.24916943521594684
        Me.MultiField13.TabIndex = 9
        Me.MultiField13.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField12
        '
        Me.MultiField12.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField12.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField12.Location = New System.Drawing.Point(0, 0)
        Me.MultiField12.Label = "PanelEx1"
        Me.MultiField12.Name = "MultiField12"
        Me.MultiField12.Size = New System.Drawing.Size(301, 24)
        Me.MultiField12.SplitterPosition = 0.24916943521594684
        Me.MultiField12.TabIndex = 8
        Me.MultiField12.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'DockContainerItem_Group3
        '
        Me.DockContainerItem_Group3.Control = Me.PanelDockContainer7
        Me.DockContainerItem_Group3.Name = "DockContainerItem_Group3"
        Me.DockContainerItem_Group3.Text = "Sales Position"
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
        Me.Bar2.AccessibleName = "DotNetBar Bar"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AlwaysDisplayDockTab = True
        Me.Bar2.CanDockBottom = False
        Me.Bar2.CanDockDocument = True
        Me.Bar2.CanDockLeft = False
        Me.Bar2.CanDockRight = False
        Me.Bar2.CanDockTop = False
        Me.Bar2.CanHide = True
        Me.Bar2.CanUndock = False
        Me.Bar2.Controls.Add(Me.PanelDockContainer6)
        Me.Bar2.DockTabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Group2})
        Me.Bar2.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar2.Location = New System.Drawing.Point(273, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.SelectedDockTab = 0
        Me.Bar2.Size = New System.Drawing.Size(241, 233)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 2
        Me.Bar2.TabStop = False
        '
        'PanelDockContainer6
        '
        Me.PanelDockContainer6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer6.Controls.Add(Me.MultiField11)
        Me.PanelDockContainer6.Controls.Add(Me.MultiField10)
        Me.PanelDockContainer6.Controls.Add(Me.MultiField9)
        Me.PanelDockContainer6.Controls.Add(Me.MultiField8)
        Me.PanelDockContainer6.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer6.Name = "PanelDockContainer6"
        Me.PanelDockContainer6.Size = New System.Drawing.Size(235, 202)
        Me.PanelDockContainer6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer6.Style.GradientAngle = 90
        Me.PanelDockContainer6.TabIndex = 2
        '
        'MultiField11
        '
        Me.MultiField11.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField11.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField11.Location = New System.Drawing.Point(0, 72)
        Me.MultiField11.Label = "PanelEx1"
        Me.MultiField11.Name = "MultiField11"
        Me.MultiField11.Size = New System.Drawing.Size(235, 24)
        Me.MultiField11.SplitterPosition = 0.251063829787234
        Me.MultiField11.TabIndex = 11
        Me.MultiField11.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField10
        '
        Me.MultiField10.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField10.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField10.Location = New System.Drawing.Point(0, 48)
        Me.MultiField10.Label = "PanelEx1"
        Me.MultiField10.Name = "MultiField10"
        Me.MultiField10.Size = New System.Drawing.Size(235, 24)
        Me.MultiField10.SplitterPosition = 0.251063829787234
        Me.MultiField10.TabIndex = 10
        Me.MultiField10.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField9
        '
        Me.MultiField9.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField9.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField9.Location = New System.Drawing.Point(0, 24)
        Me.MultiField9.Label = "PanelEx1"
        Me.MultiField9.Name = "MultiField9"
        Me.MultiField9.Size = New System.Drawing.Size(235, 24)
        Me.MultiField9.SplitterPosition = 0.251063829787234
        Me.MultiField9.TabIndex = 9
        Me.MultiField9.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField8
        '
        Me.MultiField8.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField8.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField8.Location = New System.Drawing.Point(0, 0)
        Me.MultiField8.Label = "PanelEx1"
        Me.MultiField8.Name = "MultiField8"
        Me.MultiField8.Size = New System.Drawing.Size(235, 24)
        Me.MultiField8.SplitterPosition = 0.251063829787234
        Me.MultiField8.TabIndex = 8
        Me.MultiField8.Validation = MinoNix.cls_FieldProperty.ValidationMethod.TextType
        '
        'DockContainerItem_Group2
        '
        Me.DockContainerItem_Group2.Control = Me.PanelDockContainer6
        Me.DockContainerItem_Group2.Name = "DockContainerItem_Group2"
        Me.DockContainerItem_Group2.Text = "Products"
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(0, 27)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 233)
        Me.DockSite1.TabIndex = 1
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite2.Location = New System.Drawing.Point(824, 27)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 233)
        Me.DockSite2.TabIndex = 2
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 486)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(824, 0)
        Me.DockSite8.TabIndex = 8
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 27)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 459)
        Me.DockSite5.TabIndex = 5
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(824, 27)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 459)
        Me.DockSite6.TabIndex = 6
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Controls.Add(Me.Bar_Menu)
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(824, 27)
        Me.DockSite7.TabIndex = 7
        Me.DockSite7.TabStop = False
        '
        'Bar_Menu
        '
        Me.Bar_Menu.AccessibleDescription = "DotNetBar Bar (Bar_Menu)"
        Me.Bar_Menu.AccessibleName = "DotNetBar Bar"
        Me.Bar_Menu.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.Bar_Menu.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Bar_Menu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_File, Me.rbtn_Save, Me.ItemContainer_MenuButtons, Me.ItemContainer_Revenue_Due, Me.ItemContainer_Other})
        Me.Bar_Menu.Location = New System.Drawing.Point(0, 0)
        Me.Bar_Menu.MenuBar = True
        Me.Bar_Menu.Name = "Bar_Menu"
        Me.Bar_Menu.Size = New System.Drawing.Size(824, 26)
        Me.Bar_Menu.Stretch = True
        Me.Bar_Menu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar_Menu.TabIndex = 0
        Me.Bar_Menu.TabStop = False
        Me.Bar_Menu.Text = "Bar1"
        '
        'ButtonItem_File
        '
        Me.ButtonItem_File.AutoExpandOnClick = True
        Me.ButtonItem_File.Name = "ButtonItem_File"
        Me.ButtonItem_File.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Save, Me.rbtn_File_Delete, Me.rbtn_File_Close})
        Me.ButtonItem_File.Text = "File"
        '
        'rbtn_File_Save
        '
        Me.rbtn_File_Save.Image = CType(resources.GetObject("rbtn_File_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Save.Name = "rbtn_File_Save"
        Me.rbtn_File_Save.Text = "Save"
        '
        'rbtn_File_Delete
        '
        Me.rbtn_File_Delete.Image = CType(resources.GetObject("rbtn_File_Delete.Image"), System.Drawing.Image)
        Me.rbtn_File_Delete.Name = "rbtn_File_Delete"
        Me.rbtn_File_Delete.Text = "Delete"
        '
        'rbtn_File_Close
        '
        Me.rbtn_File_Close.BeginGroup = True
        Me.rbtn_File_Close.Name = "rbtn_File_Close"
        Me.rbtn_File_Close.Text = "Close"
        '
        'rbtn_Save
        '
        Me.rbtn_Save.Image = CType(resources.GetObject("rbtn_Save.Image"), System.Drawing.Image)
        Me.rbtn_Save.Name = "rbtn_Save"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Save, New DevComponents.DotNetBar.SuperTooltipInfo("Save", "", "Save and close this item", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Save.Text = "Save"
        '
        'ItemContainer_MenuButtons
        '
        Me.ItemContainer_MenuButtons.BeginGroup = True
        Me.ItemContainer_MenuButtons.ItemSpacing = 5
        Me.ItemContainer_MenuButtons.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer_MenuButtons.Name = "ItemContainer_MenuButtons"
        Me.ItemContainer_MenuButtons.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CheckBoxItemWatched, Me.rbtn_Status})
        Me.ItemContainer_MenuButtons.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'CheckBoxItemWatched
        '
        Me.CheckBoxItemWatched.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.CheckBoxItemWatched.Name = "CheckBoxItemWatched"
        Me.SuperTooltip1.SetSuperTooltip(Me.CheckBoxItemWatched, New DevComponents.DotNetBar.SuperTooltipInfo("Watched", "", "A quick way to mark an item or contact for special attention", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.CheckBoxItemWatched.Text = "  Watched"
        '
        'rbtn_Status
        '
        Me.rbtn_Status.AutoExpandOnClick = True
        Me.rbtn_Status.FixedSize = New System.Drawing.Size(150, 24)
        Me.rbtn_Status.Name = "rbtn_Status"
        Me.rbtn_Status.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.rbtn_Status_Unknown, Me.rbtn_Status_Engaged, Me.rbtn_Status_Contract, Me.LabelItem2, Me.rbtn_Status_Won, Me.rbtn_Status_Lost, Me.rbtn_Status_Postponed})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Status, New DevComponents.DotNetBar.SuperTooltipInfo("Status", "", "Press to choose the status of this item from a list of choices  like Unkno" & _
                    "wn, Won or Lost.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Status.Text = "Status: <b>Unknown</b>"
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
        Me.LabelItem1.Text = "Active"
        '
        'rbtn_Status_Unknown
        '
        Me.rbtn_Status_Unknown.Name = "rbtn_Status_Unknown"
        Me.rbtn_Status_Unknown.OptionGroup = "Status"
        Me.rbtn_Status_Unknown.Tag = "Unknown"
        Me.rbtn_Status_Unknown.Text = "<u><b>Unknown/Lead</b></u> - an unqualified lead or contact"
        '
        'rbtn_Status_Engaged
        '
        Me.rbtn_Status_Engaged.Checked = True
        Me.rbtn_Status_Engaged.Name = "rbtn_Status_Engaged"
        Me.rbtn_Status_Engaged.OptionGroup = "Status"
        Me.rbtn_Status_Engaged.Tag = "Engaged"
        Me.rbtn_Status_Engaged.Text = "<u><b>Engaged</b></u> - you are selling to this opportunity or contact"
        '
        'rbtn_Status_Contract
        '
        Me.rbtn_Status_Contract.Name = "rbtn_Status_Contract"
        Me.rbtn_Status_Contract.OptionGroup = "Status"
        Me.rbtn_Status_Contract.Tag = "Contract"
        Me.rbtn_Status_Contract.Text = "<u><b>Contract</b></u> - order expected, forecasted, or agreement pending"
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
        Me.LabelItem2.Text = "Closed"
        '
        'rbtn_Status_Won
        '
        Me.rbtn_Status_Won.BeginGroup = True
        Me.rbtn_Status_Won.Name = "rbtn_Status_Won"
        Me.rbtn_Status_Won.OptionGroup = "Status"
        Me.rbtn_Status_Won.Tag = "Won"
        Me.rbtn_Status_Won.Text = "<u><b>Won</b></u> - ordered or contract signed"
        '
        'rbtn_Status_Lost
        '
        Me.rbtn_Status_Lost.Name = "rbtn_Status_Lost"
        Me.rbtn_Status_Lost.OptionGroup = "Status"
        Me.rbtn_Status_Lost.Tag = "Lost"
        Me.rbtn_Status_Lost.Text = "<u><b>Lost</b></u> - competitive offering selected"
        '
        'rbtn_Status_Postponed
        '
        Me.rbtn_Status_Postponed.BeginGroup = True
        Me.rbtn_Status_Postponed.Name = "rbtn_Status_Postponed"
        Me.rbtn_Status_Postponed.OptionGroup = "Status"
        Me.rbtn_Status_Postponed.Tag = "Postponed"
        Me.rbtn_Status_Postponed.Text = "<u><b>Postponed</b></u> - no transaction occured"
        '
        'ItemContainer_Revenue_Due
        '
        Me.ItemContainer_Revenue_Due.BeginGroup = True
        Me.ItemContainer_Revenue_Due.ItemSpacing = 5
        Me.ItemContainer_Revenue_Due.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer_Revenue_Due.Name = "ItemContainer_Revenue_Due"
        Me.ItemContainer_Revenue_Due.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_Due_Days, Me.LabelItem_ItemRevenue})
        Me.ItemContainer_Revenue_Due.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'LabelItem_Due_Days
        '
        Me.LabelItem_Due_Days.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem_Due_Days.Name = "LabelItem_Due_Days"
        Me.LabelItem_Due_Days.PaddingLeft = 5
        Me.LabelItem_Due_Days.PaddingRight = 5
        Me.LabelItem_Due_Days.Text = "LabelItem4"
        '
        'LabelItem_ItemRevenue
        '
        Me.LabelItem_ItemRevenue.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem_ItemRevenue.Name = "LabelItem_ItemRevenue"
        Me.LabelItem_ItemRevenue.PaddingLeft = 5
        Me.LabelItem_ItemRevenue.PaddingRight = 5
        Me.LabelItem_ItemRevenue.Text = "LabelItem3"
        '
        'ItemContainer_Other
        '
        Me.ItemContainer_Other.BeginGroup = True
        Me.ItemContainer_Other.ItemSpacing = 5
        Me.ItemContainer_Other.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer_Other.Name = "ItemContainer_Other"
        Me.ItemContainer_Other.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rtbn_Reset_Layout, Me.ButtonItem2})
        Me.ItemContainer_Other.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rtbn_Reset_Layout
        '
        Me.rtbn_Reset_Layout.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rtbn_Reset_Layout.Image = CType(resources.GetObject("rtbn_Reset_Layout.Image"), System.Drawing.Image)
        Me.rtbn_Reset_Layout.Name = "rtbn_Reset_Layout"
        Me.rtbn_Reset_Layout.Text = "Reset Layout"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "ButtonItem2"
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite3.Location = New System.Drawing.Point(0, 27)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(824, 0)
        Me.DockSite3.TabIndex = 3
        Me.DockSite3.TabStop = False
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "ButtonItem11"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, True, False, New System.Drawing.Size(0, 0))
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        '
        'form_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(824, 486)
        Me.Controls.Add(Me.DockSite9)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "form_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit"
        Me.DockSite4.ResumeLayout(False)
        CType(Me.Bar_Bottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar_Bottom.ResumeLayout(False)
        Me.PanelDockContainer13.ResumeLayout(False)
        Me.PanelDockContainer2.ResumeLayout(False)
        Me.PanelDockContainer3.ResumeLayout(False)
        Me.PanelDockContainer5.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        Me.PanelDockContainer8.ResumeLayout(False)
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDockContainer9.ResumeLayout(False)
        Me.PanelDockContainer10.ResumeLayout(False)
        Me.PanelDockContainer11.ResumeLayout(False)
        Me.PanelDockContainer12.ResumeLayout(False)
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.DockSite9.ResumeLayout(False)
        CType(Me.Bar_Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar_Top.ResumeLayout(False)
        Me.PanelDockContainer4.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer7.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar2.ResumeLayout(False)
        Me.PanelDockContainer6.ResumeLayout(False)
        Me.DockSite7.ResumeLayout(False)
        CType(Me.Bar_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
