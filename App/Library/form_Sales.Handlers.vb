Imports System.IO
Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' The main window's work: it joins its hosted screens to common.Current_Pipeline and g.Storage,
''' merges their ribbon bars onto its ribbon tabs, opens the installed template and the last pipeline,
''' and hands each screen's events on to the others.
''' </summary>
Partial Public Class form_Sales

#Region "Delegates"
    Public Delegate Sub Opportunity_AddedEventHandler(ByVal NewOpportunity As cls_Opportunity)
    Public Delegate Sub Opportunity_ChangedEventHandler(ByVal ChangedOpportunity As cls_Opportunity)
    Public Delegate Sub Opportunity_DeletedEventHandler(ByVal Keys As System.Collections.ArrayList)
    Public Delegate Sub Appointment_AddedEventHandler(ByVal NewAppointment As cls_Appointment)
    Public Delegate Sub WordManagerEventHandler()
#End Region

    ''' <summary>
    ''' The activity log (cls_Pipeline.LogDisplay and g.Storage.LogDisplay). It is the page of the
    ''' Prospecting ribbon tab, whose panel takes the log's ribbon bars.
    ''' </summary>
    Friend WithEvents Control_Log1 As control_Log
    Friend WithEvents TabControlPanel_Prospecting As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Prospecting As DevComponents.DotNetBar.TabItem

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Control_Log1 = New control_Log
        Control_Log1.Dock = DockStyle.Fill
        TabControlPanel_Prospecting = New DevComponents.DotNetBar.TabControlPanel
        TabControlPanel_Prospecting.Dock = DockStyle.Fill
        TabControlPanel_Prospecting.Controls.Add(Control_Log1)
        TabItem_Prospecting = New DevComponents.DotNetBar.TabItem(components)
        TabItem_Prospecting.Name = "TabItem_Prospecting"
        TabItem_Prospecting.Text = "Prospecting"
        TabItem_Prospecting.AttachedControl = TabControlPanel_Prospecting
        TabControlPanel_Prospecting.TabItem = TabItem_Prospecting
        TabControl1.Controls.Add(TabControlPanel_Prospecting)
        TabControl1.Tabs.Add(TabItem_Prospecting)

        Me.Text = "Desktop Sales Office"
        Me.Cursor = Cursors.AppStarting
    End Sub

#Region "Load & Close"

    Private Sub form_Sales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loading = True
        Me.Cursor = Cursors.WaitCursor
        Me.SuspendLayout()

        _JoinDisplays()

        'Merge the hosted controls' ribbon bars onto their ribbon tabs
        _Merge(Control_Contact_Display1.Merge_Container_Items, RibbonTabItem_Contacts)
        _Merge(pipeline_Deals.Merge_Container_Items, RibbonTabItem_Deals)
        _Merge(Control_Calendar1.MergeContainer, RibbonTabItem_Calendar)
        _Merge(Control_Calling1.RibbonBarMergeContainer1, RibbonTabItem_Calling)
        _Merge(Control_Log1.RibbonBarMergeContainer1, RibbonTabItem_Prospecting)
        _Merge(Control_Browser1.RibbonBarMergeContainer_Buttons, RibbonTabItem_Community)

        'The Community page shows the learning pages of the program's folder, and knows the web help
        Control_Browser1.Help(HelpURL) = False
        Control_Browser1.ShowLearningResources(_LearningFile())

        'The installed templates (the deals screen takes them now) and campaign, then the last pipeline and the log
        Dim TemplateDataset As dataset_Template_10 = Nothing
        If g.Deal_Template.LoadInstalledTemplate(TemplateDataset) AndAlso TemplateDataset.F.Rows.Count > 0 Then
            g.Deal_Template.ClearProperties()
            g.Deal_Template.FromDataSet(TemplateDataset, True, False)
            g.Contact_Template.ClearProperties()
            g.Contact_Template.FromDataSet(TemplateDataset, False, True)
        End If
        pipeline_Deals.Setup_ListColumns()
        If g.Campaign.IsLoaded = False Then g.Campaign.Load_Installed()
        Control_Log1.Open()
        If Not String.IsNullOrEmpty(g.Settings.PipelinePath) AndAlso File.Exists(g.Settings.PipelinePath) Then
            pipeline_Deals.Pipeline_Open(g.Settings.PipelinePath)
        Else
            _PipelineShow()
        End If

        Me.RibbonControl_Main.SelectedRibbonTabItem = RibbonTabItem_Home
        TabControl1.SelectedTab = TabItem_Home
        _FitForecast()

        Me.ResumeLayout()
        Me.Cursor = Cursors.Default
        Loading = False
        _ShowReminders()
    End Sub

    ''' <summary>
    ''' Shows the appointments and tasks that are due (form_Reminder) when the window opens; a picked
    ''' appointment opens in the calendar.
    ''' </summary>
    Private Sub _ShowReminders()
        g.Appointments_Load()
        Dim Reminders As New form_Reminder
        Reminders.Control_CalendarReminders1.CalendarControl = Control_Calendar1
        Reminders.Control_CalendarReminders1.Display_Reminders(Now)
        If Reminders.Control_CalendarReminders1.ListView_Reminders.Items.Count > 0 Then Reminders.Show(Me) Else Reminders.Dispose()
    End Sub

    ''' <summary>
    ''' Saves a changed pipeline (to its file, else through the autosave prompt) and keeps its path in
    ''' the settings, so that the next start opens it again.
    ''' </summary>
    Private Sub form_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Current_Pipeline.Save_Exit(Me)
        g.Settings.SaveSettings()
    End Sub

    ''' <summary>
    ''' The pipeline's and the storage's display slots point at this window's screens. Opening a
    ''' pipeline may replace common.Current_Pipeline, so this runs again then.
    ''' </summary>
    Private Sub _JoinDisplays()
        Current_Pipeline.DealDisplay = pipeline_Deals
        Current_Pipeline.ContactDisplay = Control_Contact_Display1
        Current_Pipeline.CalendarDisplay = Control_Calendar1
        Current_Pipeline.TaskDisplay = Control_Task_Display1
        Current_Pipeline.LogDisplay = Control_Log1
        g.Storage.LogDisplay = Control_Log1
    End Sub

    Private Sub _Merge(ByVal Container As RibbonBarMergeContainer, ByVal Tab As RibbonTabItem)
        Container.MergeIntoRibbonTabItemName = Tab.Name
        Container.MergeRibbonBars(RibbonControl_Main)
    End Sub

    ''' <summary>
    ''' Shows the current pipeline in every screen that lists it.
    ''' </summary>
    Private Sub _PipelineShow()
        _JoinDisplays()
        Control_Contact_Display1.Display_Items()
        Control_Calling1.Display_Item(Control_Contact_Display1.Record_First())
        Control_Forecast1.PipelineLoad(Current_Pipeline)
        Control_Category_Radar1.PipelineLoad(Current_Pipeline)
    End Sub

