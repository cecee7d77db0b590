Imports System.IO
Imports System.Reflection
Imports MinoNix
Imports Xunit

''' <summary>The deals screen's jobs, run through control_Pipeline_Display, form_Deal and cls_Pipeline.</summary>
<Collection("Current_Pipeline")>
Public Class DealsTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "DealsTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Host As New Form

    Public Sub New()
        Directory.CreateDirectory(Folder)
        common.Current_Pipeline = New cls_Pipeline
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is form_Deal Then f.Close()
        Next
        Host.Close()
        For Each f In Directory.GetFiles(Folder)
            File.SetAttributes(f, FileAttributes.Normal)
        Next
        Directory.Delete(Folder, True)
    End Sub

    Private Shared Function NewDeal(ByVal Name As String, ByVal Expected As Date) As cls_Opportunity
        Dim d As New cls_Opportunity
        d.Name = Name
        d.ExpectedDate = Expected
        Return d
    End Function

    ''' <summary>The deals screen on a shown form, listing the given deals of Current_Pipeline.</summary>
    Private Function Screen(ByVal ParamArray Deals() As cls_Opportunity) As control_Pipeline_Display
        For Each d In Deals
            Current_Pipeline.Opportunities.Add(d.ID, d)
        Next
        Dim s As New control_Pipeline_Display With {.Dock = DockStyle.Fill}
        Host.Controls.Add(s)
        s.Display_Items()
        Return s
    End Function

    Private Shared Function Member(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Target)
    End Function

    Private Shared Sub Click(ByVal Target As Object, ByVal Button As String)
        Member(Target, Button).RaiseClick()
    End Sub

    Private Shared Sub CallPrivate(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Sub

    Private Shared Function OpenEditor() As form_Deal
        Return Application.OpenForms.OfType(Of form_Deal)().Last()
    End Function

    Private Function SavedPipeline(ByVal FileName As String, ByVal ParamArray Deals() As cls_Opportunity) As String
        Dim p As New cls_Pipeline
        For Each d In Deals
            p.Opportunities.Add(d.ID, d)
        Next
        Dim FullName As String = Path.Combine(Folder, FileName)
        Assert.True(p.Save(FullName), p.ErrorMessage)
        Return FullName
    End Function

    <Fact>
    Public Sub NewDealButton_SavesTheDealIntoPipelineAndList()
        Dim s = Screen()
        Click(s, "rbtn_Action_New")
        Dim f = OpenEditor()
        f.FieldText(1) = "Printer upgrade"
        Assert.True(f.Save())
        Assert.Equal(1, Current_Pipeline.DealCount)
        Assert.Equal(1, s.ListViewEx1.Items.Count)
    End Sub

    <Fact>
    Public Sub AtTheMainWindowsOpeningSize_TheDealsTabsBarsFitAndTheCollapsedClipboardCopiesTheDeal()
        common.g.Settings.PipelinePath = ""
        Dim Main As New form_SalesOffice With {.WindowState = FormWindowState.Normal}
        Main.Show()
        Application.DoEvents()
        Try
            common.g.Storage.LogDisplay.Open(Path.Combine(Folder, "Activity.csv"))
            CType(Main.Controls.Find("RibbonControl_Main", True)(0), DevComponents.DotNetBar.RibbonControl).Items.Cast(Of DevComponents.DotNetBar.BaseItem).Single(Function(t) t.Text = "Deals").RaiseClick()
            Application.DoEvents()
            Dim d = NewDeal("A", Today)
            Current_Pipeline.Opportunities.Add(d.ID, d)
            Dim s = CType(Main.Controls.Find("pipeline_Deals", True)(0), control_Pipeline_Display)
            s.Display_Items()
            s.SelectItems(New ArrayList From {d.ID})
            ' The Deals bar (New, Change, Delete) does not overflow; the bars before it collapse so that it fits.
            Dim DealsBar = Main.Controls.Find("RibbonBar_Deals", True)(0)
            Assert.InRange(DealsBar.Right, 1, DealsBar.Parent.ClientSize.Width)
            Dim Clipboard = CType(Main.Controls.Find("RibbonBar_Clipboard", True)(0).Controls.OfType(Of ToolStrip).Single(Function(t) t.Visible).Items(0), ToolStripDropDownItem)
            Clipboard.ShowDropDown()
            Clipboard.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Copy").PerformClick()
            Assert.Equal(1, g.Clipboard.DealCount)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DealWithoutName_IsRefusedAndNothingIsAdded()
        Dim s = Screen()
        s.Item_Add()
        Dim f = OpenEditor()
        Assert.False(f.Save())
        Assert.NotEqual("", f.ErrorMessage)
        Assert.Equal(0, Current_Pipeline.DealCount)
    End Sub

    <Fact>
    Public Sub CancelInTheEditor_LeavesTheDealUnchanged()
        Dim d = NewDeal("Old name", Today)
        Dim s = Screen(d)
        s.Item_Edit(d.ID)
        Dim f = OpenEditor()
        f.FieldText(1) = "New name"
        f.CancelButton.PerformClick()
        Assert.Equal(DialogResult.Cancel, f.DialogResult)
        Assert.Equal("Old name", d.Name)
    End Sub

    <Fact>
    Public Sub EditDeal_ChangesPipelineAndList()
        Dim d = NewDeal("Old name", Today)
        Dim s = Screen(d)
        s.Item_Edit(d.ID)
        Dim f = OpenEditor()
        f.FieldText(1) = "New name"
        Assert.True(f.Save())
        Assert.Equal("New name", CType(Current_Pipeline.Opportunities(d.ID), cls_Opportunity).Name)
        Assert.Contains(s.ListViewEx1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(i) i.Text = "New name")
    End Sub

    <Fact>
    Public Sub ConclusionPickedInTheEditor_IsTheDealsState()
        Dim d = NewDeal("A", Today)
        Dim s = Screen(d)
        s.Item_Edit(d.ID)
        OpenEditor().FieldText(217) = "Won - Price"
        Assert.True(OpenEditor().Save())
        Assert.Equal(cls_Opportunity.OpportunityState.Won, d.State)
    End Sub

    <Fact>
    Public Sub DeleteDeals_RemovesThemFromPipelineAndList_AndAnEmptyListDeletesNothing()
        Dim a = NewDeal("A", Today), b = NewDeal("B", Today)
        Dim s = Screen(a, b)
        s.Item_Delete(New ArrayList From {a.ID})
        Assert.False(Current_Pipeline.Opportunities.ContainsKey(a.ID))
        Assert.Equal(1, s.ListViewEx1.Items.Count)
        s.Item_Delete(New ArrayList)
        Assert.Equal(1, Current_Pipeline.DealCount)
    End Sub

    <Fact>
    Public Sub SaveAndOpen_KeepTheDealsFields()
        Dim d = NewDeal("Service contract", New Date(2026, 3, 14))
        d.Product = "Support"
        d.Price = 1200
        d.Quantity = 3
        Dim s = Screen(d)
        Current_Pipeline.Location = Path.Combine(Folder, "deals.pipeline")
        s.Pipeline_Save(Current_Pipeline, False)
        Current_Pipeline = New cls_Pipeline
        Assert.True(s.Pipeline_Open(Path.Combine(Folder, "deals.pipeline")))
        Dim back = CType(Current_Pipeline.Opportunities(d.ID), cls_Opportunity)
        Assert.Equal("Service contract", back.Name)
        Assert.Equal("Support", back.Product)
        Assert.Equal(1200D, back.Price)
        Assert.Equal(3D, back.Quantity)
        Assert.Equal(New Date(2026, 3, 14), back.ExpectedDate.Date)
        Assert.Equal(1, s.ListViewEx1.Items.Count)
    End Sub

    <Fact>
    Public Sub ReadOnlyPipelineFile_IsNotSaved()
        Dim FileName = SavedPipeline("locked.pipeline", NewDeal("A", Today))
        Dim s = Screen()
        Assert.True(s.Pipeline_Open(FileName))
        File.SetAttributes(FileName, FileAttributes.ReadOnly)
        Dim Before = File.ReadAllText(FileName)
        Current_Pipeline.Opportunities.Add("x", NewDeal("B", Today))
        s.Pipeline_Save(Current_Pipeline, False)
        Assert.Equal(Before, File.ReadAllText(FileName))
    End Sub

    <Fact>
    Public Sub ChangesWhoseSaveFails_StayOpenAtCloseAndAtNew()
        Dim s = Screen(NewDeal("A", Today))
        Current_Pipeline.Dirty = True
        Dim Changed = Current_Pipeline
        ' Yes to saving; the pipeline has no file, so the save fails (Close) or its Save As is cancelled (New).
        WithDialogs(Sub() s.PipelineClose(), Function(f) DialogResult.Yes)
        Assert.Same(Changed, Current_Pipeline)
        WithDialogs(Sub() s.Pipeline_New(), Function(f) If(f.Text.StartsWith("N e w"), DialogResult.Yes, DialogResult.Cancel))
        Assert.Same(Changed, Current_Pipeline)
    End Sub

    <Fact>
    Public Sub MergeDeals_AddsTheDealsOfEachFile()
        Dim One = SavedPipeline("one.pipeline", NewDeal("A", Today))
        Dim Two = SavedPipeline("two.pipeline", NewDeal("B", Today))
        Dim s = Screen(NewDeal("Mine", Today))
        s.Pipeline_Merge(New String() {One, Two})
        Assert.Equal(3, Current_Pipeline.DealCount)
    End Sub

    <Fact>
    Public Sub MergeOfANewerCopy_IsListedAndLeftToSave()
        Dim d = NewDeal("Old name", Today)
        Dim s = Screen(d)
        Dim Newer = NewDeal("New name", Today)
        Newer.ID = d.ID
        Newer.LastModified = Now.AddDays(1)
        s.Pipeline_Merge(New String() {SavedPipeline("newer.pipeline", Newer)})
        Assert.True(Current_Pipeline.Dirty)
        Assert.Contains(s.ListViewEx1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(i) i.Text = "New name")
    End Sub

    <Fact>
    Public Sub ExportDeals_WritesAHeaderAndOneLineADeal()
        Dim s = Screen(NewDeal("A", Today), NewDeal("B", Today))
        Dim FileName = Path.Combine(Folder, "deals.csv")
        Assert.True(Current_Pipeline.ExportDeals(FileName, ",", s.ItemKeys))
        Assert.Equal(3, File.ReadAllLines(FileName).Length)
    End Sub

    <Fact>
    Public Sub CutCopyPaste_MoveDealsBetweenPipelines()
        Dim a = NewDeal("A", Today)
        Dim s = Screen(a, NewDeal("B", Today))
        s.SelectItems(New ArrayList From {a.ID})
        Click(s, "rbtn_Action_Copy1")
        Assert.Equal(1, g.Clipboard.DealCount)
        Click(s, "rbtn_Action_Cut1")
        Assert.Equal(1, Current_Pipeline.DealCount)
        Current_Pipeline = New cls_Pipeline
        Click(s, "rbtn_Action_Paste1")
        Assert.Equal(1, Current_Pipeline.DealCount)
        Assert.Equal(1, s.ListViewEx1.Items.Count)
    End Sub

    <Fact>
    Public Sub ThisWeekShortcut_ShowsOnlyThisWeeksDeals()
        Dim s = Screen(NewDeal("This week", Today), NewDeal("Later", Today.AddDays(40)), NewDeal("Earlier", Today.AddDays(-40)))
        Click(s, "rbtn_Shortcut_ThisWeek")
        Assert.Equal(1, s.ListViewEx1.Items.Count)
        Click(s, "rbtn_Shortcut_Reset")
        Assert.Equal(3, s.ListViewEx1.Items.Count)
    End Sub

    <Fact>
    Public Sub FindAndFilter_ByStatusRatingProgressAndText()
        Dim Won = NewDeal("Printer upgrade", Today), Open = NewDeal("Service", Today)
        Won.Won = True
        Won.Rating = 4
        Open.Rating = 1
        Open.Progress = 75
        Dim s = Screen(Won, Open)
        Click(s, "rbtn_Shortcut_ViewWonDeals")
        Assert.Equal(Won.ID, s.ListViewEx1.Items.Cast(Of ListViewItem).Single().Tag)
        Click(s, "rbtn_Shortcut_Reset")
        Member(s, "Rating_Select_To").Rating = 5
        Member(s, "Rating_Select_From").Rating = 3
        Click(s, "rbtn_Rating_Select")
        Assert.Equal(New ArrayList From {Won.ID}, s.SelectedItemKeys)
        Click(s, "rbtn_select_unselect_all")
        Member(s, "SliderItemTo").Value = 100
        Member(s, "SliderItemFrom").Value = 50
        Click(s, "rbtn_Progress_Select")
        Assert.Equal(New ArrayList From {Open.ID}, s.SelectedItemKeys)
        Click(s, "rbtn_select_unselect_all")
        Member(s, "txt_search_text").TextBox.Text = "Printer"
        CallPrivate(s, "txt_search_text_ButtonCustomClick", s, EventArgs.Empty)
        Assert.Equal(New ArrayList From {Won.ID}, s.SelectedItemKeys)
    End Sub

    <Fact>
    Public Sub SharedPipeline_LocksTheDealWhileItIsEdited_AndAnotherUsersLockRefusesIt()
        Dim d = NewDeal("A", Today), Other = NewDeal("B", Today)
        Dim FileName = SavedPipeline("shared.pipeline", d, Other)
        Dim s = Screen()
        Assert.True(s.Pipeline_Open(FileName, True))
        s.Item_Edit(d.ID)
        Assert.Single(Directory.GetFiles(Folder, d.ID & ".*.pipelinelock"))
        OpenEditor().Close()
        Assert.Empty(Directory.GetFiles(Folder, d.ID & ".*.pipelinelock"))

        File.WriteAllText(Path.Combine(Folder, Other.ID & ".shared.pipelinelock"), "someone else")
        Dim Refused As Boolean = False
        AddHandler s.LockFailure, Sub() Refused = True
        s.Item_Edit(Other.ID)
        Assert.True(Refused)
        Assert.Empty(Application.OpenForms.OfType(Of form_Deal)())
    End Sub

    <Fact>
    Public Sub ExpectedDateCalendar_SetsTheDateOfTheSelectedDeals()
        Dim Log As New control_Log
        Log.Open(Path.Combine(Folder, "log.csv"))
        g.Storage.LogDisplay = Log
        Dim d = NewDeal("A", Today)
        Dim s = Screen(d)
        s.SelectItems(New ArrayList From {d.ID})
        Dim Calendar = Member(s, "MonthCalendarItem4")
        Calendar.SelectedDate = New Date(2027, 2, 1)
        CallPrivate(s, "MonthCalendarItem1_DateSelected", Calendar, Nothing)
        Assert.Equal(New Date(2027, 2, 1), d.ExpectedDate.Date)
    End Sub

    <Fact>
    Public Sub MergeIntoCompletedDeals_AsksTheCloseDate_AndWonLostIsTheDealsState()
        Dim s = Screen()
        s.Type = control_Pipeline_Display.PipelineType.Completed
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of formOpportunityClose)().ToList()
                                        Answer.Stop()
                                        f.dateClosing.Value = New Date(2026, 1, 15)
                                        f.AcceptButton.PerformClick()
                                    Next
                                End Sub
        Answer.Start()
        Dim d = NewDeal("A", Today)
        s.Pipeline_Merge(New String() {SavedPipeline("won.pipeline", d)})
        Assert.Equal(New Date(2026, 1, 15), CType(Current_Pipeline.Opportunities(d.ID), cls_Opportunity).ExpectedDate.Date)

        d.State = cls_Opportunity.OpportunityState.Lost
        Assert.True(d.IsClosed_And_Lost)
        Assert.True(d.Lost)
        d.State = cls_Opportunity.OpportunityState.Engaged
        Assert.False(d.IsClosed)
        Assert.Equal(cls_Opportunity.OpportunityState.Engaged, d.State)
    End Sub

    <Fact>
    Public Sub OlderDealEditor_ShowsTheDealAndGivesItBack()
        Dim d = NewDeal("Old editor", Today)
        d.State = cls_Opportunity.OpportunityState.Won
        Dim f As New form_Edit
        f.Opportunity = d
        f.Show()
        Dim back = f.Opportunity
        f.Close()
        Assert.Equal("Old editor", back.Name)
        Assert.Equal(cls_Opportunity.OpportunityState.Won, back.State)
    End Sub
End Class
