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

    Private Shared Function Find(Of T As Class)(ByVal Main As Form, ByVal Name As String) As T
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

    <Fact>
    Public Sub CallingTabShowsTheCallingScreen()
        Dim Main As form_SalesOffice = ShowMainWindow()
        Try
            Dim Ribbon As RibbonControl = Find(Of RibbonControl)(Main, "RibbonControl_Main")
            For Each Item As BaseItem In Ribbon.Items
                If Item.Text = "Calling" Then Item.RaiseClick()
            Next
            Application.DoEvents()
            Assert.True(Find(Of control_Calling)(Main, "Control_Calling1").Visible)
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