#End Region

#Region "Ribbon tabs"

    ''' <summary>
    ''' TabControl1 hides its own tabs, so the ribbon tabs pick the page.
    ''' </summary>
    Private Sub RibbonTabItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonTabItem_Home.Click, RibbonTabItem_Contacts.Click, RibbonTabItem_Deals.Click, RibbonTabItem_Calendar.Click, RibbonTabItem_Community.Click, RibbonTabItem_Calling.Click, RibbonTabItem_Prospecting.Click
        If sender Is RibbonTabItem_Home Then TabControl1.SelectedTab = TabItem_Home
        If sender Is RibbonTabItem_Contacts Then TabControl1.SelectedTab = TabItem_Contacts
        If sender Is RibbonTabItem_Deals Then TabControl1.SelectedTab = TabItem_Deals
        If sender Is RibbonTabItem_Calendar Then TabControl1.SelectedTab = TabItem_Calendar
        If sender Is RibbonTabItem_Community Then TabControl1.SelectedTab = TabItem_Community
        If sender Is RibbonTabItem_Calling Then TabControl1.SelectedTab = TabItem_Calling
        If sender Is RibbonTabItem_Prospecting Then TabControl1.SelectedTab = TabItem_Prospecting
    End Sub

#End Region

#Region "File menu & Options"

    Private Sub rbtn_Start_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_New.Click
        pipeline_Deals.Pipeline_New()
    End Sub

    Private Sub rbtn_Start_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_Open.Click, rbtn_Start_Open1.Click
        pipeline_Deals.Pipeline_Open()
    End Sub

    Private Sub rbtn_Start_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_Save.Click
        pipeline_Deals.Pipeline_Save(Current_Pipeline)
    End Sub

    Private Sub rbtn_Start_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_Close.Click
        pipeline_Deals.PipelineClose()
    End Sub

    Private Sub rbtn_Options_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_Options.Click, rbtn_Home_Options.Click
        Dim Options As New form_Options
        AddHandler Options.TemplateChanged, AddressOf _TemplateChanged
        AddHandler Options.CampaignChanged, AddressOf Control_Calling1.Display_Campaign
        Options.ShowDialog()
        Options.Dispose()
    End Sub

    ''' <summary>
    ''' A template installed or reset in the Options reaches the contacts and deals screens; the deals
    ''' screen's TemplateLoaded hands it on to the calling screen and the dashboard.
    ''' </summary>
    Private Sub _TemplateChanged()
        Control_Contact_Display1.TemplateChangedReset()
        pipeline_Deals.Setup_ListColumns()
        pipeline_Deals.Display_Items()
    End Sub

    Private Sub rbtn_Start_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Start_Exit.Click
        Me.Close()
    End Sub

#End Region

#Region "Help"

    Private Const HelpURL As String = "www.minonix.com/userguides/index"

    Private Function _LearningFile() As String
        Return Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "HelpResources", "index.htm")
    End Function

    Private Sub rbtn_Help_QuickStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Help_QuickStart.Click
        _ShowPage(RibbonTabItem_Community, TabItem_Community)
        Control_Browser1.ShowLearningResources(_LearningFile())
    End Sub

    Private Sub rbtn_Help_UsersGuide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Help_UsersGuide.Click, rbtn_Help_IndexNoKeyword.Click
        _ShowPage(RibbonTabItem_Community, TabItem_Community)
        Control_Browser1.Help(HelpURL) = True
    End Sub

#End Region

#Region "Style"

    Private Sub rbtn_Style_Office2007Blue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Style_Office2007Blue.Click
        _SetStyle(Rendering.eOffice2007ColorScheme.Blue)
    End Sub

    Private Sub rbtn_Style_Office2007Black_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Style_Office2007Black.Click
        _SetStyle(Rendering.eOffice2007ColorScheme.Black)
    End Sub

    Private Sub rbtn_Style_Office2007Silver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Style_Office2007Silver.Click
        _SetStyle(Rendering.eOffice2007ColorScheme.Silver)
    End Sub

    ''' <summary>
    ''' Colours the ribbon in the scheme and checks its style button.
    ''' </summary>
    Private Sub _SetStyle(ByVal Scheme As Rendering.eOffice2007ColorScheme)
        m_BaseColorScheme = Scheme
        m_ColorSelected = False
        RibbonControl_Main.Office2007ColorTable = Scheme
        RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, Scheme, Color.Empty)
        rbtn_Style_Office2007Blue.Checked = (Scheme = Rendering.eOffice2007ColorScheme.Blue)
        rbtn_Style_Office2007Black.Checked = (Scheme = Rendering.eOffice2007ColorScheme.Black)
        rbtn_Style_Office2007Silver.Checked = (Scheme = Rendering.eOffice2007ColorScheme.Silver)
    End Sub

