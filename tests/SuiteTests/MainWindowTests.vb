Imports System.IO
Imports MinoNix
Imports DevComponents.DotNetBar
Imports Xunit

''' <summary>The desktop program's main window, its activity log and its dashboard.</summary>
<Collection("Current_Pipeline")>
Public Class MainWindowTests

    Private Shared Function TempFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "MainWindowTests_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    <Fact>
    Public Sub LogEntryAddedAppearsInTheCsvExportAndDeletedEntryLeavesTheLogFile()
        Dim Folder As String = TempFolder()
        Dim LogFile As String = Path.Combine(Folder, "Activity.csv")
        Dim Log As New control_Log
        Assert.True(Log.Open(LogFile))
        Dim Entry As New cls_LogRecord("Edit Contact", "C1", "Contact", "Smith, John", Now, "", "Phone: 555")
        Log.Add(Entry, True)
        Log.Add("Program Error", "Could not open", "details")

        Dim Export As String = Path.Combine(Folder, "export.csv")
        Assert.True(Log.Export(Export))
        Dim Text As String = File.ReadAllText(Export)
        Assert.Contains("Edit Contact," & Entry.ID.ToString & ",C1,""Smith, John""", Text)
        Assert.Contains("Program Error", Text)

        Log.Delete(New ArrayList From {Entry.ID.ToString})
        Dim Reopened As New control_Log
        Assert.True(Reopened.Open(LogFile))
        Assert.True(Reopened.Export(Export))
        Text = File.ReadAllText(Export)
        Assert.DoesNotContain("Edit Contact", Text)
        Assert.Contains("Could not open", Text)
    End Sub

    <Fact>
    Public Sub LogEntryWithQuotesIsReadBackFromTheLogFile()
        Dim LogFile As String = Path.Combine(TempFolder(), "Activity.csv")
        Dim Log As New control_Log
        Assert.True(Log.Open(LogFile))
        Log.Add(New cls_LogRecord("Edit Contact", "C1", "Contact", "Lee, Ann", Now, "", """Urgent"" call back"), True)
        Dim Reopened As New control_Log
        Assert.True(Reopened.Open(LogFile))
        Dim List As ListView = Find(Of ListView)(Reopened, "ListViewEx1")
        Assert.Equal(1, List.Items.Count)
        Assert.Equal("""Urgent"" call back", List.Items(0).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub LogRegroupsOnEachColumnClickAndLaysOutAfterwards()
        ' As the program does (My.Application); Mono's ListView lays out groups only with visual styles.
        Application.EnableVisualStyles()
        Dim Log As New control_Log With {.Dock = DockStyle.Fill}
        For i As Integer = 1 To 6
            Log.Add(New cls_LogRecord(If(i Mod 2 = 0, "Edit Contact", "New Deal"), "ID" & i, "Contact", "Name " & i, Now, "", ""), False)
        Next
        Using Host As New Form With {.Size = New Size(900, 400)}
            Host.Controls.Add(Log)
            Host.Show()
            Application.DoEvents()
            Dim List As ListView = Find(Of ListView)(Log, "ListViewEx1")
            Dim ColumnClick = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Email twice, then Type, as the header raises its clicks; then a resize lays the list out.
            For Each Column As Integer In {11, 11, 0}
                ColumnClick.Invoke(List, {New ColumnClickEventArgs(Column)})
                Application.DoEvents()
            Next
            Host.Width -= 100
            Application.DoEvents()
            For Each Item As ListViewItem In List.Items
                Assert.Equal(Item.Text, Item.Group.Header)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LogGroupsAColumnOfNumbersAndText()
        Application.EnableVisualStyles()
        Dim Log As New control_Log
        For Each Duration As String In {"5", "n/a", "10"}
            Log.Add(New cls_LogRecord("Call", "ID", "Contact", "Ann", Now, Duration, ""), False)
        Next
        Dim List As ListView = Find(Of ListView)(Log, "ListViewEx1")
        ' Duration
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {New ColumnClickEventArgs(3)})
        Assert.Equal(3, List.Groups.Count)
    End Sub

    Private Shared Function Find(Of T As Class)(ByVal Main As Control, ByVal Name As String) As T
        Return TryCast(Main.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Errors raised in the hosted screens' event handlers while a test's window is shown.</summary>
    Private ReadOnly ScreenErrors As New List(Of Exception)

    ''' <summary>The main window as My.Forms makes it, shown so that its Load runs.</summary>
    Private Function ShowMainWindow() As form_SalesOffice
        AddHandler Application.ThreadException, Sub(sender, e) ScreenErrors.Add(e.Exception)
        ' No last pipeline to open, so that nothing is written outside the test's folders.
        common.g.Settings.PipelinePath = ""
        Dim Main As New form_SalesOffice
        Main.WindowState = FormWindowState.Normal
        Main.Show()
        Application.DoEvents()
        ' The window's log keeps what the tests log in a temp folder.
        common.g.Storage.LogDisplay.Open(Path.Combine(TempFolder(), "Activity.csv"))
        Return Main
    End Function

    Private Shared Function NewDeal(ByVal Price As Decimal, ByVal Expected As Date) As cls_Opportunity
        Dim Deal As New cls_Opportunity
        Deal.Price = Price
        Deal.ExpectedDate = Expected
        Return Deal
    End Function

    <Fact>
    Public Sub MainWindowJoinsItsScreensToThePipelineAndShowsItsTabs()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Assert.Same(Find(Of control_Pipeline_Display)(Main, "pipeline_Deals"), common.Current_Pipeline.DealDisplay)
            Assert.Same(Find(Of control_Contact_Display)(Main, "Control_Contact_Display1"), common.Current_Pipeline.ContactDisplay)
            Assert.NotNull(common.Current_Pipeline.CalendarDisplay)
            Assert.NotNull(common.Current_Pipeline.TaskDisplay)
            Assert.NotNull(common.Current_Pipeline.LogDisplay)
            Assert.Same(common.Current_Pipeline.LogDisplay, common.g.Storage.LogDisplay)

            Dim Ribbon As RibbonControl = Find(Of RibbonControl)(Main, "RibbonControl_Main")
            Dim Tabs As New List(Of String)
            For Each Item As BaseItem In Ribbon.Items
                If TypeOf Item Is RibbonTabItem Then Tabs.Add(Item.Text)
            Next
            For Each Name As String In {"Home", "Contacts", "Deals", "Calendar", "Calling", "Prospecting"}
                Assert.Contains(Name, Tabs)
            Next
            ' The deals screen's ribbon bars were merged onto the Deals tab.
            Assert.NotEmpty(Find(Of Control)(Main, "RibbonPanel1").Controls.Find("RibbonBar_Deals", True))
            Assert.Empty(ScreenErrors)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DealCreatedInTheDealsScreenReachesTheDashboard()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Deals As control_Pipeline_Display = Find(Of control_Pipeline_Display)(Main, "pipeline_Deals")
            Dim Deal As cls_Opportunity = NewDeal(1234, Today.AddMonths(1))
            ' What the deal editor's save calls in the deals screen.
            GetType(control_Pipeline_Display).GetMethod("Item_Added", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Deals, {Deal})
            Assert.True(common.Current_Pipeline.Opportunities.ContainsKey(Deal.ID))
            Assert.StartsWith(FormatCurrency(1234, 0) & " expected", Find(Of control_Forecast)(Main, "Control_Forecast1").Text)
            Assert.Contains("Open: ", Find(Of control_Deal_Radar)(Main, "Control_Category_Radar1").Text)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StyleButtonsRecolourTheRibbon()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Ribbon As RibbonControl = Find(Of RibbonControl)(Main, "RibbonControl_Main")
            Dim Style As BaseItem = Nothing
            For Each Item As BaseItem In Ribbon.Items
                If Item.Name = "rbtn_Style" Then Style = Item
            Next
            For Each Item As BaseItem In Style.SubItems
                If Item.Name = "rbtn_Style_Office2007Silver" Then Item.RaiseClick()
            Next
            Assert.Equal(Rendering.eOffice2007ColorScheme.Silver, Ribbon.Office2007ColorTable)
            For Each Item As BaseItem In Style.SubItems
                If Item.Name = "rbtn_Style_Office2007Blue" Then Item.RaiseClick()
            Next
            Assert.Equal(Rendering.eOffice2007ColorScheme.Blue, Ribbon.Office2007ColorTable)
        Finally
            Main.Dispose()
        End Try
    End Sub

    ''' <summary>Types the text as the window system delivers keys: to the control that holds the focus.</summary>
    Friend Shared Sub TypeKeys(ByVal Main As Control, ByVal Text As String)
        Dim WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim All As New List(Of Control) From {Main}
        Dim i As Integer = 0
        While i < All.Count
            All.AddRange(All(i).Controls.Cast(Of Control))
            i += 1
        End While
        Dim Focused As Control = All.Single(Function(c) c.Focused)
        For Each Ch As Char In Text
            WndProc.Invoke(Focused, New Object() {Message.Create(Focused.Handle, &H102, New IntPtr(AscW(Ch)), New IntPtr(1))})
        Next
    End Sub

    <Fact>
    Public Sub CallingTabShowsTheCallingScreen()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Ribbon As RibbonControl = Find(Of RibbonControl)(Main, "RibbonControl_Main")
            For Each Item As BaseItem In Ribbon.Items
                If Item.Text = "Calling" Then Item.RaiseClick()
            Next
            Application.DoEvents()
            Dim Calling As control_Calling = Find(Of control_Calling)(Main, "Control_Calling1")
            Assert.True(Calling.Visible)
            ' Keys typed after a change of the ribbon tab do not reach the first-name box that the tab hides.
            Dim First As Control = Find(Of Control)(Calling, "TextBox_First")
            First.Focus()
            TypeKeys(Main, "Ben1")
            For Each Item As BaseItem In Ribbon.Items
                If Item.Text = "Contacts" Then Item.RaiseClick()
            Next
            TypeKeys(Main, "2")
            Assert.Equal("Ben1", First.Text)
            Assert.Empty(ScreenErrors)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DealsLetterButtonOpensTheWordManager()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Letter As ButtonItem = CType(GetType(form_Sales).GetField("_rbtn_Deals_Letter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Main), ButtonItem)
            Letter.RaiseClick()
            Dim WordManager As Form = Application.OpenForms.OfType(Of form_WordManager).Single()
            WordManager.Dispose()
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DueAppointmentIsRemindedWhenTheWindowOpens()
        common.g.Desktop.Folder = TempFolder()
        common.g.Appointments_Load_Was_Attempted = True
        common.Current_Appointments.Clear()
        Dim Due As New cls_Appointment
        Due.Subject = "Call back Smith"
        Due.Start = Now.AddMinutes(10)
        Due.Duration = 30
        Due.ReminderSet = True
        Due.ReminderMinutesBeforeStart = 15
        Assert.True(Due.Add(), Due.ErrorMessage)
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Reminders As form_Reminder = Application.OpenForms.OfType(Of form_Reminder).Single()
            Assert.Equal("Appointment Reminders [1]...", Reminders.Text)
            Reminders.Dispose()
        Finally
            Main.Dispose()
            Due.Delete()
        End Try
    End Sub

    ''' <summary>A button of the main window's ribbon, by its designer name (a WithEvents field).</summary>
    Private Shared Function Button(ByVal Owner As form_Sales, ByVal Name As String) As ButtonItem
        Return CType(GetType(form_Sales).GetField("_" & Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Owner), ButtonItem)
    End Function

    ''' <summary>Picks a ribbon tab as a click on it does.</summary>
    Private Shared Sub ShowTab(ByVal Main As Form, ByVal Name As String)
        For Each Item As BaseItem In Find(Of RibbonControl)(Main, "RibbonControl_Main").Items
            If Item.Text = Name Then Item.RaiseClick()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Enters a subject in a task or appointment form and presses its OK.</summary>
    Private Shared Sub SaveWithSubject(ByVal Editor As Form, ByVal Subject As String)
        Editor.Controls.Find("txt_Subject", True)(0).Text = Subject
        CType(Editor.Controls.Find("btn_OK", True)(0), System.Windows.Forms.Button).PerformClick()
    End Sub

    ''' <summary>The first column's texts of a screen's list.</summary>
    Private Shared Function ListTexts(ByVal Screen As Control) As List(Of String)
        Return Find(Of ListView)(Screen, "ListView_Items").Items.Cast(Of ListViewItem).Select(Function(Item) Item.Text).ToList
    End Function

    <Fact>
    Public Sub InstalledCampaignIsLoadedWhenTheWindowOpens()
        Dim InstalledBefore As String = cls_Campaign.InstalledFileName
        cls_Campaign.InstalledFileName = Path.Combine(TempFolder(), "installed.campaign")
        common.Current_Campaign = New cls_Campaign
        common.Current_Campaign.Name = "Spring calls"
        common.Current_Campaign.Script1Name = "Gatekeeper"
        Assert.True(common.Current_Campaign.Install())
        ' As after a restart.
        common.Current_Campaign = New cls_Campaign
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Assert.Equal("Spring calls", common.Current_Campaign.Name)
            ShowTab(Main, "Calling")
            Assert.Equal("Gatekeeper", Find(Of control_Script_Panel)(Main, "Control_Script_Panel4").TitleText)
        Finally
            Main.Dispose()
            cls_Campaign.InstalledFileName = InstalledBefore
            common.Current_Campaign = New cls_Campaign
        End Try
    End Sub

    <Fact>
    Public Sub InstalledFieldDefinitionIsAppliedWhenTheWindowOpens()
        g.Contact_Template.Label(201) = "Cloud field X"
        Directory.CreateDirectory(Path.GetDirectoryName(g.Contact_Template.InstalledTemplateFilename()))
        Assert.True(g.Contact_Template.Install(g.Deal_Template))
        ' As after a restart.
        g.Contact_Template.SetContactFieldProperties()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Assert.Equal("Cloud field X", g.Contact_Template.Label(201))
        Finally
            Main.Dispose()
            File.Delete(g.Contact_Template.InstalledTemplateFilename())
            g.Contact_Template.SetContactFieldProperties()
            g.Deal_Template.SetDealFieldProperties()
        End Try
    End Sub

    <Fact>
    Public Sub OptionsTemplateAndCampaignResetsReachTheScreens()
        Dim InstalledBefore As String = cls_Campaign.InstalledFileName
        cls_Campaign.InstalledFileName = Path.Combine(TempFolder(), "installed.campaign")
        common.Current_Campaign.Script1Name = "Gatekeeper"
        CType(g.Contact_Template.SortedColumns()(0), cls_FieldProperty).Label = "Renamed"
        CType(g.Deal_Template.SortedColumns()(0), cls_FieldProperty).Label = "Renamed"
        Dim Company As Integer = cls_ItemList.cls_Field.Properties_Contact.Company
        g.Contact_Template.Label(Company) = "Firm name"
        Dim Main As form_SalesOffice = ShowMainWindow()
        Dim Deals As control_Pipeline_Display = Find(Of control_Pipeline_Display)(Main, "pipeline_Deals")
        Dim Calling As Control = Find(Of Control)(Main, "Control_Calling1")
        Dim Countries As Integer = Find(Of ComboBox)(Calling, "cbo_Country").Items.Count
        Dim TemplateLoaded As Integer = 0
        AddHandler Deals.TemplateLoaded, Sub(TheTemplate) TemplateLoaded += 1
        ' In the Options dialog: Reset campaign, Reset template, answering their messages, then close it.
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                    Dim Options As form_Options = Application.OpenForms.OfType(Of form_Options).FirstOrDefault
                                    If Options Is Nothing OrElse Options.Tag IsNot Nothing Then Return
                                    Options.Tag = "reset"
                                    ' Outside this tick, so that the tick can answer the messages meanwhile.
                                    Options.BeginInvoke(Sub()
                                                            For Each Handler As String In {"rbtn_Campaign_Reset_Click", "rbtn_Template_Reset_Click"}
                                                                GetType(form_Options).GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Options, {Nothing, EventArgs.Empty})
                                                            Next
                                                            Options.Close()
                                                        End Sub)
                                End Sub
        Try
            ShowTab(Main, "Calling")
            Answer.Start()
            Button(Main, "rbtn_Home_Options").RaiseClick()
            Answer.Stop()
            Assert.Equal("Contact", Find(Of control_Script_Panel)(Main, "Control_Script_Panel4").TitleText)
            Assert.NotEqual("Renamed", Find(Of ListView)(Find(Of Control)(Main, "Control_Contact_Display1"), "ListView_Items").Columns(0).Text)
            Assert.NotEqual("Renamed", Find(Of ListView)(Deals, "ListViewEx1").Columns(0).Text)
            Assert.True(TemplateLoaded > 0)
            ' The calling screen is relabelled, and its choices are the template's, once.
            Assert.Equal(g.Contact_Template.Label(Company), Find(Of Controls.TextBoxX)(Calling, "TextBox_Company").WatermarkText)
            Assert.Equal(Countries, Find(Of ComboBox)(Calling, "cbo_Country").Items.Count)
        Finally
            Answer.Dispose()
            Main.Dispose()
            cls_Campaign.InstalledFileName = InstalledBefore
            common.Current_Campaign = New cls_Campaign
            g.Contact_Template.SetContactFieldProperties()
            g.Deal_Template.SetDealFieldProperties()
        End Try
    End Sub

    <Fact>
    Public Sub TaskAndAppointmentMadeOnTheContactsScreenShowOnHome()
        common.g.Desktop.Folder = TempFolder()
        common.g.Appointments_Load_Was_Attempted = True
        common.Current_Appointments.Clear()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Button(Main, "rbtn_Deals_Task_New").RaiseClick()
            SaveWithSubject(Application.OpenForms.OfType(Of form_Task).Single(), "Call Smith")
            Find(Of control_Contact_Display)(Main, "Control_Contact_Display1").Appointment_Create_New()
            SaveWithSubject(Application.OpenForms.OfType(Of form_Appointment).Single(), "Meet Smith")
            Assert.Contains("Call Smith", ListTexts(Find(Of Control)(Main, "Control_Task_Display1")))
            Assert.Contains("Meet Smith", ListTexts(Find(Of Control)(Main, "Control_Appointment_List_Dashboard")))
        Finally
            Main.Dispose()
            common.Current_Appointments.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub DealsNewAppointmentAndCallOpenForTheSelectedDealNotTheSelectedContact()
        common.Current_Pipeline = New cls_Pipeline
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Rita As New cls_Contact With {.Name_First = "Rita", .Name_Surname = "Hale"}
            common.Current_Pipeline.ContactAdd(Rita)
            Dim Contacts As control_Contact_Display = Find(Of control_Contact_Display)(Main, "Control_Contact_Display1")
            Contacts.Display_Items()
            Contacts.SelectItems(New ArrayList From {Rita.ID})
            Dim Deals As control_Pipeline_Display = Find(Of control_Pipeline_Display)(Main, "pipeline_Deals")
            Dim Deal As cls_Opportunity = NewDeal(100, Today)
            common.Current_Pipeline.Opportunities.Add(Deal.ID, Deal)
            Deals.Display_Items()
            Deals.SelectItems(New ArrayList From {Deal.ID})
            Button(Main, "rbtn_Deals_Appointment_Item_New").RaiseClick()
            Dim Appointment As form_Appointment = Application.OpenForms.OfType(Of form_Appointment).Single()
            Assert.Equal(Deal.ID, CType(CType(Appointment.Controls.Find("lst_Links", True)(0), ListBox).Items(0), cls_Link).Location)
            Appointment.Dispose()
            Button(Main, "rbtn_Deals_Task_Call").RaiseClick()
            Dim Task As form_Task = Application.OpenForms.OfType(Of form_Task).Single()
            Assert.Equal({Deal.ID}, CType(Task.Controls.Find("lst_Links", True)(0), ListBox).Items.Cast(Of cls_Link).Select(Function(l) l.Location).ToArray)
            Task.Dispose()
        Finally
            Main.Dispose()
            common.Current_Pipeline = New cls_Pipeline
        End Try
    End Sub

    <Fact>
    Public Sub ForecastShowsTheMonthsThatFitWhenTheDealsPanelNarrows()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Find(Of Control)(Main, "ExpandablePanel_Deals").Width -= 150
            Dim Forecast As control_Forecast = Find(Of control_Forecast)(Main, "Control_Forecast1")
            Dim Fit As Integer = Math.Max(3, Math.Min(25, Find(Of Control)(Main, "ExpandablePanel_Forecast").Width \ 30))
            Assert.Equal(Fit, Forecast.EndMonth - Forecast.StartMonth + 1)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DashboardShowsTheRevenueTotalsOfAPipelineWithTwoDeals()
        Dim Leads As New cls_Pipeline
        For Each Deal As cls_Opportunity In {NewDeal(1000, Today), NewDeal(500, Today)}
            Leads.Opportunities.Add(Deal.ID, Deal)
        Next
        Dim Dashboard As New control_Dashboard
        Dashboard.Leads = Leads
        Dashboard.Developing = New cls_Pipeline
        Dashboard.Completed = New cls_Pipeline
        Dashboard.Initialize_Totals()
        Assert.Equal(FormatCurrency(1500, 0) & " in 2 items", Dashboard.ExpandablePanel.TitleText)
    End Sub

End Class
