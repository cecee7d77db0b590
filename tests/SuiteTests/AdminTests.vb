Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports MinoNix
Imports SalesOfficeAdministrator
Imports Xunit

''' <summary>
''' What the administrator's tests share: a temp folder for the settings and the installed template,
''' a helper that answers the modal dialogs a handler opens, and the cloud stand-in.
''' </summary>
Friend Module AdminKit
    Private m_Root As String

    ''' <summary>
    ''' Points the user folders that the programs write to (Templates: settings and the installed
    ''' template) at a temp folder. Call before the first use of common.g.
    ''' </summary>
    Public Function TempRoot() As String
        If m_Root Is Nothing Then
            m_Root = Path.Combine(Path.GetTempPath(), "suite_admin_" & Process.GetCurrentProcess().Id)
            Directory.CreateDirectory(Path.Combine(m_Root, "Templates"))
            Environment.SetEnvironmentVariable("XDG_TEMPLATES_DIR", Path.Combine(m_Root, "Templates"))
        End If
        Return m_Root
    End Function

    ''' <summary>
    ''' Runs Action while a timer answers every modal form that opens: Answer gets the form and
    ''' returns the result to close it with (or Nothing to leave it). Returns the forms seen.
    ''' </summary>
    Public Function WithDialogs(ByVal Action As Action, ByVal Answer As Func(Of Form, DialogResult?)) As List(Of Form)
        Dim Seen As New List(Of Form)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In New ArrayList(Application.OpenForms)
                                   If f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f) Then
                                       Seen.Add(f)
                                       Dim r As DialogResult? = Answer(f)
                                       If r.HasValue Then f.DialogResult = r.Value
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Action()
        Finally
            t.Stop() : t.Dispose()
        End Try
        Return Seen
    End Function

    ''' <summary>
    ''' Fills a file dialog (Mono's: its last plain ComboBox is the file name) with FileName and presses
    ''' Save or Open. Returns Nothing, for WithDialogs, as the dialog closes itself.
    ''' </summary>
    Public Function FileDialog(ByVal f As Form, ByVal FileName As String) As DialogResult?
        f.Controls.Cast(Of Control).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = FileName
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso (c.Text = "Save" OrElse c.Text = "Open") Then CType(c, Button).PerformClick()
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The desktop program's cloud client (CloudClientServices.client_services), late bound, as the
    ''' tests do not reference System.Web.Services.
    ''' </summary>
    Public Function DesktopCloudClient() As Object
        Return Activator.CreateInstance(GetType(cls_Template).Assembly.GetType("MinoNix.CloudClientServices.client_services"))
    End Function

    ''' <summary>Calls a private handler of a form or control, as its button does.</summary>
    Public Sub Click(ByVal Target As Object, ByVal Handler As String)
        Target.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {Target, EventArgs.Empty})
    End Sub

    ''' <summary>A control or field of a form that its designer declares Friend.</summary>
    Public Function Part(Of T)(ByVal Target As Object, ByVal Name As String) As T
        Dim f As FieldInfo = Target.GetType().GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If f Is Nothing Then f = Target.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
        Return CType(f.GetValue(Target), T)
    End Function

    Public Sub SetPart(ByVal Target As Object, ByVal Name As String, ByVal Value As Object)
        Target.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Target, Value)
    End Sub
End Module

