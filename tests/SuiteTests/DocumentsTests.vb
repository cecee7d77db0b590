Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports MinoNix
Imports Xunit

''' <summary>
''' The document jobs: the Word Manager (editing, saving, letter, e-mail and label merge), the
''' report editor's preview, and the contacts screen's e-mail, document and contact report forms,
''' on the TextDynamic stand-in and a local SMTP server (python3 -m aiosmtpd).
''' </summary>
<Collection("Current_Pipeline")>
Public Class DocumentsTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "DocumentsTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Ann As cls_Contact = NewContact("Ann", "Ashford", "ann@example.test")
    Private ReadOnly Bob As cls_Contact = NewContact("Bob", "Brown", "bob@example.test")
    Private Smtp As Process
    Private ReadOnly Timer As New Timer With {.Interval = 200}
    Private ReadOnly Answers As New List(Of Func(Of Form, Boolean))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        common.Current_Pipeline = New cls_Pipeline
        Current_Pipeline.Contacts.Add(Ann.ID, Ann)
        Current_Pipeline.Contacts.Add(Bob.ID, Bob)
        g.Settings.PipelinePath = ""
        AddHandler Timer.Tick, AddressOf AnswerDialogs
        Timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Stop()
        ' Disposed, not closed: closing the Word Manager keeps its settings for the next start.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If Smtp IsNot Nothing AndAlso Not Smtp.HasExited Then Smtp.Kill()
        Directory.Delete(Folder, True)
    End Sub

    Private Shared Function NewContact(ByVal First As String, ByVal Surname As String, ByVal Email As String) As cls_Contact
        Dim c As New cls_Contact
        c.Name_First = First
        c.Name_Surname = Surname
        c.EmailPrimary = Email
        Return c
    End Function

    Private Shared Function Member(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Target)
    End Function

    Private Shared Sub CallPrivate(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Sub

    Private Shared Function Editor(ByVal Target As Object, Optional ByVal Name As String = "editor") As WPDynamic.WPDLLInt
        Return CType(Member(Target, Name), WPDynamic.WPDLLInt)
    End Function

    ''' <summary>Modal dialogs opened during a test are answered by the first answer that takes them; message boxes are closed.</summary>
    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal Then Continue For
            If Answers.Any(Function(a) a(f)) Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then f.Close()
        Next
    End Sub

    ''' <summary>Two deals, each linked to one of the contacts, saved as the pipeline the Word Manager opens.</summary>
    Private Function ShownWordManager() As form_WordManager
        For Each c In {Ann, Bob}
            Dim d As New cls_Opportunity
            d.Name = "Deal of " & c.Name_Surname
            d.Links.Add(c.Link(), c.ID)
            Current_Pipeline.Opportunities.Add(d.ID, d)
        Next
        Dim FileName As String = Path.Combine(Folder, "deals.pipeline")
        Assert.True(Current_Pipeline.Save(FileName), Current_Pipeline.ErrorMessage)
        g.Settings.PipelinePath = FileName
        Dim w As New form_WordManager
        w.Show()
        Application.DoEvents()
        Return w
    End Function

    Private Shared Function RtfTemplate(ByVal Text As String) As String
        Using b As New RichTextBox
            b.Text = Text
            Return b.Rtf
        End Using
    End Function

    <Fact>
    Public Sub WordManager_StartsWithThePipelineDealsAsRecords()
        Dim w = ShownWordManager()
        Dim Records As control_Pipeline_Display = CType(Member(w, "pipeline_All"), control_Pipeline_Display)
        Assert.Equal(2, Records.ListViewEx1.Items.Count)
        Assert.NotNull(Editor(w).Memo)
    End Sub

    <Fact>
    Public Sub WordManager_InsertDateButtonTypesTodaysDate()
        Dim w = ShownWordManager()
        CType(Member(w, "rbtn_Insert_Text_Date"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Assert.Contains(Now.ToShortDateString, Editor(w).Memo.Text)
    End Sub

    <Fact>
    Public Sub WordManager_InsertPageNumberButtonAddsAPageField()
        Dim w = ShownWordManager()
        CType(Member(w, "rbtn_Insert_Text_PageNumber"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Assert.Contains("«PAGE»", Editor(w).Memo.Text)
    End Sub

    Private Shared Iterator Function Descendants(ByVal Parent As Control) As IEnumerable(Of Control)
        For Each c As Control In Parent.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function

    <Fact>
    Public Sub WordManager_InsertTextBarHoldsItsButtonsUncovered()
        Dim w = ShownWordManager()
        CType(Member(w, "RibbonTabItem_Insert"), DevComponents.DotNetBar.RibbonTabItem).RaiseClick()
        Application.DoEvents()
        Dim Bar As Control = CType(Member(w, "RibbonBar_Insert_Text"), Control)
        Dim Bounds As Rectangle = Bar.RectangleToScreen(Bar.ClientRectangle)
        Assert.Contains(Descendants(Bar), Function(c) c.Text = "ButtonItem13" AndAlso c.Visible)
        Assert.All(Descendants(Bar).Where(Function(c) c.Visible), Sub(c) Assert.True(Bounds.Contains(c.RectangleToScreen(c.ClientRectangle)), c.Text))
        Assert.DoesNotContain(Bar.Parent.Controls.Cast(Of Control), Function(c) c IsNot Bar AndAlso c.Bounds.IntersectsWith(Bar.Bounds))
    End Sub

    <Fact>
    Public Sub WordManager_OpensShowingTheStoredUnit()
        Dim Inches As Boolean = g.Settings.Word_DisplayIsInches
        g.Settings.Word_DisplayIsInches = False
        Try
            Dim w = ShownWordManager()
            Assert.Equal("(cm)", CType(Member(w, "lbl_Bottom_Units"), DevComponents.DotNetBar.LabelItem).Text)
        Finally
            g.Settings.Word_DisplayIsInches = Inches
        End Try
    End Sub

    <Fact>
    Public Sub WordManager_SaveButtonWritesTheDocumentThatOpensAgain()
        Dim w = ShownWordManager()
        Dim FileName As String = Path.Combine(Folder, "letter.rtf")
        Editor(w).Memo.Text = "Quarterly letter"
        Editor(w).Memo.LastFileName = FileName
        CType(Member(w, "rbtn_QAT_Save"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        CType(Member(w, "rbtn_QAT_New"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Assert.Equal("", Editor(w).Memo.Text)
        Assert.True(Editor(w).Memo.LoadFromFile(FileName, False, ""))
        Assert.Contains("Quarterly letter", Editor(w).Memo.Text)
    End Sub

    <Fact>
    Public Sub WordManager_MergedLetterHoldsEveryDeal()
        Dim w = ShownWordManager()
        Editor(w).Memo.TextCursor.InputString("Re: ", 0)
        Editor(w).Memo.TextCursor.InputField("1", "Name", False)
        CType(Member(w, "rbtn_Mailing_Merge_Merged"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim Text As String = Editor(w).Memo.Text
        Assert.Contains("Re: Deal of Ashford", Text)
        Assert.Contains("Re: Deal of Brown", Text)
    End Sub

    <Fact>
    Public Sub WordManager_RecordButtonsShowEachDealInTheLetter()
        Dim w = ShownWordManager()
        Editor(w).Memo.TextCursor.InputField("1", "Name", False)
        CType(Member(w, "rbtn_Mailing_DataRecords_First"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim First As String = Editor(w).Memo.Text
        CType(Member(w, "rbtn_Mailing_DataRecords_Next"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim Second As String = Editor(w).Memo.Text
        Assert.Equal({"Deal of Ashford", "Deal of Brown"}, {First, Second}.OrderBy(Function(t) t).ToArray())
    End Sub

    <Fact>
    Public Sub WordManager_LabelMergeMakesALabelPerDealWithItsContact()
        Dim w = ShownWordManager()
        Answers.Add(Function(f) TypeOf f Is form_Word_Label_Creator AndAlso AnswerWith(f, DialogResult.OK))
        Answers.Add(Function(f) TypeOf f Is form_Word_LabelManager AndAlso AnswerWith(f, DialogResult.OK))
        CType(Member(w, "rbtn_Mailing_Merge_Labels"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim Text As String = Editor(w).Memo.Text
        Assert.Contains("Ann Ashford", Text)
        Assert.Contains("Bob Brown", Text)
        Assert.True(Editor(w).Memo.LabelDef.Active)
    End Sub

    Private Shared Function AnswerWith(ByVal f As Form, ByVal Result As DialogResult) As Boolean
        f.DialogResult = Result
        Return True
    End Function

    <Fact>
    Public Sub WordManager_EmailMergeSendsEachDealToItsContact()
        Dim Mailbox = StartSmtp()
        Dim w = ShownWordManager()
        Editor(w).Memo.TextCursor.InputString("About ", 0)
        Editor(w).Memo.TextCursor.InputField("1", "Name", False)
        Answers.Add(Function(f)
                        Dim o = TryCast(f, form_Word_Email_Options)
                        If o Is Nothing Then Return False
                        CType(Member(o, "Subject"), TextBox).Text = "Your deal"
                        o.DialogResult = DialogResult.OK
                        Return True
                    End Function)
        CType(Member(w, "rbtn_Mailing_Merge_Email"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim Mails = Received(Mailbox, 2)
        Assert.Contains(Mails, Function(m) m.Contains("ann@example.test") AndAlso m.Contains("About Deal of Ashford"))
        Assert.Contains(Mails, Function(m) m.Contains("bob@example.test") AndAlso m.Contains("About Deal of Brown"))
    End Sub

    <Fact>
    Public Sub WordManager_ExitLeavesTheMainWindowsOptionsWorking()
        Dim Main As New form_SalesOffice
        Main.Show()
        Application.DoEvents()
        CType(Member(Main, "rbtn_Deals_Letter"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        CType(Member(Application.OpenForms.OfType(Of form_WordManager).Single(), "rbtn_File_Exit"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim OptionsShown As Boolean = False
        Answers.Add(Function(f)
                        If TypeOf f IsNot form_Options Then Return False
                        OptionsShown = True
                        Return AnswerWith(f, DialogResult.Cancel)
                    End Function)
        CType(Member(Main, "rbtn_Start_Options"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Assert.True(OptionsShown)
        Assert.True(Main.Enabled)
    End Sub

    <Fact>
    Public Sub WordManager_DocumentClickedAfterADialogTakesTheKeys()
        Dim Main As New form_SalesOffice
        Main.Show()
        Application.DoEvents()
        CType(Member(Main, "rbtn_Deals_Letter"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        Dim w = Application.OpenForms.OfType(Of form_WordManager).Single()
        Answers.Add(Function(f) TypeOf f Is form_Options AndAlso AnswerWith(f, DialogResult.OK))
        CType(Member(w, "rbtn_File_Options"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
        ' The mouse's press and release in the document, and then keys, as the window system delivers them.
        Dim Document As Control = Editor(w).Controls(0)
        Dim WndProc = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each Msg In {&H201, &H202}
            WndProc.Invoke(Document, New Object() {Message.Create(Document.Handle, Msg, New IntPtr(&H202 - Msg), New IntPtr(&H50005))})
        Next
        MainWindowTests.TypeKeys(w, "typed after")
        Assert.Equal("typed after", Editor(w).Memo.Text)
    End Sub

    <Fact>
    Public Sub ReportEditor_PreviewPrintsTheTemplateForEachContact()
        Dim f As New form_ReportEditor
        f.ContactKeys.AddRange({Ann.ID, Bob.ID})
        Editor(f, "WpdllInt1").Memo.LoadFromString(RtfTemplate("Name: «103»"), False, "RTF")
        CType(Member(f, "TabControl1"), TabControl).SelectedTab = CType(Member(f, "TabPagePreview"), TabPage)
        CallPrivate(f, "TabControl1_SelectedIndexChanged", Nothing, EventArgs.Empty)
        Dim Text As String = Editor(f, "WpdllInt2").Memo2.Text
        Assert.Contains("Name: Ashford", Text)
        Assert.Contains("Name: Brown", Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DocumentForm_LettersOfTwoContactsHoldBothNames()
        Dim f As New form_DocumentHTML
        f.LoadRecipients(New ArrayList({Ann.ID, Bob.ID}))
        Editor(f).Memo.TextCursor.InputString("Dear ", 0)
        Editor(f).Memo.TextCursor.InputField("101", "First", False)
        CallPrivate(f, "btn_Merge_Click", Nothing, EventArgs.Empty)
        Dim Text As String = Editor(f).Memo.Text
        Assert.Contains("Dear Ann", Text)
        Assert.Contains("Dear Bob", Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DocumentForm_ContactReportFromTheRtfTemplate()
        Dim Template As String = Path.Combine(Folder, "ContactReport.Print Contacts.rtf")
        File.WriteAllText(Template, RtfTemplate("«101» «103»"))
        Dim f As New form_DocumentHTML(Template, New ArrayList({Ann.ID, Bob.ID}))
        Dim Text As String = Editor(f).Memo.Text
        Assert.Contains("Ann Ashford", Text)
        Assert.Contains("Bob Brown", Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EmailForm_ReachesTheSmtpServerPersonalisedForEachContact()
        Dim Mailbox = StartSmtp()
        Dim f As New form_EmailHTML
        f.LoadRecipients(New ArrayList({Ann.ID, Bob.ID}))
        CType(Member(f, "txt_Subject"), TextBox).Text = "News"
        Editor(f).Memo.TextCursor.InputString("Hello ", 0)
        Editor(f).Memo.TextCursor.InputField("101", "First", False)
        CallPrivate(f, "btn_Send_Click", Nothing, EventArgs.Empty)
        Dim Mails = Received(Mailbox, 2)
        Assert.Contains(Mails, Function(m) m.Contains("ann@example.test") AndAlso m.Contains("Hello Ann"))
        Assert.Contains(Mails, Function(m) m.Contains("bob@example.test") AndAlso m.Contains("Hello Bob"))
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

    <Fact>
    Public Sub EmailForm_SendsNothingWithoutTheMailSettings()
        g.Settings.UserInfo.SMTP_Mail_Server = ""
        Dim f As New form_EmailHTML
        f.LoadRecipients(New ArrayList({Ann.ID}))
        CallPrivate(f, "btn_Send_Click", Nothing, EventArgs.Empty)
        Assert.Equal(DialogResult.None, f.DialogResult)
        f.Dispose()
    End Sub

    ''' <summary>Starts aiosmtpd on a free loopback port, storing mail in a maildir, and points the SMTP settings at it.</summary>
    Private Function StartSmtp() As String
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        Dim Mailbox As String = Path.Combine(Folder, "mail")
        Smtp = Process.Start(New ProcessStartInfo(If(File.Exists("/usr/bin/python3"), "/usr/bin/python3", "python3"), "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox " & Mailbox) With {.UseShellExecute = False})
        Dim Ready As Boolean = False
        For i As Integer = 1 To 50
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                    Ready = True
                End Using
                Exit For
            Catch
                Threading.Thread.Sleep(100)
            End Try
        Next
        Assert.True(Ready, "aiosmtpd did not start")
        With g.Settings.UserInfo
            .Email = "me@example.test"
            .SMTP_Mail_Server = "127.0.0.1"
            .SMTP_Port = Port
            .SMTP_Server_AccountName = "me"
            .SMTP_Server_Password = "secret"
            .SMTP_ServerRequiresAuthentication = False
            .SMTP_EncryptedSSL = False
        End With
        Return Mailbox
    End Function

    ''' <summary>The messages in the maildir (waiting for Count of them), with quoted-printable and base64 parts decoded.</summary>
    Private Shared Function Received(ByVal Mailbox As String, ByVal Count As Integer) As List(Of String)
        Dim Files As String() = {}
        For i As Integer = 1 To 50
            If Directory.Exists(Path.Combine(Mailbox, "new")) Then Files = Directory.GetFiles(Path.Combine(Mailbox, "new"))
            If Files.Length >= Count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(Count, Files.Length)
        Return Files.Select(Function(f) Decoded(File.ReadAllText(f))).ToList()
    End Function

    Private Shared Function Decoded(ByVal Raw As String) As String
        Dim Text As New StringBuilder(Raw)
        Dim Qp As String = Regex.Replace(Raw.Replace("=" & vbCrLf, "").Replace("=" & vbLf, ""), "=([0-9A-F]{2})", Function(m) ChrW(Convert.ToInt32(m.Groups(1).Value, 16)))
        Text.Append(Qp)
        For Each Block As Match In Regex.Matches(Raw, "(?m)^[A-Za-z0-9+/=]{8,}\r?$(?:\n^[A-Za-z0-9+/=]+\r?$)*")
            Try
                Text.Append(Encoding.UTF8.GetString(Convert.FromBase64String(Block.Value.Replace(vbCr, "").Replace(vbLf, ""))))
            Catch
            End Try
        Next
        Return Text.ToString
    End Function
End Class
