#Region "Imports"
Imports DevComponents.DotNetBar
Imports System.ComponentModel
#End Region

Namespace MinoNix
Partial Class form_Sales
      Inherits DevComponents.DotNetBar.Office2007RibbonForm

     <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

          Me.components = New System.ComponentModel.Container
          Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Sales))
          Me.RibbonControl_Main = New DevComponents.DotNetBar.RibbonControl
          Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonBar_Calling_Campaign = New DevComponents.DotNetBar.RibbonBar
          Me.rbtn_Calling_CampaignEditor = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonBar_Mailing_Records = New DevComponents.DotNetBar.RibbonBar
          Me.ItemContainer_Mailing_DataRecords = New DevComponents.DotNetBar.ItemContainer
          Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
          Me.txt_Calls_Records_RecordNumber = New DevComponents.DotNetBar.TextBoxItem
          Me.lbl_Calling_DataRecords_Count = New DevComponents.DotNetBar.LabelItem
          Me.ItemContainer_Mailing_DataRecords1 = New DevComponents.DotNetBar.ItemContainer
          Me.rbtn_Calls_DataRecords_First = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Calls_DataRecords_Back = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Calls_DataRecords_Next = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Calls_DataRecords_Last = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonBar_Deals_Appt_Tasks = New DevComponents.DotNetBar.RibbonBar
          Me.rbtn_Deals_Appointment_Item_New = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Deals_Task_New = New DevComponents.DotNetBar.ButtonItem
          Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
          Me.rbtn_Deals_Task_Call = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Deals_Task_Email = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Deals_Task_Document = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonBar_Appointments_Items = New DevComponents.DotNetBar.RibbonBar
          Me.rbtn_Deals_Email = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Deals_Letter = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Deals_Calls = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonPanel_Dashboard = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonBar_Home_Options = New DevComponents.DotNetBar.RibbonBar
          Me.rbtn_Home_Options = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonPanel_Community = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
          Me.RibbonTabItem_Home = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Contacts = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Deals = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Calendar = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Community = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Calling = New DevComponents.DotNetBar.RibbonTabItem
          Me.RibbonTabItem_Prospecting = New DevComponents.DotNetBar.RibbonTabItem
          Me.txt_KeywordSearch = New DevComponents.DotNetBar.TextBoxItem
          Me.rbtn_Help = New DevComponents.DotNetBar.ButtonItem
          Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
          Me.rbtn_Help_QuickStart = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Help_IndexNoKeyword = New DevComponents.DotNetBar.ButtonItem
          Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
          Me.rbtn_Help_Screencast = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Help_UsersGuide = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Style = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Style_Office2007Blue = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Style_Office2007Black = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Style_Office2007Silver = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Style_OfficeVistaGlass = New DevComponents.DotNetBar.ButtonItem
          Me.buttonStyleCustom = New DevComponents.DotNetBar.ColorPickerDropDown
          Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton
          Me.ItemContainer_Start = New DevComponents.DotNetBar.ItemContainer
          Me.ItemContainer_Start_Interior = New DevComponents.DotNetBar.ItemContainer
          Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
          Me.rbtn_Start_New = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Start_Open1 = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Start_Save = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Start_Close = New DevComponents.DotNetBar.ButtonItem
          Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
          Me.rbtn_Start_Options = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Start_Exit = New DevComponents.DotNetBar.ButtonItem
          Me.rbtn_Start_Open = New DevComponents.DotNetBar.ButtonItem
          Me.RibbonTabItemGroup1 = New DevComponents.DotNetBar.RibbonTabItemGroup
          Me.TabControl1 = New DevComponents.DotNetBar.TabControl
          Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
          Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
          Me.ExpandablePanel_Forecast = New DevComponents.DotNetBar.ExpandablePanel
          Me.Control_Forecast1 = New control_Forecast
          Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter
          Me.ExpandablePanel_Deals = New DevComponents.DotNetBar.ExpandablePanel
          Me.Control_Category_Radar1 = New control_Deal_Radar
          Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
          Me.ExpandablePanel_Tasks = New DevComponents.DotNetBar.ExpandablePanel
          Me.Control_Task_Display1 = New control_Task_Display
          Me.ExpandablePanel_AppointmentList = New DevComponents.DotNetBar.ExpandablePanel
          Me.Control_Appointment_List_Dashboard = New control_Appointment_List
          Me.TabItem_Home = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
          Me.Control_Calling1 = New control_Calling
          Me.TabItem_Calling = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
          Me.Control_Contact_Display1 = New control_Contact_Display
          Me.TabItem_Contacts = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
          Me.pipeline_Deals = New control_Pipeline_Display
          Me.TabItem_Deals = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
          Me.Control_Browser1 = New control_Browser
          Me.TabItem_Community = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
          Me.Control_Calendar1 = New control_Calendar
          Me.TabItem_Calendar = New DevComponents.DotNetBar.TabItem(Me.components)
          Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
          Me.ExpandablePanel_deleteme = New DevComponents.DotNetBar.ExpandablePanel
          Me.RibbonControl_Main.SuspendLayout()
          Me.RibbonPanel4.SuspendLayout()
          Me.RibbonPanel1.SuspendLayout()
          Me.RibbonPanel_Dashboard.SuspendLayout()
          CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.TabControl1.SuspendLayout()
          Me.TabControlPanel1.SuspendLayout()
          Me.SplitContainer1.Panel1.SuspendLayout()
          Me.SplitContainer1.Panel2.SuspendLayout()
          Me.SplitContainer1.SuspendLayout()
          Me.ExpandablePanel_Forecast.SuspendLayout()
          Me.ExpandablePanel_Deals.SuspendLayout()
          Me.ExpandablePanel_Tasks.SuspendLayout()
          Me.ExpandablePanel_AppointmentList.SuspendLayout()
          Me.TabControlPanel6.SuspendLayout()
          Me.TabControlPanel3.SuspendLayout()
          Me.TabControlPanel5.SuspendLayout()
          Me.TabControlPanel2.SuspendLayout()
          Me.TabControlPanel4.SuspendLayout()
          Me.SuspendLayout()
          '
          'RibbonControl_Main
          '
          Me.RibbonControl_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
          Me.RibbonControl_Main.CaptionVisible = True
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel4)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel1)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel3)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel_Dashboard)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel_Community)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel5)
          Me.RibbonControl_Main.Controls.Add(Me.RibbonPanel2)
          Me.RibbonControl_Main.Dock = System.Windows.Forms.DockStyle.Top
          Me.RibbonControl_Main.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem_Home, Me.RibbonTabItem_Contacts, Me.RibbonTabItem_Deals, Me.RibbonTabItem_Calendar, Me.RibbonTabItem_Community, Me.RibbonTabItem_Calling, Me.RibbonTabItem_Prospecting, Me.txt_KeywordSearch, Me.rbtn_Help, Me.rbtn_Style})
          Me.RibbonControl_Main.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
          Me.RibbonControl_Main.Location = New System.Drawing.Point(4, 1)
          Me.RibbonControl_Main.MdiSystemItemVisible = False
          Me.RibbonControl_Main.Name = "RibbonControl_Main"
          Me.RibbonControl_Main.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
          Me.RibbonControl_Main.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
          Me.RibbonControl_Main.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.rbtn_Start_Open})
          Me.RibbonControl_Main.Size = New System.Drawing.Size(893, 144)
          Me.RibbonControl_Main.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonControl_Main.TabGroupHeight = 14
          Me.RibbonControl_Main.TabGroups.AddRange(New DevComponents.DotNetBar.RibbonTabItemGroup() {Me.RibbonTabItemGroup1})
          Me.RibbonControl_Main.TabGroupsVisible = True
          Me.RibbonControl_Main.TabIndex = 1
          Me.RibbonControl_Main.Text = "Contacts"
          '
          'RibbonPanel4
          '
          Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel4.Controls.Add(Me.RibbonBar_Calling_Campaign)
          Me.RibbonPanel4.Controls.Add(Me.RibbonBar_Mailing_Records)
          Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel4.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel4.Name = "RibbonPanel4"
          Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel4.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel4.TabIndex = 8
          '
          'RibbonBar_Calling_Campaign
          '
          Me.RibbonBar_Calling_Campaign.AutoOverflowEnabled = True
          Me.RibbonBar_Calling_Campaign.Dock = System.Windows.Forms.DockStyle.Left
          Me.RibbonBar_Calling_Campaign.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Calling_CampaignEditor})
          Me.RibbonBar_Calling_Campaign.LicenseKey = "00000000-0000-0000-0000-000000000000"
          Me.RibbonBar_Calling_Campaign.Location = New System.Drawing.Point(126, 0)
          Me.RibbonBar_Calling_Campaign.Name = "RibbonBar_Calling_Campaign"
          Me.RibbonBar_Calling_Campaign.Size = New System.Drawing.Size(64, 83)
          Me.RibbonBar_Calling_Campaign.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonBar_Calling_Campaign.TabIndex = 4
          Me.RibbonBar_Calling_Campaign.Text = "Campaign"
          '
          'rbtn_Calling_CampaignEditor
          '
          Me.rbtn_Calling_CampaignEditor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Calling_CampaignEditor.Image = CType(resources.GetObject("rbtn_Calling_CampaignEditor.Image"), System.Drawing.Image)
          Me.rbtn_Calling_CampaignEditor.ImagePaddingHorizontal = 8
          Me.rbtn_Calling_CampaignEditor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Calling_CampaignEditor.Name = "rbtn_Calling_CampaignEditor"
          Me.rbtn_Calling_CampaignEditor.SubItemsExpandWidth = 14
          Me.rbtn_Calling_CampaignEditor.Text = "Editor..."
          '
          'RibbonBar_Mailing_Records
          '
          Me.RibbonBar_Mailing_Records.AutoOverflowEnabled = True
          Me.RibbonBar_Mailing_Records.Dock = System.Windows.Forms.DockStyle.Left
          Me.RibbonBar_Mailing_Records.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Mailing_DataRecords})
          Me.RibbonBar_Mailing_Records.LicenseKey = "00000000-0000-0000-0000-000000000000"
          Me.RibbonBar_Mailing_Records.Location = New System.Drawing.Point(3, 0)
          Me.RibbonBar_Mailing_Records.Name = "RibbonBar_Mailing_Records"
          Me.RibbonBar_Mailing_Records.Size = New System.Drawing.Size(123, 83)
          Me.RibbonBar_Mailing_Records.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonBar_Mailing_Records.TabIndex = 3
          Me.RibbonBar_Mailing_Records.Text = "Records"
          Me.RibbonBar_Mailing_Records.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
          '
          'ItemContainer_Mailing_DataRecords
          '
          Me.ItemContainer_Mailing_DataRecords.ItemSpacing = 5
          Me.ItemContainer_Mailing_DataRecords.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
          Me.ItemContainer_Mailing_DataRecords.Name = "ItemContainer_Mailing_DataRecords"
          Me.ItemContainer_Mailing_DataRecords.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer10, Me.ItemContainer_Mailing_DataRecords1})
          Me.ItemContainer_Mailing_DataRecords.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
          '
          'ItemContainer10
          '
          Me.ItemContainer10.Name = "ItemContainer10"
          Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_Calls_Records_RecordNumber, Me.lbl_Calling_DataRecords_Count})
          '
          'txt_Calls_Records_RecordNumber
          '
          Me.txt_Calls_Records_RecordNumber.Caption = "TextBoxItem1"
          Me.txt_Calls_Records_RecordNumber.Name = "txt_Calls_Records_RecordNumber"
          Me.txt_Calls_Records_RecordNumber.TextBoxWidth = 45
          Me.txt_Calls_Records_RecordNumber.WatermarkColor = System.Drawing.SystemColors.GrayText
          '
          'lbl_Calling_DataRecords_Count
          '
          Me.lbl_Calling_DataRecords_Count.Name = "lbl_Calling_DataRecords_Count"
          Me.lbl_Calling_DataRecords_Count.Text = "No records"
          Me.lbl_Calling_DataRecords_Count.TextAlignment = System.Drawing.StringAlignment.Center
          '
          'ItemContainer_Mailing_DataRecords1
          '
          Me.ItemContainer_Mailing_DataRecords1.BeginGroup = True
          Me.ItemContainer_Mailing_DataRecords1.ItemSpacing = 5
          Me.ItemContainer_Mailing_DataRecords1.Name = "ItemContainer_Mailing_DataRecords1"
          Me.ItemContainer_Mailing_DataRecords1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Calls_DataRecords_First, Me.rbtn_Calls_DataRecords_Back, Me.rbtn_Calls_DataRecords_Next, Me.rbtn_Calls_DataRecords_Last})
          '
          'rbtn_Calls_DataRecords_First
          '
          Me.rbtn_Calls_DataRecords_First.Image = My.Resources.Resources._16RecordFirst
          Me.rbtn_Calls_DataRecords_First.ImagePaddingHorizontal = 8
          Me.rbtn_Calls_DataRecords_First.Name = "rbtn_Calls_DataRecords_First"
          Me.rbtn_Calls_DataRecords_First.Text = "ButtonItem1"
          '
          'rbtn_Calls_DataRecords_Back
          '
          Me.rbtn_Calls_DataRecords_Back.Image = My.Resources.Resources._16RecordBack
          Me.rbtn_Calls_DataRecords_Back.ImagePaddingHorizontal = 8
          Me.rbtn_Calls_DataRecords_Back.Name = "rbtn_Calls_DataRecords_Back"
          Me.rbtn_Calls_DataRecords_Back.Text = "ButtonItem2"
          '
          'rbtn_Calls_DataRecords_Next
          '
          Me.rbtn_Calls_DataRecords_Next.Image = My.Resources.Resources._16RecordNext
          Me.rbtn_Calls_DataRecords_Next.ImagePaddingHorizontal = 8
          Me.rbtn_Calls_DataRecords_Next.Name = "rbtn_Calls_DataRecords_Next"
          Me.rbtn_Calls_DataRecords_Next.Text = "ButtonItem6"
          '
          'rbtn_Calls_DataRecords_Last
          '
          Me.rbtn_Calls_DataRecords_Last.Image = My.Resources.Resources._16RecordLast
          Me.rbtn_Calls_DataRecords_Last.ImagePaddingHorizontal = 8
          Me.rbtn_Calls_DataRecords_Last.Name = "rbtn_Calls_DataRecords_Last"
          Me.rbtn_Calls_DataRecords_Last.Text = "ButtonItem7"
          '
          'RibbonPanel1
          '
          Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel1.Controls.Add(Me.RibbonBar_Deals_Appt_Tasks)
          Me.RibbonPanel1.Controls.Add(Me.RibbonBar_Appointments_Items)
          Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel1.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel1.Name = "RibbonPanel1"
          Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel1.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel1.TabIndex = 5
          Me.RibbonPanel1.Visible = False
          '
          'RibbonBar_Deals_Appt_Tasks
          '
          Me.RibbonBar_Deals_Appt_Tasks.AutoOverflowEnabled = True
          Me.RibbonBar_Deals_Appt_Tasks.Dock = System.Windows.Forms.DockStyle.Left
          Me.RibbonBar_Deals_Appt_Tasks.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Appointment_Item_New, Me.rbtn_Deals_Task_New, Me.ItemContainer2})
          Me.RibbonBar_Deals_Appt_Tasks.LicenseKey = "00000000-0000-0000-0000-000000000000"
          Me.RibbonBar_Deals_Appt_Tasks.Location = New System.Drawing.Point(162, 0)
          Me.RibbonBar_Deals_Appt_Tasks.Name = "RibbonBar_Deals_Appt_Tasks"
          Me.RibbonBar_Deals_Appt_Tasks.Size = New System.Drawing.Size(241, 83)
          Me.RibbonBar_Deals_Appt_Tasks.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonBar_Deals_Appt_Tasks.TabIndex = 5
          Me.RibbonBar_Deals_Appt_Tasks.Text = "Create Appointments && Tasks"
          '
          'rbtn_Deals_Appointment_Item_New
          '
          Me.rbtn_Deals_Appointment_Item_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Appointment_Item_New.Image = CType(resources.GetObject("rbtn_Deals_Appointment_Item_New.Image"), System.Drawing.Image)
          Me.rbtn_Deals_Appointment_Item_New.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Appointment_Item_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Deals_Appointment_Item_New.Name = "rbtn_Deals_Appointment_Item_New"
          Me.rbtn_Deals_Appointment_Item_New.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Appointment..."
          '
          'rbtn_Deals_Task_New
          '
          Me.rbtn_Deals_Task_New.BeginGroup = True
          Me.rbtn_Deals_Task_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Task_New.Image = CType(resources.GetObject("rbtn_Deals_Task_New.Image"), System.Drawing.Image)
          Me.rbtn_Deals_Task_New.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Task_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Deals_Task_New.Name = "rbtn_Deals_Task_New"
          Me.rbtn_Deals_Task_New.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Task...  "
          '
          'ItemContainer2
          '
          Me.ItemContainer2.ItemSpacing = 0
          Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
          Me.ItemContainer2.Name = "ItemContainer2"
          Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Task_Call, Me.rbtn_Deals_Task_Email, Me.rbtn_Deals_Task_Document})
          Me.ItemContainer2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
          '
          'rbtn_Deals_Task_Call
          '
          Me.rbtn_Deals_Task_Call.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Task_Call.Image = My.Resources.Resources._16TaskNew
          Me.rbtn_Deals_Task_Call.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Task_Call.ImagePaddingVertical = 3
          Me.rbtn_Deals_Task_Call.Name = "rbtn_Deals_Task_Call"
          Me.rbtn_Deals_Task_Call.Tag = "Call"
          Me.rbtn_Deals_Task_Call.Text = "Call..."
          '
          'rbtn_Deals_Task_Email
          '
          Me.rbtn_Deals_Task_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Task_Email.Image = My.Resources.Resources._16TaskNew
          Me.rbtn_Deals_Task_Email.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Task_Email.ImagePaddingVertical = 3
          Me.rbtn_Deals_Task_Email.Name = "rbtn_Deals_Task_Email"
          Me.rbtn_Deals_Task_Email.Tag = "Email"
          Me.rbtn_Deals_Task_Email.Text = "Email..."
          '
          'rbtn_Deals_Task_Document
          '
          Me.rbtn_Deals_Task_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Task_Document.Image = My.Resources.Resources._16TaskNew
          Me.rbtn_Deals_Task_Document.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Task_Document.ImagePaddingVertical = 3
          Me.rbtn_Deals_Task_Document.Name = "rbtn_Deals_Task_Document"
          Me.rbtn_Deals_Task_Document.Tag = "Document"
          Me.rbtn_Deals_Task_Document.Text = "Document..."
          '
          'RibbonBar_Appointments_Items
          '
          Me.RibbonBar_Appointments_Items.AutoOverflowEnabled = True
          Me.RibbonBar_Appointments_Items.Dock = System.Windows.Forms.DockStyle.Left
          Me.RibbonBar_Appointments_Items.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
          Me.RibbonBar_Appointments_Items.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Email, Me.rbtn_Deals_Letter, Me.rbtn_Deals_Calls})
          Me.RibbonBar_Appointments_Items.LicenseKey = "00000000-0000-0000-0000-000000000000"
          Me.RibbonBar_Appointments_Items.Location = New System.Drawing.Point(3, 0)
          Me.RibbonBar_Appointments_Items.MinimumSize = New System.Drawing.Size(90, 0)
          Me.RibbonBar_Appointments_Items.Name = "RibbonBar_Appointments_Items"
          Me.RibbonBar_Appointments_Items.Size = New System.Drawing.Size(159, 83)
          Me.RibbonBar_Appointments_Items.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonBar_Appointments_Items.TabIndex = 4
          Me.RibbonBar_Appointments_Items.Text = "Action"
          Me.RibbonBar_Appointments_Items.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
          '
          'rbtn_Deals_Email
          '
          Me.rbtn_Deals_Email.BeginGroup = True
          Me.rbtn_Deals_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Email.Image = CType(resources.GetObject("rbtn_Deals_Email.Image"), System.Drawing.Image)
          Me.rbtn_Deals_Email.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Email.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Deals_Email.Name = "rbtn_Deals_Email"
          Me.rbtn_Deals_Email.Text = "Email"
          '
          'rbtn_Deals_Letter
          '
          Me.rbtn_Deals_Letter.BeginGroup = True
          Me.rbtn_Deals_Letter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Letter.Image = CType(resources.GetObject("rbtn_Deals_Letter.Image"), System.Drawing.Image)
          Me.rbtn_Deals_Letter.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Letter.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Deals_Letter.Name = "rbtn_Deals_Letter"
          Me.rbtn_Deals_Letter.Text = "Document"
          '
          'rbtn_Deals_Calls
          '
          Me.rbtn_Deals_Calls.BeginGroup = True
          Me.rbtn_Deals_Calls.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Deals_Calls.Image = CType(resources.GetObject("rbtn_Deals_Calls.Image"), System.Drawing.Image)
          Me.rbtn_Deals_Calls.ImagePaddingHorizontal = 8
          Me.rbtn_Deals_Calls.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Deals_Calls.Name = "rbtn_Deals_Calls"
          Me.rbtn_Deals_Calls.Text = "Calls"
          '
          'RibbonPanel3
          '
          Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel3.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel3.Name = "RibbonPanel3"
          Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel3.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel3.TabIndex = 7
          Me.RibbonPanel3.Visible = False
          '
          'RibbonPanel_Dashboard
          '
          Me.RibbonPanel_Dashboard.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel_Dashboard.Controls.Add(Me.RibbonBar_Home_Options)
          Me.RibbonPanel_Dashboard.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel_Dashboard.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel_Dashboard.Name = "RibbonPanel_Dashboard"
          Me.RibbonPanel_Dashboard.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel_Dashboard.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel_Dashboard.TabIndex = 1
          Me.RibbonPanel_Dashboard.Visible = False
          '
          'RibbonBar_Home_Options
          '
          Me.RibbonBar_Home_Options.AutoOverflowEnabled = True
          Me.RibbonBar_Home_Options.Dock = System.Windows.Forms.DockStyle.Left
          Me.RibbonBar_Home_Options.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Options})
          Me.RibbonBar_Home_Options.LicenseKey = "00000000-0000-0000-0000-000000000000"
          Me.RibbonBar_Home_Options.Location = New System.Drawing.Point(3, 0)
          Me.RibbonBar_Home_Options.Name = "RibbonBar_Home_Options"
          Me.RibbonBar_Home_Options.Size = New System.Drawing.Size(59, 83)
          Me.RibbonBar_Home_Options.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonBar_Home_Options.TabIndex = 0
          Me.RibbonBar_Home_Options.Text = "Options"
          Me.RibbonBar_Home_Options.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
          '
          'rbtn_Home_Options
          '
          Me.rbtn_Home_Options.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Home_Options.Image = CType(resources.GetObject("rbtn_Home_Options.Image"), System.Drawing.Image)
          Me.rbtn_Home_Options.ImagePaddingHorizontal = 8
          Me.rbtn_Home_Options.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
          Me.rbtn_Home_Options.Name = "rbtn_Home_Options"
          Me.rbtn_Home_Options.Text = "Options"
          '
          'RibbonPanel_Community
          '
          Me.RibbonPanel_Community.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel_Community.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel_Community.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel_Community.Name = "RibbonPanel_Community"
          Me.RibbonPanel_Community.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel_Community.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel_Community.TabIndex = 4
          Me.RibbonPanel_Community.Visible = False
          '
          'RibbonPanel5
          '
          Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel5.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel5.Name = "RibbonPanel5"
          Me.RibbonPanel5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel5.Size = New System.Drawing.Size(893, 86)
          Me.RibbonPanel5.TabIndex = 9
          Me.RibbonPanel5.Visible = False
          '
          'RibbonPanel2
          '
          Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
          Me.RibbonPanel2.Location = New System.Drawing.Point(0, 56)
          Me.RibbonPanel2.Name = "RibbonPanel2"
          Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
          Me.RibbonPanel2.Size = New System.Drawing.Size(830, 86)
          Me.RibbonPanel2.TabIndex = 6
          Me.RibbonPanel2.Visible = False
          '
          'RibbonTabItem_Home
          '
          Me.RibbonTabItem_Home.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Home.Name = "RibbonTabItem_Home"
          Me.RibbonTabItem_Home.Panel = Me.RibbonPanel_Dashboard
          Me.RibbonTabItem_Home.Text = "Home"
          '
          'RibbonTabItem_Contacts
          '
          Me.RibbonTabItem_Contacts.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Contacts.Name = "RibbonTabItem_Contacts"
          Me.RibbonTabItem_Contacts.Panel = Me.RibbonPanel3
          Me.RibbonTabItem_Contacts.Text = "Contacts"
          '
          'RibbonTabItem_Deals
          '
          Me.RibbonTabItem_Deals.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Deals.Name = "RibbonTabItem_Deals"
          Me.RibbonTabItem_Deals.Panel = Me.RibbonPanel1
          Me.RibbonTabItem_Deals.Text = "Deals"
          '
          'RibbonTabItem_Calendar
          '
          Me.RibbonTabItem_Calendar.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Calendar.Name = "RibbonTabItem_Calendar"
          Me.RibbonTabItem_Calendar.Panel = Me.RibbonPanel2
          Me.RibbonTabItem_Calendar.Text = "Calendar"
          '
          'RibbonTabItem_Community
          '
          Me.RibbonTabItem_Community.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Community.Name = "RibbonTabItem_Community"
          Me.RibbonTabItem_Community.Panel = Me.RibbonPanel_Community
          Me.RibbonTabItem_Community.Text = "Community"
          '
          'RibbonTabItem_Calling
          '
          Me.RibbonTabItem_Calling.Checked = True
          Me.RibbonTabItem_Calling.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Calling.Name = "RibbonTabItem_Calling"
          Me.RibbonTabItem_Calling.Panel = Me.RibbonPanel4
          Me.RibbonTabItem_Calling.Text = "Calling"
          '
          'RibbonTabItem_Prospecting
          '
          Me.RibbonTabItem_Prospecting.ImagePaddingHorizontal = 8
          Me.RibbonTabItem_Prospecting.Name = "RibbonTabItem_Prospecting"
          Me.RibbonTabItem_Prospecting.Panel = Me.RibbonPanel5
          Me.RibbonTabItem_Prospecting.Text = "Prospecting"
          '
          'txt_KeywordSearch
          '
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
          Me.rbtn_Help.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.rbtn_Help_QuickStart, Me.rbtn_Help_IndexNoKeyword, Me.LabelItem2, Me.rbtn_Help_Screencast, Me.rbtn_Help_UsersGuide})
          Me.rbtn_Help.Text = "ButtonItem7"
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
          'rbtn_Style
          '
          Me.rbtn_Style.BeginGroup = True
          Me.rbtn_Style.ImagePaddingHorizontal = 8
          Me.rbtn_Style.Name = "rbtn_Style"
          Me.rbtn_Style.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Style_Office2007Blue, Me.rbtn_Style_Office2007Black, Me.rbtn_Style_Office2007Silver, Me.rbtn_Style_OfficeVistaGlass, Me.buttonStyleCustom})
          Me.rbtn_Style.Text = "Style"
          '
          'rbtn_Style_Office2007Blue
          '
          Me.rbtn_Style_Office2007Blue.Checked = True
          Me.rbtn_Style_Office2007Blue.ImagePaddingHorizontal = 8
          Me.rbtn_Style_Office2007Blue.Name = "rbtn_Style_Office2007Blue"
          Me.rbtn_Style_Office2007Blue.OptionGroup = "style"
          Me.rbtn_Style_Office2007Blue.Text = "Office 2007 <font color=""Blue""><b>Blue</b></font>"
          '
          'rbtn_Style_Office2007Black
          '
          Me.rbtn_Style_Office2007Black.ImagePaddingHorizontal = 8
          Me.rbtn_Style_Office2007Black.Name = "rbtn_Style_Office2007Black"
          Me.rbtn_Style_Office2007Black.OptionGroup = "style"
          Me.rbtn_Style_Office2007Black.Text = "Office 2007 <font color=""Black""><b>Black</b></font>"
          '
          'rbtn_Style_Office2007Silver
          '
          Me.rbtn_Style_Office2007Silver.ImagePaddingHorizontal = 8
          Me.rbtn_Style_Office2007Silver.Name = "rbtn_Style_Office2007Silver"
          Me.rbtn_Style_Office2007Silver.OptionGroup = "style"
          Me.rbtn_Style_Office2007Silver.Text = "Office 2007 <font color=""Silver""><b>Silver</b></font>"
          '
          'rbtn_Style_OfficeVistaGlass
          '
          Me.rbtn_Style_OfficeVistaGlass.ImagePaddingHorizontal = 8
          Me.rbtn_Style_OfficeVistaGlass.Name = "rbtn_Style_OfficeVistaGlass"
          Me.rbtn_Style_OfficeVistaGlass.Text = "Vista Glass"
          '
          'buttonStyleCustom
          '
          Me.buttonStyleCustom.ImagePaddingHorizontal = 8
          Me.buttonStyleCustom.Name = "buttonStyleCustom"
          Me.buttonStyleCustom.Text = "Custom"
          '
          'Office2007StartButton1
          '
          Me.Office2007StartButton1.AutoExpandOnClick = True
          Me.Office2007StartButton1.CanCustomize = False
          Me.Office2007StartButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
          Me.Office2007StartButton1.Image = My.Resources.Resources.Icon191
          Me.Office2007StartButton1.ImagePaddingHorizontal = 2
          Me.Office2007StartButton1.ImagePaddingVertical = 2
          Me.Office2007StartButton1.Name = "Office2007StartButton1"
          Me.Office2007StartButton1.ShowSubItems = False
          Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Start})
          Me.Office2007StartButton1.Text = "&File"
          '
          'ItemContainer_Start
          '
          Me.ItemContainer_Start.BackgroundStyle.Class = "RibbonFileMenuContainer"
          Me.ItemContainer_Start.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
          Me.ItemContainer_Start.Name = "ItemContainer_Start"
          Me.ItemContainer_Start.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_Start_Interior, Me.ItemContainer5})
          '
          'ItemContainer_Start_Interior
          '
          Me.ItemContainer_Start_Interior.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
          Me.ItemContainer_Start_Interior.ItemSpacing = 0
          Me.ItemContainer_Start_Interior.Name = "ItemContainer_Start_Interior"
          Me.ItemContainer_Start_Interior.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3})
          '
          'ItemContainer3
          '
          Me.ItemContainer3.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
          Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
          Me.ItemContainer3.MinimumSize = New System.Drawing.Size(120, 0)
          Me.ItemContainer3.Name = "ItemContainer3"
          Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Start_New, Me.rbtn_Start_Open1, Me.rbtn_Start_Save, Me.rbtn_Start_Close})
          '
          'rbtn_Start_New
          '
          Me.rbtn_Start_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_New.Image = CType(resources.GetObject("rbtn_Start_New.Image"), System.Drawing.Image)
          Me.rbtn_Start_New.ImagePaddingHorizontal = 8
          Me.rbtn_Start_New.Name = "rbtn_Start_New"
          Me.rbtn_Start_New.SubItemsExpandWidth = 24
          Me.rbtn_Start_New.Text = "&New"
          '
          'rbtn_Start_Open1
          '
          Me.rbtn_Start_Open1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_Open1.Image = CType(resources.GetObject("rbtn_Start_Open1.Image"), System.Drawing.Image)
          Me.rbtn_Start_Open1.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Open1.Name = "rbtn_Start_Open1"
          Me.rbtn_Start_Open1.SubItemsExpandWidth = 24
          Me.rbtn_Start_Open1.Text = "&Open..."
          '
          'rbtn_Start_Save
          '
          Me.rbtn_Start_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_Save.Image = CType(resources.GetObject("rbtn_Start_Save.Image"), System.Drawing.Image)
          Me.rbtn_Start_Save.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Save.Name = "rbtn_Start_Save"
          Me.rbtn_Start_Save.SubItemsExpandWidth = 24
          Me.rbtn_Start_Save.Text = "&Save..."
          '
          'rbtn_Start_Close
          '
          Me.rbtn_Start_Close.BeginGroup = True
          Me.rbtn_Start_Close.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_Close.Image = CType(resources.GetObject("rbtn_Start_Close.Image"), System.Drawing.Image)
          Me.rbtn_Start_Close.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Close.Name = "rbtn_Start_Close"
          Me.rbtn_Start_Close.SubItemsExpandWidth = 24
          Me.rbtn_Start_Close.Text = "&Close"
          '
          'ItemContainer5
          '
          Me.ItemContainer5.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
          Me.ItemContainer5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
          Me.ItemContainer5.Name = "ItemContainer5"
          Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Start_Options, Me.rbtn_Start_Exit})
          '
          'rbtn_Start_Options
          '
          Me.rbtn_Start_Options.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_Options.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
          Me.rbtn_Start_Options.Image = My.Resources.Resources.Preferences
          Me.rbtn_Start_Options.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Options.Name = "rbtn_Start_Options"
          Me.rbtn_Start_Options.SubItemsExpandWidth = 24
          Me.rbtn_Start_Options.Text = "Opt&ions"
          '
          'rbtn_Start_Exit
          '
          Me.rbtn_Start_Exit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
          Me.rbtn_Start_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
          Me.rbtn_Start_Exit.Image = CType(resources.GetObject("rbtn_Start_Exit.Image"), System.Drawing.Image)
          Me.rbtn_Start_Exit.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Exit.Name = "rbtn_Start_Exit"
          Me.rbtn_Start_Exit.SubItemsExpandWidth = 24
          Me.rbtn_Start_Exit.Text = "E&xit"
          '
          'rbtn_Start_Open
          '
          Me.rbtn_Start_Open.Image = CType(resources.GetObject("rbtn_Start_Open.Image"), System.Drawing.Image)
          Me.rbtn_Start_Open.ImagePaddingHorizontal = 8
          Me.rbtn_Start_Open.Name = "rbtn_Start_Open"
          Me.rbtn_Start_Open.Tooltip = "Open a sales pipeline"
          '
          'RibbonTabItemGroup1
          '
          Me.RibbonTabItemGroup1.Color = DevComponents.DotNetBar.eRibbonTabGroupColor.Magenta
          Me.RibbonTabItemGroup1.GroupTitle = "Sales"
          Me.RibbonTabItemGroup1.Name = "RibbonTabItemGroup1"
          Me.RibbonTabItemGroup1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(148, Byte), Integer))
          Me.RibbonTabItemGroup1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(123, Byte), Integer))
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
          Me.RibbonTabItemGroup1.Style.TextColor = System.Drawing.Color.White
          Me.RibbonTabItemGroup1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
          Me.RibbonTabItemGroup1.Style.TextShadowColor = System.Drawing.Color.Black
          Me.RibbonTabItemGroup1.Style.TextShadowOffset = New System.Drawing.Point(1, 1)
          '
          'TabControl1
          '
          Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
          Me.TabControl1.CanReorderTabs = True
          Me.TabControl1.Controls.Add(Me.TabControlPanel1)
          Me.TabControl1.Controls.Add(Me.TabControlPanel6)
          Me.TabControl1.Controls.Add(Me.TabControlPanel3)
          Me.TabControl1.Controls.Add(Me.TabControlPanel5)
          Me.TabControl1.Controls.Add(Me.TabControlPanel2)
          Me.TabControl1.Controls.Add(Me.TabControlPanel4)
          Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControl1.Location = New System.Drawing.Point(4, 145)
          Me.TabControl1.Name = "TabControl1"
          Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
          Me.TabControl1.SelectedTabIndex = 1
          Me.TabControl1.Size = New System.Drawing.Size(893, 411)
          Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
          Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
          Me.TabControl1.TabIndex = 3
          Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
          Me.TabControl1.Tabs.Add(Me.TabItem_Home)
          Me.TabControl1.Tabs.Add(Me.TabItem_Deals)
          Me.TabControl1.Tabs.Add(Me.TabItem_Calendar)
          Me.TabControl1.Tabs.Add(Me.TabItem_Community)
          Me.TabControl1.Tabs.Add(Me.TabItem_Contacts)
          Me.TabControl1.Tabs.Add(Me.TabItem_Calling)
          Me.TabControl1.TabsVisible = False
          Me.TabControl1.Text = "TabControl1"
          '
          'TabControlPanel1
          '
          Me.TabControlPanel1.Controls.Add(Me.SplitContainer1)
          Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel1.Name = "TabControlPanel1"
          Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel1.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel1.Style.GradientAngle = -90
          Me.TabControlPanel1.TabIndex = 1
          Me.TabControlPanel1.TabItem = Me.TabItem_Home
          '
          'SplitContainer1
          '
          Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
          Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.SplitContainer1.Location = New System.Drawing.Point(1, 1)
          Me.SplitContainer1.Name = "SplitContainer1"
          Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
          '
          'SplitContainer1.Panel1
          '
          Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Forecast)
          Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandableSplitter2)
          Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Deals)
          Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandableSplitter1)
          Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Tasks)
          '
          'SplitContainer1.Panel2
          '
          Me.SplitContainer1.Panel2.Controls.Add(Me.ExpandablePanel_AppointmentList)
          Me.SplitContainer1.Size = New System.Drawing.Size(891, 386)
          Me.SplitContainer1.SplitterDistance = 251
          Me.SplitContainer1.TabIndex = 3
          '
          'ExpandablePanel_Forecast
          '
          Me.ExpandablePanel_Forecast.CanvasColor = System.Drawing.SystemColors.Control
          Me.ExpandablePanel_Forecast.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
          Me.ExpandablePanel_Forecast.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.ExpandablePanel_Forecast.Controls.Add(Me.Control_Forecast1)
          Me.ExpandablePanel_Forecast.Dock = System.Windows.Forms.DockStyle.Fill
          Me.ExpandablePanel_Forecast.ExpandButtonVisible = False
          Me.ExpandablePanel_Forecast.Location = New System.Drawing.Point(253, 0)
          Me.ExpandablePanel_Forecast.Name = "ExpandablePanel_Forecast"
          Me.ExpandablePanel_Forecast.Size = New System.Drawing.Size(385, 251)
          Me.ExpandablePanel_Forecast.Style.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_Forecast.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Forecast.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Forecast.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.ExpandablePanel_Forecast.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
          Me.ExpandablePanel_Forecast.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandablePanel_Forecast.Style.GradientAngle = 90
          Me.ExpandablePanel_Forecast.TabIndex = 4
          Me.ExpandablePanel_Forecast.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Forecast.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Forecast.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
          Me.ExpandablePanel_Forecast.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.BottomLeft
          Me.ExpandablePanel_Forecast.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
          Me.ExpandablePanel_Forecast.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandablePanel_Forecast.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.ExpandablePanel_Forecast.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
          Me.ExpandablePanel_Forecast.TitleStyle.GradientAngle = 90
          Me.ExpandablePanel_Forecast.TitleStyle.MarginLeft = 30
          Me.ExpandablePanel_Forecast.TitleText = "Forecast"
          '
          'Control_Forecast1
          '
          Me.Control_Forecast1.BackColor = System.Drawing.Color.Transparent
          Me.Control_Forecast1.Current_View = interface_Item_Control.ViewState.Today
          Me.Control_Forecast1.Current_View_String = Nothing
          Me.Control_Forecast1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Forecast1.Enabled = False
          Me.Control_Forecast1.EndMonth = 25
          Me.Control_Forecast1.Location = New System.Drawing.Point(0, 26)
          Me.Control_Forecast1.Margin = New System.Windows.Forms.Padding(0)
          Me.Control_Forecast1.Name = "Control_Forecast1"
          Me.Control_Forecast1.Size = New System.Drawing.Size(385, 225)
          Me.Control_Forecast1.StartMonth = 1
          Me.Control_Forecast1.TabIndex = 3
          '
          'ExpandableSplitter2
          '
          Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandableSplitter2.Expandable = False
          Me.ExpandableSplitter2.ExpandActionClick = False
          Me.ExpandableSplitter2.Expanded = False
          Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter2.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
          Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
          Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
          Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
          Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
          Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
          Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
          Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
          Me.ExpandableSplitter2.Location = New System.Drawing.Point(250, 0)
          Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
          Me.ExpandableSplitter2.Size = New System.Drawing.Size(3, 251)
          Me.ExpandableSplitter2.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
          Me.ExpandableSplitter2.TabIndex = 6
          Me.ExpandableSplitter2.TabStop = False
          '
          'ExpandablePanel_Deals
          '
          Me.ExpandablePanel_Deals.CanvasColor = System.Drawing.SystemColors.Control
          Me.ExpandablePanel_Deals.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.RightToLeft
          Me.ExpandablePanel_Deals.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.ExpandablePanel_Deals.Controls.Add(Me.Control_Category_Radar1)
          Me.ExpandablePanel_Deals.Dock = System.Windows.Forms.DockStyle.Left
          Me.ExpandablePanel_Deals.Location = New System.Drawing.Point(0, 0)
          Me.ExpandablePanel_Deals.Name = "ExpandablePanel_Deals"
          Me.ExpandablePanel_Deals.Size = New System.Drawing.Size(250, 251)
          Me.ExpandablePanel_Deals.Style.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_Deals.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Deals.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Deals.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.ExpandablePanel_Deals.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
          Me.ExpandablePanel_Deals.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandablePanel_Deals.Style.GradientAngle = 90
          SuperTooltip1.SetSuperTooltip(Me.ExpandablePanel_Deals, New DevComponents.DotNetBar.SuperTooltipInfo("Category Radar", "", "Organize sales items by common properties", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
          Me.ExpandablePanel_Deals.TabIndex = 0
          Me.ExpandablePanel_Deals.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Deals.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Deals.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
          Me.ExpandablePanel_Deals.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.BottomLeft
          Me.ExpandablePanel_Deals.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
          Me.ExpandablePanel_Deals.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandablePanel_Deals.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.ExpandablePanel_Deals.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
          Me.ExpandablePanel_Deals.TitleStyle.GradientAngle = 90
          Me.ExpandablePanel_Deals.TitleStyle.MarginLeft = 30
          Me.ExpandablePanel_Deals.TitleText = "Deals"
          '
          'Control_Category_Radar1
          '
          Me.Control_Category_Radar1.Category = control_Deal_Radar.ComboBox_Value.All
          Me.Control_Category_Radar1.Current_View = interface_Item_Control.ViewState.Today
          Me.Control_Category_Radar1.Current_View_String = Nothing
          Me.Control_Category_Radar1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Category_Radar1.Location = New System.Drawing.Point(0, 26)
          Me.Control_Category_Radar1.Name = "Control_Category_Radar1"
          Me.Control_Category_Radar1.Size = New System.Drawing.Size(250, 225)
          Me.Control_Category_Radar1.TabIndex = 1
          '
          'ExpandableSplitter1
          '
          Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Right
          Me.ExpandableSplitter1.Expandable = False
          Me.ExpandableSplitter1.ExpandActionClick = False
          Me.ExpandableSplitter1.Expanded = False
          Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
          Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
          Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
          Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
          Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
          Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
          Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
          Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
          Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
          Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
          Me.ExpandableSplitter1.Location = New System.Drawing.Point(638, 0)
          Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
          Me.ExpandableSplitter1.Size = New System.Drawing.Size(3, 251)
          Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
          Me.ExpandableSplitter1.TabIndex = 5
          Me.ExpandableSplitter1.TabStop = False
          '
          'ExpandablePanel_Tasks
          '
          Me.ExpandablePanel_Tasks.CanvasColor = System.Drawing.SystemColors.Control
          Me.ExpandablePanel_Tasks.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
          Me.ExpandablePanel_Tasks.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.ExpandablePanel_Tasks.Controls.Add(Me.Control_Task_Display1)
          Me.ExpandablePanel_Tasks.Dock = System.Windows.Forms.DockStyle.Right
          Me.ExpandablePanel_Tasks.Location = New System.Drawing.Point(641, 0)
          Me.ExpandablePanel_Tasks.Name = "ExpandablePanel_Tasks"
          Me.ExpandablePanel_Tasks.Size = New System.Drawing.Size(250, 251)
          Me.ExpandablePanel_Tasks.Style.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_Tasks.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Tasks.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Tasks.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.ExpandablePanel_Tasks.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
          Me.ExpandablePanel_Tasks.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandablePanel_Tasks.Style.GradientAngle = 90
          SuperTooltip1.SetSuperTooltip(Me.ExpandablePanel_Tasks, New DevComponents.DotNetBar.SuperTooltipInfo("Deal Radar", "", "View sales items within a time span", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
          Me.ExpandablePanel_Tasks.TabIndex = 2
          Me.ExpandablePanel_Tasks.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_Tasks.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_Tasks.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
          Me.ExpandablePanel_Tasks.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.BottomLeft
          Me.ExpandablePanel_Tasks.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
          Me.ExpandablePanel_Tasks.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandablePanel_Tasks.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.ExpandablePanel_Tasks.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
          Me.ExpandablePanel_Tasks.TitleStyle.GradientAngle = 90
          Me.ExpandablePanel_Tasks.TitleStyle.MarginLeft = 30
          Me.ExpandablePanel_Tasks.TitleText = "Tasks"
          '
          'Control_Task_Display1
          '
          Me.Control_Task_Display1.Cursor = System.Windows.Forms.Cursors.WaitCursor
          Me.Control_Task_Display1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Task_Display1.Location = New System.Drawing.Point(0, 26)
          Me.Control_Task_Display1.Name = "Control_Task_Display1"
          Me.Control_Task_Display1.Size = New System.Drawing.Size(250, 225)
          Me.Control_Task_Display1.TabIndex = 1
          '
          'ExpandablePanel_AppointmentList
          '
          Me.ExpandablePanel_AppointmentList.CanvasColor = System.Drawing.SystemColors.Control
          Me.ExpandablePanel_AppointmentList.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.BottomToTop
          Me.ExpandablePanel_AppointmentList.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.ExpandablePanel_AppointmentList.Controls.Add(Me.Control_Appointment_List_Dashboard)
          Me.ExpandablePanel_AppointmentList.Dock = System.Windows.Forms.DockStyle.Fill
          Me.ExpandablePanel_AppointmentList.ExpandButtonVisible = False
          Me.ExpandablePanel_AppointmentList.Location = New System.Drawing.Point(0, 0)
          Me.ExpandablePanel_AppointmentList.Name = "ExpandablePanel_AppointmentList"
          Me.ExpandablePanel_AppointmentList.Size = New System.Drawing.Size(891, 131)
          Me.ExpandablePanel_AppointmentList.Style.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_AppointmentList.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_AppointmentList.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_AppointmentList.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.ExpandablePanel_AppointmentList.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
          Me.ExpandablePanel_AppointmentList.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandablePanel_AppointmentList.Style.GradientAngle = 90
          SuperTooltip1.SetSuperTooltip(Me.ExpandablePanel_AppointmentList, New DevComponents.DotNetBar.SuperTooltipInfo("Appointment Radar", "", "See appointments within a time span", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
          Me.ExpandablePanel_AppointmentList.TabIndex = 2
          Me.ExpandablePanel_AppointmentList.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_AppointmentList.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_AppointmentList.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
          Me.ExpandablePanel_AppointmentList.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.BottomLeft
          Me.ExpandablePanel_AppointmentList.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
          Me.ExpandablePanel_AppointmentList.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandablePanel_AppointmentList.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.ExpandablePanel_AppointmentList.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
          Me.ExpandablePanel_AppointmentList.TitleStyle.GradientAngle = 90
          Me.ExpandablePanel_AppointmentList.TitleStyle.MarginLeft = 30
          Me.ExpandablePanel_AppointmentList.TitleText = "Appointments"
          '
          'Control_Appointment_List_Dashboard
          '
          Me.Control_Appointment_List_Dashboard.Date_Maximum = Nothing
          Me.Control_Appointment_List_Dashboard.Date_Minimum = Nothing
          Me.Control_Appointment_List_Dashboard.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Appointment_List_Dashboard.Location = New System.Drawing.Point(0, 26)
          Me.Control_Appointment_List_Dashboard.Name = "Control_Appointment_List_Dashboard"
          Me.Control_Appointment_List_Dashboard.Size = New System.Drawing.Size(891, 105)
          Me.Control_Appointment_List_Dashboard.TabIndex = 1
          '
          'TabItem_Home
          '
          Me.TabItem_Home.AttachedControl = Me.TabControlPanel1
          Me.TabItem_Home.Name = "TabItem_Home"
          Me.TabItem_Home.Text = "Home"
          '
          'TabControlPanel6
          '
          Me.TabControlPanel6.Controls.Add(Me.Control_Calling1)
          Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel6.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel6.Name = "TabControlPanel6"
          Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel6.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel6.Style.GradientAngle = -90
          Me.TabControlPanel6.TabIndex = 8
          Me.TabControlPanel6.TabItem = Me.TabItem_Calling
          '
          'Control_Calling1
          '
          Me.Control_Calling1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Calling1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.Control_Calling1.Location = New System.Drawing.Point(1, 1)
          Me.Control_Calling1.Name = "Control_Calling1"
          Me.Control_Calling1.Size = New System.Drawing.Size(891, 386)
          Me.Control_Calling1.TabIndex = 0
          '
          'TabItem_Calling
          '
          Me.TabItem_Calling.AttachedControl = Me.TabControlPanel6
          Me.TabItem_Calling.Name = "TabItem_Calling"
          Me.TabItem_Calling.Text = "Calling"
          '
          'TabControlPanel3
          '
          Me.TabControlPanel3.Controls.Add(Me.Control_Contact_Display1)
          Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel3.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel3.Name = "TabControlPanel3"
          Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel3.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel3.Style.GradientAngle = -90
          Me.TabControlPanel3.TabIndex = 7
          Me.TabControlPanel3.TabItem = Me.TabItem_Contacts
          '
          'Control_Contact_Display1
          '
          Me.Control_Contact_Display1.Current_View = interface_Item_Control.ViewState.Today
          Me.Control_Contact_Display1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Contact_Display1.Location = New System.Drawing.Point(1, 1)
          Me.Control_Contact_Display1.Name = "Control_Contact_Display1"
          Me.Control_Contact_Display1.Size = New System.Drawing.Size(891, 386)
          Me.Control_Contact_Display1.TabIndex = 0
          '
          'TabItem_Contacts
          '
          Me.TabItem_Contacts.AttachedControl = Me.TabControlPanel3
          Me.TabItem_Contacts.Name = "TabItem_Contacts"
          Me.TabItem_Contacts.Text = "Contacts"
          '
          'TabControlPanel5
          '
          Me.TabControlPanel5.Controls.Add(Me.pipeline_Deals)
          Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel5.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel5.Name = "TabControlPanel5"
          Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel5.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel5.Style.GradientAngle = -90
          Me.TabControlPanel5.TabIndex = 5
          Me.TabControlPanel5.TabItem = Me.TabItem_Deals
          '
          'pipeline_Deals
          '
          Me.pipeline_Deals.Current_View = interface_Item_Control.ViewState.Today
          Me.pipeline_Deals.Current_View_String = Nothing
          Me.pipeline_Deals.Dock = System.Windows.Forms.DockStyle.Fill
          Me.pipeline_Deals.Location = New System.Drawing.Point(1, 1)
          Me.pipeline_Deals.Name = "pipeline_Deals"
          Me.pipeline_Deals.Size = New System.Drawing.Size(891, 386)
          Me.pipeline_Deals.TabIndex = 3
          Me.pipeline_Deals.Type = control_Pipeline_Display.PipelineType.All
          '
          'TabItem_Deals
          '
          Me.TabItem_Deals.AttachedControl = Me.TabControlPanel5
          Me.TabItem_Deals.Name = "TabItem_Deals"
          Me.TabItem_Deals.Text = "Deals"
          '
          'TabControlPanel2
          '
          Me.TabControlPanel2.Controls.Add(Me.Control_Browser1)
          Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel2.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel2.Name = "TabControlPanel2"
          Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel2.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel2.Style.GradientAngle = -90
          Me.TabControlPanel2.TabIndex = 6
          Me.TabControlPanel2.TabItem = Me.TabItem_Community
          '
          'Control_Browser1
          '
          Me.Control_Browser1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Browser1.Location = New System.Drawing.Point(1, 1)
          Me.Control_Browser1.Name = "Control_Browser1"
          Me.Control_Browser1.Size = New System.Drawing.Size(891, 386)
          Me.Control_Browser1.TabIndex = 0
          '
          'TabItem_Community
          '
          Me.TabItem_Community.AttachedControl = Me.TabControlPanel2
          Me.TabItem_Community.Name = "TabItem_Community"
          Me.TabItem_Community.Text = "Community"
          '
          'TabControlPanel4
          '
          Me.TabControlPanel4.Controls.Add(Me.Control_Calendar1)
          Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TabControlPanel4.Location = New System.Drawing.Point(0, 0)
          Me.TabControlPanel4.Name = "TabControlPanel4"
          Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
          Me.TabControlPanel4.Size = New System.Drawing.Size(893, 388)
          Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
          Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
          Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
          Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                      Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
          Me.TabControlPanel4.Style.GradientAngle = -90
          Me.TabControlPanel4.TabIndex = 4
          Me.TabControlPanel4.TabItem = Me.TabItem_Calendar
          '
          'Control_Calendar1
          '
          Me.Control_Calendar1.Current_View = interface_Appointment_Control.ViewState.Today
          Me.Control_Calendar1.Current_View_String = Nothing
          Me.Control_Calendar1.Date_Maximum = Nothing
          Me.Control_Calendar1.Date_Minimum = Nothing
          Me.Control_Calendar1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Control_Calendar1.FreeHourColor = System.Drawing.Color.Empty
          Me.Control_Calendar1.Location = New System.Drawing.Point(1, 1)
          Me.Control_Calendar1.Name = "Control_Calendar1"
          Me.Control_Calendar1.Size = New System.Drawing.Size(891, 386)
          Me.Control_Calendar1.TabIndex = 0
          '
          'TabItem_Calendar
          '
          Me.TabItem_Calendar.AttachedControl = Me.TabControlPanel4
          Me.TabItem_Calendar.Name = "TabItem_Calendar"
          Me.TabItem_Calendar.Text = "Calendar"
          '
          'SuperTooltip1
          '
          Me.SuperTooltip1.LicenseKey = "00000000-0000-0000-0000-000000000000"
          '
          'ExpandablePanel_deleteme
          '
          Me.ExpandablePanel_deleteme.CanvasColor = System.Drawing.SystemColors.Control
          Me.ExpandablePanel_deleteme.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
          Me.ExpandablePanel_deleteme.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
          Me.ExpandablePanel_deleteme.Dock = System.Windows.Forms.DockStyle.Right
          Me.ExpandablePanel_deleteme.Location = New System.Drawing.Point(-186, 0)
          Me.ExpandablePanel_deleteme.Name = "ExpandablePanel_deleteme"
          Me.ExpandablePanel_deleteme.Size = New System.Drawing.Size(300, 180)
          Me.ExpandablePanel_deleteme.Style.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_deleteme.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_deleteme.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_deleteme.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
          Me.ExpandablePanel_deleteme.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
          Me.ExpandablePanel_deleteme.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
          Me.ExpandablePanel_deleteme.Style.GradientAngle = 90
          Me.ExpandablePanel_deleteme.TabIndex = 0
          Me.ExpandablePanel_deleteme.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
          Me.ExpandablePanel_deleteme.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
          Me.ExpandablePanel_deleteme.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
          Me.ExpandablePanel_deleteme.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
          Me.ExpandablePanel_deleteme.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
          Me.ExpandablePanel_deleteme.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
          Me.ExpandablePanel_deleteme.TitleStyle.GradientAngle = 90
          Me.ExpandablePanel_deleteme.TitleText = "Category Radar"
          '
          'form_Sales
          '
          Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
          Me.ClientSize = New System.Drawing.Size(901, 558)
          Me.Controls.Add(Me.TabControl1)
          Me.Controls.Add(Me.RibbonControl_Main)
          Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
          Me.Name = "form_Sales"
          Me.Text = "form_Sales"
          Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
          Me.RibbonControl_Main.ResumeLayout(False)
          Me.RibbonControl_Main.PerformLayout()
          Me.RibbonPanel4.ResumeLayout(False)
          Me.RibbonPanel1.ResumeLayout(False)
          Me.RibbonPanel_Dashboard.ResumeLayout(False)
          CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
          Me.TabControl1.ResumeLayout(False)
          Me.TabControlPanel1.ResumeLayout(False)
          Me.SplitContainer1.Panel1.ResumeLayout(False)
          Me.SplitContainer1.Panel2.ResumeLayout(False)
          Me.SplitContainer1.ResumeLayout(False)
          Me.ExpandablePanel_Forecast.ResumeLayout(False)
          Me.ExpandablePanel_Deals.ResumeLayout(False)
          Me.ExpandablePanel_Tasks.ResumeLayout(False)
          Me.ExpandablePanel_AppointmentList.ResumeLayout(False)
          Me.TabControlPanel6.ResumeLayout(False)
          Me.TabControlPanel3.ResumeLayout(False)
          Me.TabControlPanel5.ResumeLayout(False)
          Me.TabControlPanel2.ResumeLayout(False)
          Me.TabControlPanel4.ResumeLayout(False)
          Me.ResumeLayout(False)

     End Sub
End Class
End Namespace