''' <summary>
''' The cloud stand-in (stubs/CloudServer) on the loopback port that the tests' app.config names for
''' the administrator's WCF client, with a temp data folder, started once for the administrator's tests
''' (a server started again on the port would meet the connections kept open to the one before); the
''' desktop program's client is pointed at the same address. Stopped on Dispose.
''' </summary>
Public Class CloudStandIn
    Implements IDisposable
    Private m_Server As Process
    Public ReadOnly Url As String

    Public Sub New()
        Dim Config As XDocument = XDocument.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        Dim Address As New Uri(Config.Descendants("endpoint").First(Function(e) e.@contract = "Cloud_WebServices.wheelhouse_servicesSoap").@address)
        Url = Address.ToString
        Dim Probe As New TcpListener(IPAddress.Loopback, Address.Port)
        Probe.Start() : Probe.Stop() ' the port is free
        Dim Exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/CloudServer/bin/Debug/net48/CloudServer.exe"))
        If Not File.Exists(Exe) Then Throw New FileNotFoundException("The cloud stand-in is built with the solution (dotnet build at the root).", Exe)
        Dim Data As String = Path.Combine(TempRoot(), "cloud_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Data)
        m_Server = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ " & Address.Port & " """ & Data & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Its log of requests is read (and dropped) so that the server never waits on a full pipe.
        AddHandler m_Server.OutputDataReceived, Sub(o, e) Return
        m_Server.BeginOutputReadLine()
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Address.Port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        PointClients()
    End Sub

    Public Sub PointClients()
        ' Mono's System.Web.Services, on its first client, puts the web configuration system in place, which
        ' reads the test host's config instead of this assembly's (with the cloud endpoint): put a client one back.
        DesktopCloudClient()
        Dim ConfigSystem As FieldInfo = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)
        ConfigSystem?.SetValue(Nothing, Activator.CreateInstance(GetType(System.Configuration.ConfigurationManager).Assembly.GetType("System.Configuration.ClientConfigurationSystem"), True))
        ' The desktop program's client (CloudClientServices / Wheelhouse_Web_Services) reads its URL from App's My.Settings.
        Dim Settings As Object = GetType(cls_Template).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        Settings.GetType().GetProperty("Item", New Type() {GetType(String)}).SetValue(Settings, Url, New Object() {"Library_Wheelhouse_Web_Services_wheelhouse_services"})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_Server.HasExited Then m_Server.Kill()
        m_Server.WaitForExit(5000)
    End Sub
End Class

<Collection("Administrator")>
Public Class AdminTests
    Implements IClassFixture(Of CloudStandIn)

    Public Sub New(ByVal Cloud As CloudStandIn)
        TempRoot()
        Cloud.PointClients()
        ' The runner calls these tests on its own threads. Under Mono, a WCF call from a thread with a WinForms
        ' context could wait out its timeout (seen after the Template tests had made forms on another thread, on
        ' one or two slow cores): the tests' thread keeps no WinForms context.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
    End Sub

    ''' <summary>The start: the main window merges its managers' bars, then the licence gate stops it; Cancel closes it.</summary>
    <Fact>
    Public Sub StartShowsTheLicenceDialogAndCancelClosesTheProgram()
        Dim Main As New form_SalesOfficeAdministrator
        Dim TabsHadBars As Boolean
        Dim Seen = WithDialogs(Sub() Main.Show(),
                               Function(f)
                                   If TypeOf f Is form_SOA_License_Registration Then
                                       TabsHadBars = Part(Of DevComponents.DotNetBar.RibbonTabItem)(Main, "RibbonTabItem_Template").Panel.Controls.Count > 0
                                       Return DialogResult.Cancel
                                   End If
                                   Return DialogResult.OK
                               End Function)
        Application.DoEvents()
        Assert.Contains(Seen, Function(f) TypeOf f Is form_SOA_License_Registration)
        Assert.True(TabsHadBars)
        Assert.True(Main.IsDisposed)
    End Sub

    ''' <summary>The Campaign page's Call Result panels (Anchor None) are where they were after three returns from Template.</summary>
    <Fact>
    Public Sub CampaignResultPanelsStayPutOnReturnsToTheCampaignPage()
        Dim Main As New form_SalesOfficeAdministrator
        Dim Manager = Part(Of control_CampaignManager)(Main, "Control_CampaignManager1")
        Dim Panels = {"GroupPanel1", "GroupPanel2", "GroupPanel3", "GroupPanel4"}.Select(Function(n) Part(Of Control)(Manager, n)).ToArray
        Dim First As Point() = Nothing
        Dim Last As Point() = Nothing
        WithDialogs(Sub() Main.Show(),
                    Function(f)
                        If TypeOf f Is form_SOA_License_Registration Then
                            Click(Main, "RibbonTabItem_Campaign_Click")
                            First = Panels.Select(Function(p) p.Location).ToArray
                            For i As Integer = 1 To 3
                                Click(Main, "RibbonTabItem_Template_Click")
                                Click(Main, "RibbonTabItem_Campaign_Click")
                            Next
                            Last = Panels.Select(Function(p) p.Location).ToArray
                        End If
                        Return DialogResult.Cancel
                    End Function)
        Assert.Equal(First, Last)
    End Sub

    ''' <summary>The licence dialog refuses an empty and a malformed key and keeps the program unlicensed.</summary>
    <Fact>
    Public Sub LicenceDialogRefusesEmptyAndMalformedKeys()
        Dim Dlg As New form_SOA_License_Registration
        Assert.False(Dlg.Register(""))
        Assert.False(Dlg.Register("not a key"))
        Assert.False(Dlg.Register("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY"))
        Assert.NotEqual(Licenser.LicenseStatus.Licensed, New RegistrySettings().License_SalesOfficeAdmin.State)
        Dlg.Dispose()
    End Sub

    ''' <summary>Closing with unsaved template changes asks first; Cancel keeps the window open.</summary>
    <Fact>
    Public Sub CloseWithUnsavedTemplateAsksAndCancelKeepsItOpen()
        Dim Main As New form_SalesOfficeAdministrator
        Part(Of control_TemplateManager)(Main, "Control_TemplateEditor1").IsDirty = True
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Dim Seen = WithDialogs(Sub() Main.GetType().GetMethod("form_template_office_10_FormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, New Object() {Main, e}),
                               Function(f) DialogResult.Cancel)
        Assert.Single(Seen)
        Assert.True(e.Cancel)
        Main.Dispose()
    End Sub

    ''' <summary>Preferences open the options without their template and campaign page.</summary>
    <Fact>
    Public Sub PreferencesOpenTheOptionsWithoutTheTemplatePage()
        Dim Main As New form_SalesOfficeAdministrator
        Dim TabShown As Boolean = True
        Dim Seen = WithDialogs(Sub() Click(Main, "rbtn_Start_Preferences_Click"),
                               Function(f)
                                   If TypeOf f Is form_Options Then TabShown = Part(Of DevComponents.DotNetBar.TabItem)(f, "TabItemTemplateCampaign").Visible
                                   Return DialogResult.Cancel
                               End Function)
        Assert.IsType(Of form_Options)(Seen(0))
        Assert.False(TabShown)
        Main.Dispose()
    End Sub

    ''' <summary>Preview shows the contact and the deal form filled with random data.</summary>
    <Fact>
    Public Sub PreviewShowsTheContactAndDealFormsWithData()
        Dim Main As New form_SalesOfficeAdministrator
        Dim Contact As cls_Contact = Nothing
        Dim Deal As cls_Opportunity = Nothing
        WithDialogs(Sub() Click(Main, "rbtn_VerifyContact_Click"),
                    Function(f)
                        If TypeOf f Is form_Contact Then Contact = CType(f, form_Contact).Contact
                        Return DialogResult.Cancel
                    End Function)
        WithDialogs(Sub() Click(Main, "rbtn_Verify_Deal_Click"),
                    Function(f)
                        If TypeOf f Is form_Deal Then Deal = CType(f, form_Deal).Deal
                        Return DialogResult.Cancel
                    End Function)
        Assert.NotNull(Contact)
        Assert.NotNull(Deal)
        Main.Dispose()
    End Sub

    ''' <summary>A template uploaded by the administrator is listed and fetched by the desktop program's client.</summary>
    <Fact>
    Public Sub UploadedTemplateIsListedAndFetchedByTheDesktopClient()
        Dim Host As New Form
        Dim Tm As New control_TemplateManager
        Host.Controls.Add(Tm)
        WithDialogs(Sub() Host.Show(), Function(f) DialogResult.OK)
        Tm.TemplateName = "Uploaded " & Guid.NewGuid.ToString("N")
        Tm.TemplateVersion = "3"
        WithDialogs(Sub() Click(Tm, "rbtn_Cloud_Save_Click"),
                    Function(f)
                        If TypeOf f Is form_SaveDefinition Then CType(f, form_SaveDefinition).Description = "from the test"
                        Return If(TypeOf f Is form_Options, DialogResult.Cancel, DialogResult.OK)
                    End Function)

        Dim Desktop As Object = DesktopCloudClient()
        Dim Listed As String = Desktop.Definitions_View(True, "", "template", "", "")
        Dim Record As String() = Listed.Split("|"c).Select(Function(r) r.Split("^"c)).First(Function(r) r.Length > 3 AndAlso r(1) = Tm.TemplateName)
        Assert.Equal("from the test", Record(2))
        ' The definition comes in pages numbered from 1; an empty page ends it.
        Dim Xml As String = ""
        Dim Page As Integer = 1
        Dim Part As String = Desktop.Definition_Get(True, CInt(Record(0)), Page)
        Do While Part.Length > 0
            Xml &= Part
            Page += 1
            Part = Desktop.Definition_Get(True, CInt(Record(0)), Page)
        Loop
        Dim Ds As New dataset_Template_10
        Ds.ReadXml(New StringReader(Xml))
        Dim Fetched As New cls_Template
        Fetched.FromDataSet(Ds, False, True)
        Assert.Equal(g.Contact_Template.FieldProperties.Count, Fetched.FieldProperties.Count)
        Host.Dispose()
    End Sub

    ''' <summary>A template put in the cloud, with one field renamed, as the cloud's XML text of both templates.</summary>
    Private Function CloudTemplate(ByVal Desktop As Object, ByVal Name As String, ByVal FieldLabel As String) As String
        g.Contact_Template.Label(205) = FieldLabel
        Dim Ds As New dataset_Template_10
        g.Deal_Template.Add2TemplateDataSet(Ds, True)
        g.Contact_Template.Add2TemplateDataSet(Ds, True)
        Dim Xml As New StringWriter
        Ds.WriteXml(Xml)
        g.Contact_Template.SetContactFieldProperties()
        Assert.Equal("OK", Desktop.Definition_Create(True, "template", Name, "2", "cloud test", Xml.ToString, "", ""))
        Return Name
    End Function

    ''' <summary>
    ''' Answers the desktop program's definition selector: ticks the list, selects the item and presses Select
    ''' (after the tick, so that the timer answers the messages the download shows); Yes to an install question.
    ''' </summary>
    Private Function SelectorPicks(ByVal ListNode As String, ByVal ItemText As String) As Func(Of Form, DialogResult?)
        Return Function(f)
                   If TypeOf f Is MinoNix.form_DefinitionSelector Then
                       f.BeginInvoke(New MethodInvoker(
                           Sub()
                               Dim Manager = Part(Of MinoNix.control_DefinitionCloudManager)(f, "Control_DefinitionCloudManager1")
                               Dim List = Part(Of DevComponents.AdvTree.Node)(Manager, ListNode)
                               List.Checked = True
                               Part(Of DevComponents.AdvTree.AdvTree)(Manager, "AdvTree1").SelectedNode = List.Nodes.Cast(Of DevComponents.AdvTree.Node).First(Function(n) n.Text = ItemText)
                               Click(f, "rbtn_Select_Click")
                           End Sub))
                       Return Nothing
                   End If
                   Return If(f.Text.StartsWith("I n s t a l l"), DialogResult.Yes, DialogResult.OK)
               End Function
    End Function

    ''' <summary>The desktop program's options install a template from @Cloud through the definition selector.</summary>
    <Fact>
    Public Sub DesktopOptionsInstallATemplateFromTheCloud()
        Dim Name As String = CloudTemplate(DesktopCloudClient(), "Desktop " & Guid.NewGuid.ToString("N"), "From the cloud")
        Dim Options As New form_Options
        WithDialogs(Sub() Click(Options, "rbtn_Template_Download_Click"), SelectorPicks("Node_Public_Template", Name))
        Assert.Equal("From the cloud", g.Contact_Template.Label(205))
        Dim Installed As New dataset_Template_10
        Call New cls_Template().LoadInstalledTemplate(Installed)
        Dim Check As New cls_Template
        Check.ClearProperties()
        Check.FromDataSet(Installed, False, True)
        Assert.Equal("From the cloud", Check.Label(205))
        Options.Dispose()
    End Sub

    ''' <summary>The desktop program's options install a campaign from @Cloud, and one from a file.</summary>
    <Fact>
    Public Sub DesktopOptionsInstallACampaignFromTheCloudAndFromAFile()
        Dim InstalledBefore As String = cls_Campaign.InstalledFileName
        cls_Campaign.InstalledFileName = Path.Combine(TempRoot(), "installed_" & Guid.NewGuid.ToString("N") & ".campaign")
        Dim Campaign As New cls_Campaign
        Campaign.Name = "Cloud campaign " & Guid.NewGuid.ToString("N")
        Campaign.Script1 = "Hello from the cloud"
        Assert.Equal("OK", DesktopCloudClient().Definition_Create(True, "campaign", Campaign.Name, "1", "cloud test", Campaign.ToString, "", ""))
        Dim Options As New form_Options
        WithDialogs(Sub() Click(Options, "rbtn_Campaign_Download_Click"), SelectorPicks("Node_Public_Campaign", Campaign.Name))
        Assert.Equal("Hello from the cloud", g.Campaign.Script1)
        Dim Installed As New cls_Campaign
        Assert.True(Installed.Load_Installed())
        Assert.Equal("Hello from the cloud", Installed.Script1)

        Campaign.Script1 = "Hello from a file"
        Dim File1 As String = Path.Combine(TempRoot(), "file_" & Guid.NewGuid.ToString("N") & ".campaign")
        Assert.True(Campaign.SaveToFile(File1))
        WithDialogs(Sub() Click(Options, "rbtn_Campaign_Choose_Click"), Function(f) If(f.GetType().Name = "DialogForm", FileDialog(f, File1), DialogResult.OK))
        Assert.Equal("Hello from a file", g.Campaign.Script1)
        Options.Dispose()
        cls_Campaign.InstalledFileName = InstalledBefore
    End Sub

    ''' <summary>A private definition deleted by the administrator is gone from the list; a wrong password is refused by List_Login.</summary>
    <Fact>
    Public Sub DeletedDefinitionIsGoneAndAWrongPasswordIsRefused()
        Dim Desktop As Object = DesktopCloudClient()
        Dim ListName As String = "list" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Assert.True(Desktop.List_Create(ListName, "secret", "", "me@example.com"))
        g.Settings.WheelhouseName = ListName
        g.Settings.WheelhousePassword = "wrong"
        Assert.False(g.Storage.PersonalStorage_Login(False))
        g.Settings.WheelhousePassword = "secret"
        Assert.True(g.Storage.PersonalStorage_Login(False))

        Dim Host As New Form
        Dim Tm As New control_TemplateManager
        Host.Controls.Add(Tm)
        WithDialogs(Sub() Host.Show(), Function(f) DialogResult.OK)
        Tm.TemplateName = "Mine"
        WithDialogs(Sub() Click(Tm, "rbtn_Cloud_Save_Click"),
                    Function(f)
                        If TypeOf f Is form_SaveDefinition Then CType(f, form_SaveDefinition).Public_Definition = False
                        Return DialogResult.OK
                    End Function)
        Assert.Equal("OK", Desktop.Definition_Create(False, "template", "Kept", "1", "another", "<x/>", ListName, ""))
        Assert.Contains("^Mine^", Desktop.Definitions_View(False, ListName, "template", "", ""))

        ' The @Cloud tab: tick the private templates, select one and delete it; the list is shown again without it.
        Dim Manager As New SalesOfficeAdministrator.control_DefinitionCloudManager
        Host.Controls.Clear()
        Host.Controls.Add(Manager)
        Dim Mine = Part(Of DevComponents.AdvTree.Node)(Manager, "Node_Private_Template")
        WithDialogs(Sub() Mine.Checked = True, Function(f) DialogResult.OK)
        Part(Of DevComponents.AdvTree.AdvTree)(Manager, "AdvTree1").SelectedNode = Mine.Nodes.Cast(Of DevComponents.AdvTree.Node).First(Function(n) n.Text = "Mine")
        WithDialogs(Sub() Click(Manager, "rbtn_Delete_Click"), Function(f) DialogResult.Yes)
        Assert.Equal({"Kept"}, Mine.Nodes.Cast(Of DevComponents.AdvTree.Node).Select(Function(n) n.Text).ToArray)
        Assert.DoesNotContain("^Mine^", Desktop.Definitions_View(False, ListName, "template", "", ""))
        Host.Dispose()
        g.Settings.WheelhouseName = ""
        g.Settings.WheelhousePassword = ""
    End Sub

    ''' <summary>The desktop program's @Cloud tree refuses to delete a public campaign, without asking to.</summary>
    <Fact>
    Public Sub DesktopCloudTreeRefusesToDeleteAPublicCampaign()
        Dim Campaign As New cls_Campaign
        Campaign.Name = "Public campaign " & Guid.NewGuid.ToString("N")
        Assert.Equal("OK", DesktopCloudClient().Definition_Create(True, "campaign", Campaign.Name, "1", "cloud test", Campaign.ToString, "", ""))
        Dim Host As New Form
        Dim Manager As New MinoNix.control_DefinitionCloudManager
        Host.Controls.Add(Manager)
        WithDialogs(Sub() Host.Show(), Function(f) DialogResult.OK)
        Dim List = Part(Of DevComponents.AdvTree.Node)(Manager, "Node_Public_Campaign")
        WithDialogs(Sub() List.Checked = True, Function(f) DialogResult.OK)
        Part(Of DevComponents.AdvTree.AdvTree)(Manager, "AdvTree1").SelectedNode = List.Nodes.Cast(Of DevComponents.AdvTree.Node).First(Function(n) n.Text = Campaign.Name)
        Dim Seen = WithDialogs(Sub() Click(Manager, "rbtn_Delete_Click"), Function(f) DialogResult.Yes)
        Assert.Equal({"D e l e t e  @ C l o u d..."}, Seen.Select(Function(f) f.Text).ToArray)
        Host.Dispose()
    End Sub

    ''' <summary>The @Cloud tree of both programs: ticking a private list with a refused login asks for the login once.</summary>
    <Fact>
    Public Sub PrivateListWithARefusedLoginAsksForTheLoginOnce()
        g.Settings.WheelhousePassword = "wrong"
        For Each Manager As Control In {New SalesOfficeAdministrator.control_DefinitionCloudManager, New MinoNix.control_DefinitionCloudManager}
            Dim Mine = Part(Of DevComponents.AdvTree.Node)(Manager, "Node_Private_Template")
            Dim Seen = WithDialogs(Sub() Mine.Checked = True, Function(f) DialogResult.Cancel)
            Assert.Single(Seen, Function(f) TypeOf f Is form_Options)
            Manager.Dispose()
        Next
        g.Settings.WheelhousePassword = ""
    End Sub
End Class