#End Region

#Region "Calling records"

    Private Sub rbtn_Calls_DataRecords_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Calls_DataRecords_First.Click, rbtn_Calls_DataRecords_Back.Click, rbtn_Calls_DataRecords_Next.Click, rbtn_Calls_DataRecords_Last.Click
        If sender Is rbtn_Calls_DataRecords_First Then Control_Calling1.Display_Item(Control_Contact_Display1.Record_First())
        If sender Is rbtn_Calls_DataRecords_Back Then Control_Calling1.Display_Item(Control_Contact_Display1.Record_By_Increment(-1))
        If sender Is rbtn_Calls_DataRecords_Next Then Control_Calling1.Display_Item(Control_Contact_Display1.Record_By_Increment(1))
        If sender Is rbtn_Calls_DataRecords_Last Then Control_Calling1.Display_Item(Control_Contact_Display1.Record_Last())
        lbl_Calling_DataRecords_Count.Text = If(Control_Contact_Display1.RecordIndex = 0, "No records", Control_Contact_Display1.RecordIndex & "/" & Control_Contact_Display1.ListView_Items.Items.Count)
    End Sub

    ''' <summary>
    ''' After a call result the calling screen asks for the next contact.
    ''' </summary>
    Private Sub Control_Calling1_RequestAdvance(ByVal Count As Int32) Handles Control_Calling1.RequestAdvance
        Control_Calling1.Display_Item(Control_Contact_Display1.Record_By_Increment(Count))
        lbl_Calling_DataRecords_Count.Text = If(Control_Contact_Display1.RecordIndex = 0, "No records", Control_Contact_Display1.RecordIndex & "/" & Control_Contact_Display1.ListView_Items.Items.Count)
    End Sub

#End Region

#Region "Deals: appointments and tasks"

    Private Sub rbtn_Deals_Appointment_Item_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Deals_Appointment_Item_New.Click
        Control_Calendar1.Appointment_New(pipeline_Deals.SelectedItemKeys, Current_Pipeline)
    End Sub

    Private Sub rbtn_Deals_Task_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Deals_Task_New.Click, rbtn_Deals_Task_Call.Click, rbtn_Deals_Task_Email.Click, rbtn_Deals_Task_Document.Click
        Dim CallType As String = ""
        If sender Is rbtn_Deals_Task_Call Then CallType = "Call"
        If sender Is rbtn_Deals_Task_Email Then CallType = "Email"
        If sender Is rbtn_Deals_Task_Document Then CallType = "Document"
        Control_Contact_Display1.Task_Create_New(pipeline_Deals.SelectedItemKeys, CallType)
    End Sub

#End Region

#Region "Deals display events"

    Private Sub pipeline_Deals_PipelineOpened(ByVal IsOnline As Boolean) Handles pipeline_Deals.PipelineOpened
        _PipelineShow()
    End Sub

    Private Sub pipeline_Deals_PipelineClosed() Handles pipeline_Deals.PipelineClosed
        _PipelineShow()
    End Sub

    Private Sub pipeline_Deals_TemplateLoaded(ByVal TheTemplate As cls_Template) Handles pipeline_Deals.TemplateLoaded
        Control_Calling1.SetFieldLabels()
        Control_Calling1.PipelineLoad()
        _Dashboard_Refresh()
    End Sub

    Private Sub pipeline_Deals_Item_Created(ByVal TheItem As cls_Opportunity) Handles pipeline_Deals.Item_Created
        _Dashboard_Refresh()
        RaiseEvent Opportunity_Added(TheItem)
    End Sub

    Private Sub pipeline_Deals_Item_Changed(ByVal TheItem As cls_Opportunity) Handles pipeline_Deals.Item_Changed
        m_Current_Opp = TheItem
        _Dashboard_Refresh()
        RaiseEvent Opportunity_Changed(TheItem)
    End Sub

    Private Sub pipeline_Deals_Item_Deleted(ByVal ItemKeys As ArrayList) Handles pipeline_Deals.Item_Deleted
        _Dashboard_Refresh()
        RaiseEvent Opportunity_Deleted(ItemKeys)
    End Sub

    Private Sub _Dashboard_Refresh()
        Control_Forecast1.Display_Items()
        Control_Category_Radar1.Display_Items()
    End Sub

#End Region

#Region "Contacts and calling events"

    Private Sub Control_Contact_Display1_PipelineOpened(ByVal OpenedOnline As Boolean) Handles Control_Contact_Display1.PipelineOpened
        _JoinDisplays()
        pipeline_Deals.Display_Items()
        Control_Calling1.Display_Item(Control_Contact_Display1.Record_First())
        Control_Forecast1.PipelineLoad(Current_Pipeline)
        Control_Category_Radar1.PipelineLoad(Current_Pipeline)
    End Sub

    Private Sub Control_Contact_Display1_PipelineClosed() Handles Control_Contact_Display1.PipelineClosed
        _JoinDisplays()
        pipeline_Deals.Display_Items()
        Control_Calling1.Display_Clear()
        Control_Forecast1.PipelineLoad(Current_Pipeline)
        Control_Category_Radar1.PipelineLoad(Current_Pipeline)
    End Sub

    Private Sub Control_Contact_Display1_Item_Changed(ByVal TheItem As cls_Contact) Handles Control_Contact_Display1.Item_Changed
        Control_Calling1.Display_Change_Item(TheItem)
    End Sub

    Private Sub Control_Calling1_Item_Changed(ByVal TheItem As cls_Contact) Handles Control_Calling1.Item_Changed
        Control_Contact_Display1.Display_Change_Item(TheItem)
    End Sub

    Private Sub Control_Calling1_Item_Created(ByVal TheItem As cls_Contact) Handles Control_Calling1.Item_Created
        Control_Contact_Display1.Display_Item(TheItem)
    End Sub

    Private Sub Control_Calling1_Item_Deleted(ByVal ItemKeys As ArrayList) Handles Control_Calling1.Item_Deleted
        Control_Contact_Display1.Display_Delete_Item(ItemKeys)
    End Sub

    Private Sub Control_Calling1_LogAdd(ByVal TheLogEntry As cls_LogRecord) Handles Control_Calling1.LogAdd
        Control_Log1.Add(TheLogEntry, True)
    End Sub

    ''' <summary>
    ''' Tasks asked for on the calling screen are made for its contacts by the contacts screen; a task
    ''' made there shows in the task list.
    ''' </summary>
    Private Sub Control_Calling1_CreateTask(ByVal ItemKeys As ArrayList, ByVal TaskType As String) Handles Control_Calling1.CreateTask
        Control_Contact_Display1.Task_Create_New(ItemKeys, TaskType)
    End Sub

    Private Sub Control_Calling1_TaskCreated(ByVal TaskID As String) Handles Control_Calling1.TaskCreated, Control_Contact_Display1.Task_New
        Control_Task_Display1.Display_Task(TaskID)
    End Sub

    Private Sub Control_Calling1_AppointmentCreated(ByVal TheAppointment As cls_Appointment) Handles Control_Calling1.AppointmentCreated, Control_Contact_Display1.Appointment_New
        Control_Calendar1.Display_Appointment(TheAppointment)
        Control_Appointment_List_Dashboard.Display_Appointment(TheAppointment)
        RaiseEvent Appointment_Added(TheAppointment)
    End Sub

    ''' <summary>
    ''' A link that a hosted screen does not open itself: a deal, contact or appointment opens in its
    ''' screen's editor, a web page or file on the Community page's browser.
    ''' </summary>
    Private Sub _OpenLink(ByVal Link As cls_Link) Handles Control_Calling1.OpenLink, Control_Contact_Display1.OpenLink, pipeline_Deals.OpenLink
        If Link Is Nothing Then Return
        Select Case Link.Type
            Case cls_Link.LinkType.Deal
                _ShowPage(RibbonTabItem_Deals, TabItem_Deals)
                pipeline_Deals.Item_Edit(Link.Location)
            Case cls_Link.LinkType.Contact
                _ShowPage(RibbonTabItem_Contacts, TabItem_Contacts)
                Control_Contact_Display1.Item_Edit(Link.Location)
            Case cls_Link.LinkType.Appointment
                _ShowPage(RibbonTabItem_Calendar, TabItem_Calendar)
                Control_Calendar1.Appointment_Change(Link.Location)
            Case cls_Link.LinkType.Webpage, cls_Link.LinkType.File
                _ShowPage(RibbonTabItem_Community, TabItem_Community)
                Control_Browser1.URL(Link.Location)
        End Select
    End Sub

    Private Sub _ShowPage(ByVal RibbonTab As RibbonTabItem, ByVal Page As DevComponents.DotNetBar.TabItem)
        RibbonControl_Main.SelectedRibbonTabItem = RibbonTab
        TabControl1.SelectedTab = Page
    End Sub

#End Region

#Region "Appointments"

    Private Sub Control_Calendar1_NewAppointmentCreated(ByVal TheAppointment As cls_Appointment) Handles Control_Calendar1.NewAppointmentCreated
        Control_Appointment_List_Dashboard.Display_Appointment(TheAppointment)
        RaiseEvent Appointment_Added(TheAppointment)
    End Sub

    Private Sub Control_Calendar1_AppointmentChanged(ByVal TheAppointment As cls_Appointment) Handles Control_Calendar1.AppointmentChanged
        Control_Appointment_List_Dashboard.Display_Change_Appointment(TheAppointment)
    End Sub

    Private Sub Control_Calendar1_AppointmentDeleted(ByVal theAppointmentIDList As ArrayList) Handles Control_Calendar1.AppointmentDeleted
        Control_Appointment_List_Dashboard.Display_Delete_Appointment(theAppointmentIDList)
    End Sub

    Private Sub Control_Appointment_List_Dashboard_NewAppointmentCreated(ByVal TheAppointment As cls_Appointment) Handles Control_Appointment_List_Dashboard.NewAppointmentCreated
        Control_Calendar1.Display_Appointment(TheAppointment)
        RaiseEvent Appointment_Added(TheAppointment)
    End Sub

    Private Sub Control_Appointment_List_Dashboard_AppointmentChanged(ByVal TheAppointment As cls_Appointment) Handles Control_Appointment_List_Dashboard.AppointmentChanged
        Control_Calendar1.Display_Change_Appointment(TheAppointment)
    End Sub

    Private Sub Control_Appointment_List_Dashboard_AppointmentDeleted(ByVal theAppointmentIDList As ArrayList) Handles Control_Appointment_List_Dashboard.AppointmentDeleted
        Control_Calendar1.Display_Delete_Appointment(theAppointmentIDList)
    End Sub

#End Region

#Region "Home page panels"

    Private Sub ExpandablePanel_ExpandedChanged(ByVal sender As Object, ByVal e As ExpandedChangeEventArgs) Handles ExpandablePanel_Deals.ExpandedChanged, ExpandablePanel_Tasks.ExpandedChanged
        _FitForecast()
    End Sub

    Private Sub ExpandablePanel_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandablePanel_Forecast.SizeChanged
        _FitForecast()
    End Sub

    ''' <summary>
    ''' The forecast takes the room the deal radar and the task panel leave; it shows as many months
    ''' as fit (at least 3, at most the designer's 25), about 30 pixels a month.
    ''' </summary>
    Private Sub _FitForecast()
        If Control_Forecast1 Is Nothing Then Return
        Dim Months As Integer = Math.Max(3, Math.Min(25, ExpandablePanel_Forecast.Width \ 30))
        Control_Forecast1.EndMonth = Control_Forecast1.StartMonth + Months - 1
    End Sub

#End Region

#Region "Word Manager"

    ''' <summary>
    ''' The Deals tab's Letter and E-mail buttons ask for the Word Manager, which merges letters and e-mails over the
    ''' pipeline's deals; the program's window opens it (WordManager).
    ''' </summary>
    Private Sub rbtn_Deals_Letter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Deals_Letter.Click, rbtn_Deals_Email.Click
        RaiseEvent WordManager()
    End Sub

#End Region

End Class
End Namespace
