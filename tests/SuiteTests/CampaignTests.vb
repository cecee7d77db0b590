Imports System.IO
Imports System.Reflection
Imports MinoNix
Imports Xunit
Imports PC = MinoNix.cls_ItemList.cls_Field.Properties_Contact

''' <summary>
''' Campaigns and calling: the campaign file, the installed campaign, the calling screen (scripts,
''' call results, Skype links) and the administrator's Campaign tab (behind its licence gate, so
''' its control is built as the main window builds it).
''' </summary>
<Collection("Campaign")>
Public Class CampaignTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "CampaignTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly InstalledBefore As String = cls_Campaign.InstalledFileName
    ''' <summary>The activity log of these tests.</summary>
    Private ReadOnly LogFile As String = Path.Combine(Folder, "Activity.csv")

    Public Sub New()
        Directory.CreateDirectory(Folder)
        cls_Campaign.InstalledFileName = Path.Combine(Folder, "installed.campaign")
        common.Current_Campaign = New cls_Campaign
        common.Current_Pipeline = New cls_Pipeline
        g.Storage.LogDisplay = New control_Log
        g.Storage.LogDisplay.Open(LogFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        cls_Campaign.InstalledFileName = InstalledBefore
        common.Current_Campaign = New cls_Campaign
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

    ''' <summary>A control of a screen by its designer name (a WithEvents field is a property).</summary>
    Private Shared Function Field(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    Private Shared Sub CallPrivate(ByVal Owner As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        Owner.GetType.GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Owner, Args)
    End Sub

    ''' <summary>Shows a control on a form, as its screen does, so that its Load runs.</summary>
    Private Shared Function Hosted(Of T As Control)(ByVal TheControl As T) As T
        Dim Host As New Form With {.Width = 1100, .Height = 800}
        TheControl.Dock = DockStyle.Fill
        Host.Controls.Add(TheControl)
        Host.Show()
        Application.DoEvents()
        Return TheControl
    End Function

    ''' <summary>Answers each message box that the code shows while Action runs.</summary>
    Private Shared Sub AnsweringMessageBoxes(ByVal Action As Action)
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        Answer.Start()
        Try
            Action()
        Finally
            Answer.Stop()
            Answer.Dispose()
        End Try
    End Sub

    Private Shared Function Result(ByVal Name As String) As cls_Call_Result
        Dim R As New cls_Call_Result
        R.NameOfResult = Name
        R.Description = "Asked to call back"
        R.RatingIsUsed = True
        R.Rating = 4
        R.ProgressIsUsed = False
        R.FieldIsUsed = True
        R.Field = PC.NextStep
        R.FieldValue = "Call back in May"
        R.UpdateDeleteNothing = cls_Call_Result.SaveAction.Update
        R.AdvanceAfterCall = False
        Return R
    End Function

    Private Shared Sub AddResult(ByVal TheCampaign As cls_Campaign, ByVal TheResult As cls_Call_Result)
        TheCampaign.Dataset.Results.Rows.Add(TheResult.RowOfResult(TheCampaign))
    End Sub

    Private Shared Function NewContact() As cls_Contact
        Dim C As New cls_Contact
        C.Name_First = "Ann"
        C.Name_Surname = "Baker"
        C.Data(PC.Company) = "Acme Supplies"
        common.Current_Pipeline.ContactAdd(C)
        Return C
    End Function

    ' A campaign saved to its file and opened again keeps its scripts and results.
    <Fact>
    Public Sub SavedCampaignReopensWithItsScriptsAndResults()
        Dim C As New cls_Campaign
        C.Name = "Spring offer"
        C.Version = "2"
        C.Script1 = "Hello «First», this is «USERNAME»."
        C.Script2Name = "Voicemail"
        C.Script3TextColor = Color.Navy
        C.Script3Backcolor = Color.FromArgb(255, 250, 240, 200)
        AddResult(C, Result("Call back"))
        Dim FileName As String = Path.Combine(Folder, "spring.campaign")
        Assert.True(C.SaveToFile(FileName), C.ErrorMessage)

        Dim Reopened As New cls_Campaign
        Assert.False(Reopened.IsLoaded)
        Assert.True(Reopened.LoadFromFile(FileName), Reopened.ErrorMessage)
        Assert.True(Reopened.IsLoaded)
        Assert.Equal(FileName, Reopened.PathName)
        Assert.Equal("Spring offer", Reopened.Name)
        Assert.Equal("2", Reopened.Version)
        Assert.Equal("Hello «First», this is «USERNAME».", Reopened.Script1)
        Assert.Equal("Voicemail", Reopened.Script2Name)
        Assert.Equal("Executive assistant", Reopened.Script3Name)
        Assert.Equal(Color.Navy.ToArgb, Reopened.Script3TextColor.ToArgb)
        Assert.Equal(Color.FromArgb(255, 250, 240, 200).ToArgb, Reopened.Script3Backcolor.ToArgb)
        Assert.True(Reopened.Script1TextColor.IsEmpty)

        Dim Back As New cls_Call_Result
        Back.RowLoad(Reopened.Dataset.Results.Rows(0))
        Assert.Equal("Call back", Back.NameOfResult)
        Assert.Equal(4, Back.Rating)
        Assert.False(Back.ProgressIsUsed)
        Assert.Equal(CInt(PC.NextStep), Back.Field)
        Assert.Equal("Call back in May", Back.FieldValue)

        ' The text that @Cloud stores gives the same campaign back.
        Dim FromText As New cls_Campaign
        Assert.True(FromText.LoadFromString(Reopened.ToString), FromText.ErrorMessage)
        Assert.Equal("Spring offer", FromText.Name)
        Assert.Equal(1, FromText.Dataset.Results.Rows.Count)
    End Sub

    <Fact>
    Public Sub AFileThatIsNotACampaignIsRefusedAndTheCampaignStaysAsItWas()
        Dim C As New cls_Campaign
        C.Name = "Kept"
        Dim NotACampaign As String = Path.Combine(Folder, "notes.campaign")
        File.WriteAllText(NotACampaign, "<notes><line>hello</line></notes>")
        Assert.False(C.LoadFromFile(NotACampaign))
        Assert.Contains("not a campaign", C.ErrorMessage)
        Assert.False(C.LoadFromFile(Path.Combine(Folder, "missing.campaign")))
        Assert.Contains("does not exist", C.ErrorMessage)
        Assert.False(C.LoadFromString(""))
        Assert.Equal("Kept", C.Name)
        Assert.Equal("", C.PathName)
        Assert.False(C.SaveToFile(""))
    End Sub

    ' Install the campaign on this computer; the programs load the installed one.
    <Fact>
    Public Sub InstalledCampaignIsTheOneLoadInstalledReads()
        Dim Fresh As New cls_Campaign
        Assert.False(Fresh.Load_Installed())
        Assert.Contains("No campaign is installed", Fresh.ErrorMessage)

        Dim C As New cls_Campaign
        C.Name = "Installed one"
        AddResult(C, Result("Not interested"))
        Assert.True(C.Install(), C.ErrorMessage)

        Dim Loaded As New cls_Campaign
        Loaded.PathName = "elsewhere.campaign"
        Assert.True(Loaded.Load_Installed(), Loaded.ErrorMessage)
        Assert.Equal("Installed one", Loaded.Name)
        Assert.Equal(1, Loaded.Dataset.Results.Rows.Count)
        ' The installed copy is not the user's file: a later Save asks where to save.
        Assert.Equal("", Loaded.PathName)
    End Sub

    ' The three scripts, personalised with the contact's fields and named by the campaign.
    <Fact>
    Public Sub CallingScreenShowsTheScriptsPersonalisedWithTheContactsFields()
        Dim FirstLabel As String = g.Contact_Template.Label(PC.First)
        Dim CompanyLabel As String = g.Contact_Template.Label(PC.Company)
        Assert.NotEqual("", FirstLabel)
        common.Current_Campaign.Script1 = "Good morning «" & FirstLabel & "»."
        common.Current_Campaign.Script2 = "Hi, a message for «" & FirstLabel & "» at «" & CompanyLabel & "»."
        common.Current_Campaign.Script3 = "May I speak to «" & FirstLabel & "»?"
        common.Current_Campaign.Script2Name = "Voicemail"

        Dim Screen As control_Calling = Hosted(New control_Calling)
        Screen.Display_Item(NewContact())

        Dim Panel1 As control_Script_Panel = Field(Of control_Script_Panel)(Screen, "Control_Script_Panel4")
        Dim Panel2 As control_Script_Panel = Field(Of control_Script_Panel)(Screen, "Control_Script_Panel5")
        Dim Panel3 As control_Script_Panel = Field(Of control_Script_Panel)(Screen, "Control_Script_Panel6")
        Assert.Equal("Good morning Ann.", Panel1.Controls.Find("txt_Script", True)(0).Text)
        Assert.Equal("Hi, a message for Ann at Acme Supplies.", Panel2.Controls.Find("txt_Script", True)(0).Text)
        Assert.Equal("May I speak to Ann?", Panel3.Controls.Find("txt_Script", True)(0).Text)
        Assert.Equal("Voicemail", Panel2.Controls.Find("lbl_Title", True)(0).Text)
    End Sub

    ' Applying a call result sets the contact's field and rating and writes the activity log.
    <Fact>
    Public Sub ApplyingACallResultSetsTheContactsFieldAndWritesTheLog()
        AddResult(common.Current_Campaign, Result("Call back"))

        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Contact As cls_Contact = NewContact()
        Screen.Display_Item(Contact)
        Dim Changed As cls_Contact = Nothing
        AddHandler Screen.Item_Changed, Sub(c) Changed = c

        Dim Tiles = Field(Of DevComponents.DotNetBar.ItemPanel)(Screen, "ItemPanelResults").Items
        Dim Tile = Tiles.Cast(Of DevComponents.DotNetBar.BaseItem).First(Function(t) t.Text = "Call back")
        Tile.RaiseClick()

        Assert.Equal("Call back in May", Contact.Data(PC.NextStep))
        Assert.Equal(4, Contact.Rating)
        Assert.Same(Contact, Changed)
        Assert.Contains("Contact call results", File.ReadAllText(LogFile))
    End Sub

    ' A Skype call link is formed from the number and handed on to open.
    <Fact>
    Public Sub SkypeCallLinkIsFormedFromThePhoneNumber()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Opened As New List(Of cls_Link)
        AddHandler Screen.OpenLink, Sub(l) Opened.Add(l)

        Screen.MakeSkypeCall(" +1 (202) 555-0143 ")
        Assert.Single(Opened)
        Assert.Equal("skype:+12025550143?call", Opened(0).Location)

        ' No number: nothing to call.
        Screen.MakeSkypeCall("  ")
        Assert.Single(Opened)
    End Sub

    ' The Results Wizard edits the campaign's call results and installs them on Finish.
    <Fact>
    Public Sub ResultsWizardSavesANewResultIntoTheCampaignAndInstallsIt()
        Dim Wizard As New form_ResultsWizard
        Wizard.Show()
        Application.DoEvents()
        Dim Editor As control_ResultsWizard = Field(Of control_ResultsWizard)(Wizard, "Control_ResultsWizard1")
        Editor.Display_Call_Results(Result("Sent brochure"))
        CallPrivate(Editor, "Wizard1_FinishButtonClick", Nothing, New System.ComponentModel.CancelEventArgs)

        Assert.Equal(DialogResult.OK, Wizard.DialogResult)
        Dim Row = CType(common.Current_Campaign.Dataset.Results.Rows(0), dataset_Campaign.ResultsRow)
        Assert.Equal("Sent brochure", Row.Name)
        Dim Installed As New cls_Campaign
        Assert.True(Installed.Load_Installed(), Installed.ErrorMessage)
        Assert.Equal(1, Installed.Dataset.Results.Rows.Count)
    End Sub

    <Fact>
    Public Sub LinksDisplayRefusesALinkWithoutLocationOrOneAlreadyListed()
        Dim Links As New control_Links_Display
        Dim Created As Integer = 0
        AddHandler Links.Link_Created, Sub(l) Created += 1
        Assert.True(Links.LinkAdd(New cls_Link("http://example.com", "Example", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)))
        Assert.False(Links.LinkAdd(New cls_Link("HTTP://EXAMPLE.COM", "Again", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)))
        Assert.False(Links.LinkAdd(New cls_Link(" ", "Blank", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)))
        Assert.Equal(1, Links.Links.Count)
        Assert.Equal(1, Created)
    End Sub

    <Fact>
    Public Sub BrowserShowsTheWebHelpAndKeepsItWhenTheLearningPagesAreMissing()
        Dim Browser As control_Browser = Hosted(New control_Browser)
        Browser.Help("www.minonix.com/userguides/index") = True
        Assert.True(Browser.Help("http://www.minonix.com/userguides/index"))
        Browser.ShowLearningResources(Path.Combine(Folder, "HelpResources", "index.htm"))
        Assert.True(Browser.Help("www.minonix.com/userguides/index"))
    End Sub

    ' The administrator's Campaign tab: new campaign, scripts, save as, open.
    <Fact>
    Public Sub AdministratorSavesANewCampaignAsAFileAndOpensItAgain()
        Dim Manager As SalesOfficeAdministrator.control_CampaignManager = Hosted(New SalesOfficeAdministrator.control_CampaignManager)
        Manager.CampaignNew()
        Field(Of DevComponents.DotNetBar.TextBoxItem)(Manager, "txt_CampaignName").Text = "Autumn calls"
        Dim Editor1 = Field(Of SalesOfficeAdministrator.control_ScriptEditor)(Manager, "Control_ScriptEditor1")
        ' Typing in the editor hands the script to the campaign.
        Field(Of Control)(Editor1, "txt_Script").Text = "Hello «First»"
        Field(Of Control)(Editor1, "ComboBoxRecipient").Text = "Decision maker"
        Dim FileName As String = Path.Combine(Folder, "autumn.campaign")
        AnsweringMessageBoxes(Sub() Manager.SaveAs(FileName))
        Assert.True(File.Exists(FileName))
        Assert.Equal(FileName, g.Campaign.PathName)
        Assert.False(Manager.IsDirty)

        Manager.CampaignNew()
        Assert.Equal("", Editor1.ScriptText)
        Manager.LoadCampaign(FileName)
        Assert.Equal("Autumn calls", Field(Of DevComponents.DotNetBar.TextBoxItem)(Manager, "txt_CampaignName").Text)
        Assert.Equal("Hello «First»", Editor1.ScriptText)
        Assert.Equal("Decision maker", Editor1.ScriptName)
        Assert.Same(common.Current_Campaign, g.Campaign)
    End Sub

    ' The script editor's Reset empties the script in the campaign, and Save As writes it so.
    <Fact>
    Public Sub AdministratorsScriptResetReachesTheCampaignThatSaveAsWrites()
        Dim Manager As SalesOfficeAdministrator.control_CampaignManager = Hosted(New SalesOfficeAdministrator.control_CampaignManager)
        Manager.CampaignNew()
        Dim Editor1 = Field(Of SalesOfficeAdministrator.control_ScriptEditor)(Manager, "Control_ScriptEditor1")
        Field(Of Control)(Editor1, "txt_Script").Text = "Hello «First»"
        CallPrivate(Editor1, "rbtn_reset_Click", Nothing, EventArgs.Empty)
        Assert.Equal("", g.Campaign.Script1)
        Dim FileName As String = Path.Combine(Folder, "reset.campaign")
        AnsweringMessageBoxes(Sub() Manager.SaveAs(FileName))
        Dim Saved As New cls_Campaign
        Assert.True(Saved.LoadFromFile(FileName))
        Assert.Equal("", Saved.Script1)
    End Sub

    ' Each new campaign leaves the script editor's insert-field menu with the template's fields once.
    <Fact>
    Public Sub AdministratorsInsertFieldMenuHoldsEachFieldOnceAfterNewCampaigns()
        Dim Manager As SalesOfficeAdministrator.control_CampaignManager = Hosted(New SalesOfficeAdministrator.control_CampaignManager)
        Manager.CampaignNew()
        Manager.CampaignNew()
        Dim Editor1 = Field(Of SalesOfficeAdministrator.control_ScriptEditor)(Manager, "Control_ScriptEditor1")
        Dim Fields = Field(Of DevComponents.DotNetBar.ButtonX)(Editor1, "rbtn_insertFields").SubItems
        Assert.Equal(Enumerable.Range(1, cls_Template.FieldCount).Count(Function(i) g.Contact_Template.Label(i).Length > 0), Fields.Count)
    End Sub

    ' Define a call result in the administrator; it goes into the campaign's results.
    <Fact>
    Public Sub AdministratorDefinesACallResultThatTheCampaignKeeps()
        Dim Manager As SalesOfficeAdministrator.control_CampaignManager = Hosted(New SalesOfficeAdministrator.control_CampaignManager)
        Manager.CampaignNew()
        CallPrivate(Manager, "rbtn_Results_New_Click", Nothing, EventArgs.Empty)
        Dim WrongNumber As cls_Call_Result = Result("Wrong number")
        WrongNumber.UpdateDeleteNothing = cls_Call_Result.SaveAction.Delete
        Manager.Display_Call_Results(WrongNumber)
        CallPrivate(Manager, "rbtn_Results_Save_Click", Nothing, EventArgs.Empty)

        Assert.Equal(1, g.Campaign.Dataset.Results.Rows.Count)
        Dim Back As New cls_Call_Result
        Back.RowLoad(g.Campaign.Dataset.Results.Rows(0))
        Assert.Equal("Wrong number", Back.NameOfResult)
        Assert.Equal(cls_Call_Result.SaveAction.Delete, Back.UpdateDeleteNothing)
        Assert.True(Manager.IsDirty)
    End Sub
    Private Shared Function CallPrivateFunction(ByVal Owner As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return Owner.GetType.GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Owner, Args)
    End Function

    ' Time a call and write its length into the contact's journal.
    <Fact>
    Public Sub CallTimerWritesTheCallLengthIntoTheJournal()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Screen.Display_Item(NewContact())
        CallPrivate(Screen, "rbtn_Time_Start_Click", Nothing, EventArgs.Empty)
        CallPrivate(Screen, "rbtn_TimeDocument_Click", Nothing, EventArgs.Empty)
        Dim Journal As String = Field(Of Control)(Screen, "Control_JournalZero").Text
        Assert.Contains("Length: 00:00:0", Journal)
    End Sub

    ' A colleague of the shown contact: same company, no name, added to the pipeline.
    <Fact>
    Public Sub ColleagueOfTheContactKeepsTheCompanyAndIsAdded()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Contact As cls_Contact = NewContact()
        Screen.Display_Item(Contact)
        Dim Created As cls_Contact = Nothing
        AddHandler Screen.Item_Created, Sub(c) Created = c
        CallPrivate(Screen, "rbtn_New_Clone_Click", Nothing, EventArgs.Empty)

        Assert.NotNull(Created)
        Assert.NotEqual(Contact.ID, Created.ID)
        Assert.True(common.Current_Pipeline.ContainsContact(Created.ID))
        Assert.Equal("Acme Supplies", Created.Data(PC.Company))
        Assert.Equal("", Field(Of Control)(Screen, "TextBox_First").Text)
    End Sub

    ' Save the edited contact from the calling screen, then delete it.
    <Fact>
    Public Sub SavedEditReachesThePipelineAndDeleteRemovesTheContact()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Contact As cls_Contact = NewContact()
        Screen.Display_Item(Contact)
        Field(Of Control)(Screen, "TextBox_Company").Text = "Baker & Sons"
        CallPrivate(Screen, "rbtn_Save_Item_Click", Nothing, EventArgs.Empty)
        Assert.Equal("Baker & Sons", common.Current_Pipeline.ContactFind(Contact.ID).Data(PC.Company))
        Assert.Contains("Edit Contact", File.ReadAllText(LogFile))

        CallPrivate(Screen, "rbtn_Save_ItemDelete_Click", Nothing, EventArgs.Empty)
        Assert.False(common.Current_Pipeline.ContainsContact(Contact.ID))
        Assert.Contains("Deleted Contact", File.ReadAllText(LogFile))
    End Sub

    ' The e-mail search for a contact is built from the names and the site's domain.
    <Fact>
    Public Sub EmailSearchIsBuiltFromTheNamesAndTheDomain()
        Dim Screen As New control_Calling
        Assert.Equal("ann+baker+@acme.com", CallPrivateFunction(Screen, "_GoogleEmailAddressSearchString", "Ann", "Baker", "http://www.acme.com/contact"))
        Assert.Equal("@acme.com", CallPrivateFunction(Screen, "_GoogleEmailAddressSearchString", "", "", "www.acme.com"))
    End Sub

    ' A site on a country's .co. domain keeps its country code in the e-mail search.
    <Fact>
    Public Sub EmailSearchKeepsTheCountryCodeOfACoDomain()
        Dim Screen As New control_Calling
        Assert.Equal("ann+baker+@acme.co.uk", CallPrivateFunction(Screen, "_GoogleEmailAddressSearchString", "Ann", "Baker", "http://www.acme.co.uk/contact"))
    End Sub

    ' A task and an appointment from the calling screen are linked to the contact.
    <Fact>
    Public Sub TaskAndAppointmentFromTheCallingScreenOpenWithTheContact()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Contact As cls_Contact = NewContact()
        Screen.Display_Item(Contact)
        CallPrivate(Screen, "rbtn_Deals_Task_Call_Click", New DevComponents.DotNetBar.ButtonItem With {.Tag = "Call"}, EventArgs.Empty)
        Assert.NotEmpty(Application.OpenForms.OfType(Of form_Task))
        CallPrivate(Screen, "rbtn_Deals_Appointment_Item_New_Click", Nothing, EventArgs.Empty)
        Assert.NotEmpty(Application.OpenForms.OfType(Of form_Appointment))
    End Sub

    ' The administrator's call preview shows a made-up contact on the calling screen.
    <Fact>
    Public Sub CallPreviewShowsAMadeUpContactWithTheCampaignsScripts()
        common.Current_Campaign.Script1 = "Hello «" & g.Contact_Template.Label(PC.Company) & "»"
        Dim Preview As New form_Call
        Preview.Show()
        Application.DoEvents()
        Dim Screen As control_Calling = Field(Of control_Calling)(Preview, "Control_Calling1")
        Dim Company As String = Field(Of Control)(Screen, "TextBox_Company").Text
        Assert.NotEqual("", Company)
        Dim Panel1 As control_Script_Panel = Field(Of control_Script_Panel)(Screen, "Control_Script_Panel4")
        Assert.Equal("Hello " & Company, Panel1.Controls.Find("txt_Script", True)(0).Text)
    End Sub

    ' The administrator installs the campaign on this computer.
    <Fact>
    Public Sub AdministratorInstallsTheCampaign()
        Dim Manager As SalesOfficeAdministrator.control_CampaignManager = Hosted(New SalesOfficeAdministrator.control_CampaignManager)
        Manager.CampaignNew()
        g.Campaign.Name = "To install"
        AnsweringMessageBoxes(Sub() Manager.Install())
        Dim Installed As New cls_Campaign
        Assert.True(Installed.Load_Installed(), Installed.ErrorMessage)
        Assert.Equal("To install", Installed.Name)
    End Sub
    ' A campaign that cannot be installed (a file stands where its folder should be) is reported
    ' as an install error, not as installed, by the desktop program's and the administrator's @Cloud managers.
    <Fact>
    Public Sub CloudManagersReportACampaignThatCannotBeInstalled()
        File.WriteAllText(Path.Combine(Folder, "blocked"), "")
        cls_Campaign.InstalledFileName = Path.Combine(Folder, "blocked", "installed.campaign")
        Dim Desktop As MinoNix.control_DefinitionCloudManager = Hosted(New MinoNix.control_DefinitionCloudManager)
        Dim Administrator As SalesOfficeAdministrator.control_DefinitionCloudManager = Hosted(New SalesOfficeAdministrator.control_DefinitionCloudManager)
        For Each Install As Action In {Sub() Desktop.Install_Campaign(), Sub() Administrator.Install_Campaign(g.Campaign)}
            Dim Seen = WithDialogs(Install, Function(f) DialogResult.OK)
            Assert.Equal({"I n s t a l l  C a m p a i g n ..."}, Seen.Select(Function(f) f.Text).ToArray)
        Next
    End Sub

    ' Web research turns to the in-panel browser, and the page's address becomes a link
    ' of the contact. (Mono's WebBrowser has no engine: it shows no page and no page title.)
    <Fact>
    Public Sub WebResearchOpensTheBrowserTabAndThePageBecomesALinkOfTheContact()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Contact As cls_Contact = NewContact()
        Screen.Display_Item(Contact)
        Screen.Search_Google("Acme Supplies", False, Field(Of WebBrowser)(Screen, "WebBrowser_Search"))
        Dim Tabs = Field(Of DevComponents.DotNetBar.SuperTabControl)(Screen, "SuperTabControl1")
        Assert.Same(Field(Of Object)(Screen, "SuperTabItem_Internet"), Tabs.SelectedTab)

        Field(Of Control)(Screen, "txt_URL").Text = "http://www.acme.example/team"
        CallPrivate(Screen, "rbtn_Browser_AddLink_Click", Nothing, EventArgs.Empty)
        CallPrivate(Screen, "rbtn_Save_Item_Click", Nothing, EventArgs.Empty)
        Dim Saved As cls_Contact = common.Current_Pipeline.ContactFind(Contact.ID)
        Assert.Contains(Saved.Links.Cast(Of cls_Link), Function(l) l.Location = "http://www.acme.example/team")
    End Sub

    ' An address typed into the research browser and Enter navigates (the page's e-mail list
    ' is cleared first). Mono's WebBrowser has no engine: it shows no page.
    <Fact>
    Public Sub AddressEnteredInTheBrowserNavigates()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Url As Control = Field(Of Control)(Screen, "txt_URL")
        Url.Text = "www.acme.example/team"
        CallPrivate(Screen, "txt_URL_KeyUp", Url, New KeyEventArgs(Keys.Enter))
        Assert.True(Field(Of DevComponents.DotNetBar.Controls.CircularProgress)(Screen, "CircularProgress1").IsRunning)
    End Sub

    ' Text typed into the research browser that is not an address becomes a Google search,
    ' its ampersand encoded so that the whole text is searched.
    <Fact>
    Public Sub TextEnteredInTheBrowserIsSearchedWhole()
        Dim Screen As control_Calling = Hosted(New control_Calling)
        Dim Url As Control = Field(Of Control)(Screen, "txt_URL")
        Url.Text = "Baker & Sons"
        CallPrivate(Screen, "txt_URL_KeyUp", Url, New KeyEventArgs(Keys.Enter))
        Assert.Equal("http://www.google.com/search?q=baker+%26+sons", Url.Text)
    End Sub

    ' The Calling tab's Records buttons step through the contacts, and the counter shows
    ' the position over the count.
    <Fact>
    Public Sub CallingRecordsCounterShowsThePositionOverTheCount()
        g.Settings.PipelinePath = ""
        Dim Main As New form_SalesOffice
        Main.Show()
        Try
            g.Storage.LogDisplay.Open(LogFile)
            For Each Tab As DevComponents.DotNetBar.BaseItem In Field(Of DevComponents.DotNetBar.RibbonControl)(Main, "RibbonControl_Main").Items
                If Tab.Text = "Calling" Then Tab.RaiseClick()
            Next
            NewContact() : NewContact() : NewContact()
            Field(Of control_Contact_Display)(Main, "Control_Contact_Display1").Display_Items()
            Dim Counter As DevComponents.DotNetBar.LabelItem = Field(Of DevComponents.DotNetBar.LabelItem)(Main, "lbl_Calling_DataRecords_Count")
            Field(Of DevComponents.DotNetBar.ButtonItem)(Main, "rbtn_Calls_DataRecords_Last").RaiseClick()
            Assert.Equal("3/3", Counter.Text)
            Field(Of DevComponents.DotNetBar.ButtonItem)(Main, "rbtn_Calls_DataRecords_Back").RaiseClick()
            Assert.Equal("2/3", Counter.Text)
        Finally
            Main.Dispose()
        End Try
    End Sub
End Class
