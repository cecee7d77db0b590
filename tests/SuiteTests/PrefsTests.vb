Imports System.ComponentModel
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports MinoNix
Imports Xunit

''' <summary>
''' Preferences and settings: the Options screen (preferences, SMTP account and test mail), a message
''' to the vendor, the licence rules and trial count, the settings file, and opening a URL. The
''' settings file (Templates folder) and My.Settings' user.config go to a temp folder through the
''' XDG folder variables; mail goes to a local SMTP server (python3 -m aiosmtpd).
''' </summary>
<Collection("Current_Pipeline")>
Public Class PrefsTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "PrefsTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Variables As String() = {"XDG_TEMPLATES_DIR", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
    Private ReadOnly OldVariables As New Dictionary(Of String, String)
    Private ReadOnly SettingsType As Type = GetType(cls_Shared).Assembly.GetType("My.MySettings")
    Private ReadOnly DefaultSettings As FieldInfo = SettingsType.GetField("defaultInstance", BindingFlags.NonPublic Or BindingFlags.Static)
    Private ReadOnly OldMySettings As Object = DefaultSettings.GetValue(Nothing)
    Private ReadOnly OldSettings As RegistrySettings = g.Settings
    Private ReadOnly Shown As New List(Of String)
    Private ReadOnly Timer As New Timer With {.Interval = 200}
    Private Smtp As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
        For Each v In Variables
            OldVariables(v) = Environment.GetEnvironmentVariable(v)
            Environment.SetEnvironmentVariable(v, Path.Combine(Folder, v))
        Next
        ' The program's My.Settings and settings, as at a first start with this temp folder.
        DefaultSettings.SetValue(Nothing, Activator.CreateInstance(SettingsType, True))
        g.Settings = New RegistrySettings
        AddHandler Timer.Tick, AddressOf AnswerMessageBoxes
        Timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        If Smtp IsNot Nothing AndAlso Not Smtp.HasExited Then Smtp.Kill()
        g.Settings = OldSettings
        DefaultSettings.SetValue(Nothing, OldMySettings)
        For Each v In Variables
            Environment.SetEnvironmentVariable(v, OldVariables(v))
        Next
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Notes the text of each message box and closes it.</summary>
    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                Dim Text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Shown.Add(If(Text Is Nothing, f.Text, CStr(Text.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    Private Shared Function Member(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Target)
    End Function

    Private Shared Sub CallPrivate(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Sub

    Private ReadOnly Property SettingsFile As String
        Get
            Return Path.Combine(Folder, "XDG_TEMPLATES_DIR", "MinoNix.Config")
        End Get
    End Property

    ''' <summary>Starts aiosmtpd on a free loopback port, storing mail in a maildir; gives the port.</summary>
    Private Function StartSmtp() As Integer
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        Smtp = Process.Start(New ProcessStartInfo(If(File.Exists("/usr/bin/python3"), "/usr/bin/python3", "python3"), "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox " & Path.Combine(Folder, "mail")) With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                End Using
                Return Port
            Catch
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New Xunit.Sdk.XunitException("aiosmtpd did not start")
    End Function

    ''' <summary>The one message the SMTP server received.</summary>
    Private Function Received() As String
        Dim NewMail As String = Path.Combine(Folder, "mail", "new")
        For i As Integer = 1 To 50
            If Directory.Exists(NewMail) AndAlso Directory.GetFiles(NewMail).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllText(Assert.Single(Directory.GetFiles(NewMail)))
    End Function

    <Fact>
    Public Sub Options_PreferencesSavedWithOK_AreThereAfterARestart()
        ' The program reads its My.Settings at start (e.g. the main window's style).
        Assert.Equal("Vista", CType(DefaultSettings.GetValue(Nothing), ApplicationSettingsBase)("OfficeBaseStyle"))
        Dim f As New form_Options
        f.Show()
        Application.DoEvents()
        Assert.Empty(Shown)
        ' The property grid edits the live settings; the e-mail tab its boxes.
        Dim Edited As Object = CType(Member(f, "AdvPropertyGrid1"), DevComponents.DotNetBar.AdvPropertyGrid).SelectedObject
        Dim Properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Edited)
        Properties("Territory").SetValue(Edited, "North Shore")
        Properties("StartOfYear").SetValue(Edited, New Date(2026, 10, 1))
        Properties("Timestamp_Date_Style").SetValue(Edited, RegistrySettings.JournalTimeFormat.LongFormat)
        Properties("Word_DisplayIsInches").SetValue(Edited, False)
        CType(Member(f, "txt_SMTP_Server"), Control).Text = "mail.example.test"
        CallPrivate(f, "rbtn_Continue_Click", Nothing, EventArgs.Empty)
        Assert.Equal(DialogResult.OK, f.DialogResult)

        Dim Restarted As New RegistrySettings
        Assert.Equal("North Shore", Restarted.Territory)
        Assert.Equal(10, Restarted.FY_Start_Month)
        Assert.Equal(RegistrySettings.JournalTimeFormat.LongFormat, Restarted.Journal_DateStampFormat)
        Assert.False(Restarted.Word_DisplayIsInches)
        Assert.Equal("mail.example.test", Restarted.UserInfo.SMTP_Mail_Server)
        ' OK also saved My.Settings: the untouched preferences read back as their defaults, not empty.
        Dim RestartedMySettings = CType(Activator.CreateInstance(SettingsType, True), ApplicationSettingsBase)
        Assert.Equal("Vista", RestartedMySettings("OfficeBaseStyle"))
        Assert.Equal("Business", RestartedMySettings("Call_WhichPhone"))
        Assert.Equal(Color.White, RestartedMySettings("Call_Script1_Backcolor"))
    End Sub

    <Fact>
    Public Sub Options_TestMail_ReachesTheSmtpServer()
        Dim Port As Integer = StartSmtp()
        Dim f As New form_Options
        f.Show()
        Application.DoEvents()
        CallPrivate(f, "rbtn_Set_Google_Click", Nothing, EventArgs.Empty)
        Assert.Equal("smtp.gmail.com", CType(Member(f, "txt_SMTP_Server"), Control).Text)
        Assert.Equal("465", CType(Member(f, "txt_SMTPPort"), Control).Text)
        Assert.True(CType(Member(f, "chk_SSL_Encryption"), CheckBox).Checked)
        CType(Member(f, "txt_Email_Address"), Control).Text = "me@example.test"
        CType(Member(f, "txt_SMTP_Server"), Control).Text = "127.0.0.1"
        CType(Member(f, "txt_SMTPPort"), Control).Text = Port.ToString
        CType(Member(f, "chk_SMTP_Authentication"), CheckBox).Checked = False
        CType(Member(f, "chk_SSL_Encryption"), CheckBox).Checked = False
        CallPrivate(f, "rbtn_Test_Mail_Click", Nothing, EventArgs.Empty)

        Assert.Contains("An test email has been sent to me@example.test", Shown)
        Dim Mail As String = Received()
        Assert.Contains("To: me@example.test", Mail)
        Assert.Contains("Subject: Testing the outgoing SMTP mail account", Mail)
    End Sub

    <Fact>
    Public Sub Message_ToTheVendor_ReachesTheSmtpServer()
        ' Without an SMTP account nothing is sent.
        g.Settings.UserInfo.SMTP_Mail_Server = ""
        Assert.False(g.SendMessage("Feedback", "Hello", False))

        Dim Port As Integer = StartSmtp()
        With g.Settings.UserInfo
            .Name = "Ann Ashford"
            .Email = "ann@example.test"
            .SMTP_Mail_Server = "127.0.0.1"
            .SMTP_Port = Port
            .SMTP_Server_AccountName = "ann"
            .SMTP_Server_Password = "secret"
            .SMTP_ServerRequiresAuthentication = False
        End With
        Dim f As New form_Message
        f.Show()
        Application.DoEvents()
        CType(Member(f, "cbo_Topic"), ComboBox).SelectedIndex = 2
        CType(Member(f, "txt_Message"), Control).Text = "Please add a dark theme."
        CallPrivate(f, "rbtn_Contact_Click", Nothing, EventArgs.Empty)

        Assert.Equal(DialogResult.OK, f.DialogResult)
        Dim Mail As String = Received()
        Assert.Contains("To: " & cls_Shared.VendorMessageAddress, Mail)
        Assert.Contains("Subject: Feedback", Mail)
        Assert.Contains("This message is from Ann Ashford", Mail)
        Assert.Contains("Please add a dark theme.", Mail)
        Assert.Contains("DSO User Email: ann@example.test", Mail)
    End Sub

    <Fact>
    Public Sub Licence_MalformedKeysAreRefused_TrialUsesAreCountedAndKept()
        Dim License As Licenser = g.Settings.License
        Assert.False(License.ValidateKeyLocally("ABCDE"))
        Assert.False(License.ValidateKeyLocally("ABCDEFGHIJKLMNOPQRSTUVWXY"))
        Assert.False(License.ValidatedLocally)
        Assert.NotEqual("", License.ValidateKeyErrrorMessage)

        ' Each start within the trial counts one use and saves the count.
        License.InstallationDate = Now
        License.Trial_Uses_Count = 3
        Assert.Equal(Licenser.LicenseStatus.Evaluation, License.GetLicenseState("", License.InstallationDate, Licenser.LicenseStatus.Evaluation))
        Assert.Equal(4, New RegistrySettings().License.Trial_Uses_Count)
        ' Past the uses or the days, or with a key of another machine, the trial is over.
        License.Trial_Uses_Count = Licenser.Trial_Use_Max + 1
        Assert.Equal(Licenser.LicenseStatus.Expired, License.GetLicenseState("", Now, Licenser.LicenseStatus.Evaluation))
        License.Trial_Uses_Count = 0
        License.InstallationDate = Now.AddDays(-8)
        License.Unique_ID = "another machine"
        Assert.Equal(Licenser.LicenseStatus.Expired, License.GetLicenseState("ABCDE", License.InstallationDate, Licenser.LicenseStatus.Evaluation))
    End Sub

    <Fact>
    Public Sub Settings_AreSavedAndLoaded_AndDeleted()
        g.Settings.PipelinePath = Path.Combine(Folder, "sales.pipeline")
        g.Settings.Calendar_DaysBefore = 30
        g.Settings.SaveSettings()
        Assert.True(File.Exists(SettingsFile))
        Dim Loaded As New RegistrySettings
        Assert.Equal(g.Settings.PipelinePath, Loaded.PipelinePath)
        Assert.Equal(30, Loaded.Calendar_DaysBefore)

        Dim Store As New clsSettings
        Assert.True(Store.Load_SettingsFromFile())
        Assert.Equal(30, Store.GetSetting("Calendar", "DaysBefore", 0))
        Assert.Equal(7, Store.GetSetting("Calendar", "NoSuchKey", 7))
        Store.DeleteSettingsFile()
        Assert.False(File.Exists(SettingsFile))
        Assert.Equal(90, New RegistrySettings().Calendar_DaysBefore)
    End Sub

    <Fact>
    Public Sub Settings_SmtpPassword_IsNotSavedInClear_AndReadsBack()
        g.Settings.UserInfo.SMTP_Server_Password = "secret-Pa55"
        g.Settings.SaveSettings()
        Assert.DoesNotContain("secret-Pa55", File.ReadAllText(SettingsFile))
        Assert.Equal("secret-Pa55", New RegistrySettings().UserInfo.SMTP_Server_Password)
        ' A password an older version saved in clear still reads as it was.
        File.WriteAllText(SettingsFile, "<dataSetRegistry xmlns=""http://tempuri.org/dataSetRegistry.xsd""><Settings><Key>User^Password</Key><Value>abcd</Value></Settings></dataSetRegistry>")
        Assert.Equal("abcd", New RegistrySettings().UserInfo.SMTP_Server_Password)
    End Sub

    <Fact>
    Public Sub Settings_MalformedFile_GivesTheDefaults()
        Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
        File.WriteAllText(SettingsFile, "<dataSetRegistry><Settings><Key>User^UserName")
        Dim Store As New clsSettings
        Assert.False(Store.Load_SettingsFromFile())
        Assert.NotEqual("", Store.ErrorMessage)

        Dim Loaded As New RegistrySettings
        Assert.Equal("", Loaded.PipelinePath)
        Assert.Equal(90, Loaded.Calendar_DaysBefore)
        Assert.Equal(Licenser.LicenseStatus.Evaluation, Loaded.License.State)
        Assert.Equal(0, Loaded.License.Trial_Uses_Count)

        ' A readable file with a damaged value: the other values still load.
        File.WriteAllText(SettingsFile, "<dataSetRegistry xmlns=""http://tempuri.org/dataSetRegistry.xsd""><Settings><Key>Status^2</Key><Value>not encrypted!</Value></Settings>" &
                          "<Settings><Key>Calendar^DaysBefore</Key><Value>30</Value></Settings></dataSetRegistry>")
        Loaded = New RegistrySettings
        Assert.Equal(30, Loaded.Calendar_DaysBefore)
        Assert.Equal(Licenser.LicenseStatus.Evaluation, Loaded.License.State)
    End Sub

    <Fact>
    Public Sub Url_WithoutScheme_GetsHttp()
        Assert.Equal("http://www.httpbin.example/", cls_URL.WellFormedURL("www.httpbin.example"))
    End Sub

    <Fact>
    Public Sub Website_ThatCannotBeOpenedIsReported_AndAlertsShow()
        ' The URL dialog offers the contact's web links only, and a chosen link fills the address.
        Dim Links As New Collection
        Links.Add(New cls_Link("http://www.vendor.example/", "Vendor", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Unkown))
        Links.Add(New cls_Link(Path.Combine(Folder, "letter.doc"), "Letter", cls_Link.LinkType.File, False, cls_Link.StateType.Unkown))
        Dim f As New form_WebsiteURL
        f.AddLinks(Links)
        Dim Combo = CType(Member(f, "cbo_EmailWebsiteLink"), ComboBox)
        Assert.Equal(1, Combo.Items.Count)
        Combo.SelectedIndex = 0
        Assert.Equal("http://www.vendor.example/", CType(Member(f, "TextBox_URL"), Control).Text)
        f.Dispose()

        ' Opening goes to the system; what cannot be opened is reported, not thrown.
        Dim Missing As String = Path.Combine(Folder, "missing.html")
        g.Website(Missing)
        Assert.Contains(Shown, Function(s) s.Contains("URL: " & Missing))

        ' The program's alerts: a balloon with caption and message that closes itself.
        Using Host As New Form
            common.Alert(Host, "Saved", "The pipeline was saved.")
            Dim Balloon As AlertCustom = Assert.IsType(Of AlertCustom)(common.AlertBallon)
            Assert.True(Balloon.Visible)
            Assert.Equal("Saved", Balloon.CaptionText)
            Assert.Contains(Balloon.Controls.Cast(Of Control), Function(c) c.Text = "The pipeline was saved.")
            Assert.True(Balloon.AutoClose)
            Balloon.Close()
        End Using
    End Sub
End Class
