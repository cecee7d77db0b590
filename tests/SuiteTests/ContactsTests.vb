Imports System.IO
Imports MinoNix
Imports Xunit

''' <summary>The Contacts screen's jobs, through the program's own classes.</summary>
<Collection("Current_Pipeline")>
Public Class ContactsTests
    Private ReadOnly Folder As String

    Public Sub New()
        ' The program writes and reads dates in the current culture; the tests use one.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Folder = Path.Combine(Path.GetTempPath(), "ContactsTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
    End Sub

    Private Shared Function NewContact(First As String, Last As String, Email As String) As cls_Contact
        Dim c As New cls_Contact
        c.Name_First = First
        c.Name_Surname = Last
        c.Data(cls_Contact.ContactField.Email1) = Email
        c.Company = "Acme"
        Return c
    End Function

    <Fact>
    Public Sub PipelineSavedAndOpenedHoldsTheSameItems()
        Dim p As New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", "ann@example.com")
        Dim b = NewContact("Bob", "Ray", "bob@example.com")
        b.Journal = "first line" & vbCrLf & "second line"
        p.ContactAdd(a)
        p.ContactAdd(b)
        Dim d As New cls_Opportunity
        d.Data(cls_Opportunity.DealField.Name) = "Big deal"
        p.Opportunities.Add(d.ID, d)
        Dim file = Path.Combine(Folder, "two.pipeline")
        Assert.True(p.Save(file), p.ErrorMessage)

        Dim q As New cls_Pipeline
        Assert.True(q.Load(file), q.ErrorMessage)
        Assert.Equal(2, q.Contacts.Count)
        Assert.Equal(1, q.Opportunities.Count)
        Dim b2 As cls_Contact = q.ContactFind(b.ID)
        Assert.Equal("Bob", b2.Name_First)
        Assert.Equal("Ray", b2.Name_Surname)
        Assert.Equal("bob@example.com", b2.EmailPrimary)
        Assert.Equal("Acme", b2.Company)
        Assert.Equal(b.Journal, b2.Journal)
        Assert.Equal("Big deal", CType(q.Opportunities(d.ID), cls_Opportunity).Data(cls_Opportunity.DealField.Name))
    End Sub

    <Fact>
    Public Sub SaveWithoutAFileNameIsRefused()
        Dim p As New cls_Pipeline
        p.ContactAdd(NewContact("Ann", "Lee", ""))
        Assert.False(p.Save(""))
        Assert.Equal("No filename.", p.ErrorMessage)
        Assert.False(p.Load(Path.Combine(Folder, "missing.pipeline")))
    End Sub

    Private Shared Function FieldOf(f As Form, Index As Integer) As control_Field
        Dim Found As control_Field = Nothing
        Dim Walk As Action(Of Control) = Nothing
        Walk = Sub(c As Control)
                   For Each child As Control In c.Controls
                       Dim cf = TryCast(child, control_Field)
                       If cf IsNot Nothing AndAlso cf.Index = Index Then Found = cf
                       Walk(child)
                   Next
               End Sub
        Walk(f)
        Return Found
    End Function

    <Fact>
    Public Sub ContactCreatedInTheEditorGoesIntoThePipeline()
        Current_Pipeline = New cls_Pipeline
        Dim f As New form_Contact
        Dim Created As cls_Contact = Nothing
        AddHandler f.ItemNew, Sub(c) Created = c
        f.Contact = New cls_Contact
        f.Show()
        FieldOf(f, cls_Contact.ContactField.NameFirst).Text = "Ann"
        FieldOf(f, cls_Contact.ContactField.NameLast).Text = "Lee"
        FieldOf(f, cls_Contact.ContactField.Company).Text = "Acme"
        f.AcceptButton.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.NotNull(Created)
        Assert.True(Current_Pipeline.ContainsContact(Created.ID))
        Assert.Equal("Ann", Created.Name_First)
        Assert.Equal("Acme", Created.Company)
        Assert.True(Current_Pipeline.Dirty)
        ' The contacts list's context menu › New opens the editor for a new contact.
        Dim screen = HostedContactDisplay()
        Assert.Contains(DismissingDialogs(Sub() Click(FriendMember(Of Object)(screen, "cbtn_Listview_New"))), Function(e) TypeOf e Is form_Contact)
    End Sub

    <Fact>
    Public Sub ContactEditedInTheEditorChangesAndCancelDiscards()
        Current_Pipeline = New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", "ann@example.com")
        Current_Pipeline.ContactAdd(a)
        Dim f As New form_Contact
        Dim Edited As cls_Contact = Nothing
        AddHandler f.ItemEdited, Sub(c) Edited = c
        f.Contact = a
        f.Show()
        Assert.Equal("ann@example.com", FieldOf(f, cls_Contact.ContactField.Email1).Text)
        FieldOf(f, cls_Contact.ContactField.Email1).Text = "changed@example.com"
        f.CancelButton.PerformClick()
        Assert.Equal("ann@example.com", a.EmailPrimary)
        Assert.Null(Edited)

        f.Contact = a
        f.Show()
        FieldOf(f, cls_Contact.ContactField.Email1).Text = "ann.lee@example.com"
        f.AcceptButton.PerformClick()
        Assert.Same(a, Edited)
        Assert.Equal("ann.lee@example.com", Current_Pipeline.ContactFind(a.ID).EmailPrimary)
    End Sub
    ''' <summary>Runs the action and closes the message boxes it opens (a modal box would wait for a click); returns them.</summary>
    Private Shared Function DismissingDialogs(Act As Action) As List(Of Form)
        Dim Before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim Closed As New List(Of Form)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If Not Before.Contains(f) AndAlso f.Modal Then Closed.Add(f) : f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            Act()
        Finally
            t.Stop()
        End Try
        Return Closed
    End Function

    ''' <summary>The activity log that the main window gives the screens, writing in the test folder.</summary>
    Private Sub UseTestLog()
        g.Storage.LogDisplay = New control_Log
        g.Storage.LogDisplay.Open(Path.Combine(Folder, "log.csv"))
    End Sub

    Private Function SavedPipeline(Name As String, ParamArray People() As cls_Contact) As String
        Dim p As New cls_Pipeline
        For Each c In People
            p.ContactAdd(c)
        Next
        Dim file = Path.Combine(Folder, Name & ".pipeline")
        Assert.True(p.Save(file), p.ErrorMessage)
        Return file
    End Function

    ''' <summary>The Contacts screen on a form of its own, with the activity log the main window gives it.</summary>
    Private Function HostedContactDisplay() As control_Contact_Display
        UseTestLog()
        Dim host As New Form
        Dim c As New control_Contact_Display
        host.Controls.Add(c)
        host.Show()
        Return c
    End Function

    ''' <summary>A control or ribbon item that the designer declares Friend, as the screen holds it.</summary>
    Private Shared Function FriendMember(Of T)(Owner As Object, Name As String) As T
        Return CType(Owner.GetType.GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>Clicks a ribbon item or a button, as the user does.</summary>
    Private Shared Sub Click(Item As Object)
        Dim raise = Item.GetType.GetMethod("RaiseClick")
        If raise IsNot Nothing Then
            raise.Invoke(Item, Nothing)
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Item, New Object() {EventArgs.Empty})
        End If
    End Sub

    <Fact>
    Public Sub ChangingOneFieldOnManyContactsChangesEachOfThem()
        Dim a = NewContact("Ann", "Lee", ""), b = NewContact("Bob", "Ray", ""), c = NewContact("Cy", "Ode", "")
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("many", a, b, c))
        screen.Display_Items()
        screen.SelectItems(New ArrayList From {a.ID, b.ID})
        Dim dialog As New form_ChangeContacts
        dialog.ContactDisplay = screen
        dialog.Show()
        Dim Buttons As IEnumerable = FriendMember(Of Object)(dialog, "ItemPanel1").Items
        Dim Field = FriendMember(Of control_Field)(dialog, "Control_Field1")
        Dim ButtonOf = Function(Index As Integer) Buttons.Cast(Of Object).Single(Function(x) x.Name = Index.ToString)

        Click(ButtonOf(cls_Contact.ContactField.Company))
        Field.Text = "Globex"
        Click(FriendMember(Of Object)(dialog, "rbtn_ChangeOrAppend"))
        Click(ButtonOf(cls_ItemList.cls_Field.Properties_Contact.Journal1))
        Field.Text = "Asked for a quote"
        Click(FriendMember(Of Object)(dialog, "rbtn_ChangeOrAppend"))

        For Each x In {a, b}
            Dim Changed As cls_Contact = Current_Pipeline.ContactFind(x.ID)
            Assert.Equal("Globex", Changed.Company)
            Assert.Contains("Asked for a quote", Changed.Journal1)
        Next
        Assert.Equal("Acme", Current_Pipeline.ContactFind(c.ID).Company)
        Assert.True(Current_Pipeline.Dirty)
    End Sub

    <Fact>
    Public Sub AfterChangingACurrencyFieldTheDialogShowsNoValue()
        Dim a = NewContact("Ann", "Lee", "")
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("currency", a))
        screen.Display_Items()
        screen.SelectItems(New ArrayList From {a.ID})
        ' A user field made a currency field in the template.
        Dim User1 As cls_FieldProperty = g.Contact_Template.FieldProperties("201")
        Dim OldType = User1.Type
        User1.Type = cls_FieldProperty.TypeOfField.NumberCurrency
        Try
            Dim dialog As New form_ChangeContacts
            dialog.ContactDisplay = screen
            dialog.Show()
            Dim Field = FriendMember(Of control_Field)(dialog, "Control_Field1")
            Click(CType(FriendMember(Of Object)(dialog, "ItemPanel1").Items, IEnumerable).Cast(Of Object).Single(Function(x) x.Name = "201"))
            Field.Text = "250"
            Assert.NotEqual("", Field.Text)
            Click(FriendMember(Of Object)(dialog, "rbtn_ChangeOrAppend"))
            Assert.Equal("", Field.Text)
        Finally
            User1.Type = OldType
        End Try
    End Sub

    <Fact>
    Public Sub DeletedContactsLeaveThePipeline()
        UseTestLog()
        Dim p As New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", ""), b = NewContact("Bob", "Ray", "")
        p.ContactAdd(a) : p.ContactAdd(b)
        Assert.Equal(1, p.ContactsRemove(New ArrayList From {a.ID, "no such key"}))
        Assert.False(p.ContainsContact(a.ID))
        Assert.True(p.ContainsContact(b.ID))
    End Sub

    <Fact>
    Public Sub CsvOfTwoRowsImportsTwoContacts()
        Dim csv = Path.Combine(Folder, "people.csv")
        File.WriteAllText(csv, "First,Last,Email" & vbCrLf & "Ann,Lee,ann@example.com" & vbCrLf & "Bob,Ray,bob@example.com" & vbCrLf)
        Current_Pipeline = New cls_Pipeline
        Dim wizard As New form_Contact_Import
        wizard.Show()
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim reader = CType(wizard.GetType.GetProperty("Control_Import2text1", flags).GetValue(wizard), control_Import2text)
        reader.LoadFile(csv)
        Assert.Equal(2, reader.Count)
        ' The user gives each column its field through the column header.
        reader.Columns(0).Tag = cls_Contact.ContactField.NameFirst
        reader.Columns(1).Tag = cls_Contact.ContactField.NameLast
        reader.Columns(2).Tag = cls_Contact.ContactField.Email1
        Dim AddToPipeline = wizard.GetType.GetProperty("rbtn_MergeContacts", flags).GetValue(wizard)
        Dim OnClick = GetType(Control).GetMethod("OnClick", flags)
        DismissingDialogs(Sub() OnClick.Invoke(AddToPipeline, New Object() {EventArgs.Empty}))
        Assert.Equal(2, Current_Pipeline.ContactCount)
        Dim names = Current_Pipeline.Contacts.Values.Cast(Of cls_Contact).Select(Function(c) c.Name_First & " " & c.EmailPrimary).OrderBy(Function(x) x).ToList
        Assert.Equal({"Ann ann@example.com", "Bob bob@example.com"}, names)
    End Sub

    <Fact>
    Public Sub CsvImportKeepsLettersOutsideTheCodePage()
        Dim csv = Path.Combine(Folder, "letters.csv")
        File.WriteAllText(csv, "First,Last" & vbCrLf & "Łukasz,Wójcik" & vbCrLf)
        Dim reader As New control_Import2text
        reader.LoadFile(csv)
        Assert.Equal({"Łukasz", "Wójcik"}, reader.Data.Tables(0).Rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub AnImportTemplateLoadedOverItsFileKeepsTheColumns()
        Dim csv = Path.Combine(Folder, "people.csv")
        File.WriteAllText(csv, "First,Last,Email" & vbCrLf & "Ann,Lee,ann@example.com" & vbCrLf)
        Dim reader As New control_Import2text
        reader.LoadFile(csv)
        reader.Columns(2).Tag = cls_Contact.ContactField.Email1
        Dim template = Path.Combine(Folder, "people.importtemplate")
        reader.SaveImportTemplate(template)
        reader.LoadFile(csv)
        reader.LoadImportTemplate(template)
        Assert.Equal(3, reader.Columns.Count)
        Assert.Equal(CInt(cls_Contact.ContactField.Email1), CInt(reader.ColumnTag(2)))
    End Sub

    <Fact>
    Public Sub ContactsExportToCsvAndVCard()
        Dim p As New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", "ann@example.com"), b = NewContact("Bob", "Ray", "bob@example.com")
        p.ContactAdd(a) : p.ContactAdd(b)
        Dim csv = Path.Combine(Folder, "out.csv")
        Assert.True(p.ExportContacts(csv, ",", New ArrayList From {a.ID, b.ID}))
        Dim lines = File.ReadAllLines(csv)
        Assert.Equal(3, lines.Length)
        Assert.Contains("ann@example.com", lines(1) & lines(2))

        Dim vcf = Path.Combine(Folder, "ann.vcf")
        Assert.True(a.vCardWrite(vcf))
        Dim text = File.ReadAllText(vcf)
        Assert.StartsWith("BEGIN:VCARD", text)
        Assert.Contains("ann@example.com", text)
        Assert.False(p.ExportContacts(Path.Combine(Folder, "no such folder", "x.csv"), ",", New ArrayList From {a.ID}))
        Assert.NotEmpty(p.ErrorMessage)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteMoveContactsBetweenPipelines()
        Dim a = NewContact("Ann", "Lee", ""), b = NewContact("Bob", "Ray", "")
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("source", a, b))
        screen.Display_Items()
        screen.SelectItems(New ArrayList From {a.ID})
        Click(FriendMember(Of Object)(screen, "rbtn_Action_Copy1"))
        Assert.Equal(2, Current_Pipeline.ContactCount)
        screen.SelectItems(New ArrayList From {b.ID})
        Click(FriendMember(Of Object)(screen, "rbtn_Action_Cut1"))
        Assert.Equal(1, Current_Pipeline.ContactCount)
        Assert.Equal(1, screen.ListView_Items.Items.Count)

        Current_Pipeline.Dirty = False
        screen.Pipeline_New()
        Click(FriendMember(Of Object)(screen, "rbtn_Action_Paste1"))
        Assert.Equal({"Bob"}, Current_Pipeline.Contacts.Values.Cast(Of cls_Contact).Select(Function(c) c.Name_First).ToArray)
        Assert.Equal(1, screen.ListView_Items.Items.Count)
    End Sub

    <Fact>
    Public Sub ContactTextIsCopiedToTheClipboard()
        Dim a = NewContact("Ann", "Lee", "ann@example.com"), b = NewContact("Bob", "Ray", "bob@example.com")
        a.Data(cls_Contact.ContactField.PhoneWork) = "555-0100"
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("copytext", a, b))
        screen.Display_Items()
        screen.SelectItems(New ArrayList From {a.ID, b.ID})
        Click(FriendMember(Of Object)(screen, "rbtn_Action_CopyText_NamePhone"))
        Dim Text = Clipboard.GetText
        Assert.Contains("Ann Lee", Text)
        Assert.Contains("555-0100", Text)
        Assert.Contains("Bob Ray", Text)
        Click(FriendMember(Of Object)(screen, "rbtn_Action_CopyText_Email"))
        Assert.Equal({"ann@example.com", "bob@example.com"}, Clipboard.GetText.Split({vbCrLf}, StringSplitOptions.None).OrderBy(Function(x) x).ToArray)
        ' The list's context menu › Copy text › Mail Address: the address block as the contact writes it.
        Click(FriendMember(Of Object)(screen, "rbtn_Action_CopyText_Mail1"))
        Assert.Contains(Current_Pipeline.ContactFind(a.ID).Copy4ClipBoard_Address, Clipboard.GetText)
    End Sub

    <Fact>
    Public Sub ANewContactInTheReusedEditorStartsFromItsOwnRatingAndProgress()
        Current_Pipeline = New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", "")
        a.Rating = 4 : a.Progress = 50
        Dim f As New form_Contact
        f.Contact = a
        f.Contact = New cls_Contact
        Assert.Equal("0", FieldOf(f, cls_ItemList.cls_Field.Properties_Contact.Rating).Text)
        Assert.Equal("0", FieldOf(f, cls_ItemList.cls_Field.Properties_Contact.Progress).Text)
    End Sub

    <Fact>
    Public Sub AlertsShowTheirMarkupAsLinesWithoutTags()
        Dim host As New Form
        common.Alert(host, "Copied", "Ann Lee<br/><b>Bob Ray</b>")
        Dim Shown = common.AlertBallon.Controls(0)
        Assert.Equal(TextRenderer.MeasureText("Ann Lee" & vbCrLf & "Bob Ray", Shown.Font), Shown.GetPreferredSize(Size.Empty))
        common.AlertBallon.Close()
    End Sub

    <Fact>
    Public Sub ShortcutViewsFindRecentAndDueContacts()
        Dim p As New cls_Pipeline
        Dim old = NewContact("Old", "One", ""), recent = NewContact("New", "One", ""), later = NewContact("Later", "One", "")
        old.DateModified = Now.AddDays(-30)
        recent.DateModified = Now
        later.DateModified = Now.AddDays(-10)
        old.NextDate = Today.AddDays(-2)
        recent.NextDate = Today
        later.NextDate = Today.AddDays(40)
        p.ContactAdd(old) : p.ContactAdd(recent) : p.ContactAdd(later)
        Assert.Equal(recent.ID, p.ContactsRecentlyModified(1)(0))
        Assert.Equal({old.ID, recent.ID}.OrderBy(Function(x) x), p.ContactsOverdue.Cast(Of String).OrderBy(Function(x) x))
        Assert.Equal({recent.ID}, p.ContactsBetweenNextStepDates(Today, Today.AddDays(6)).Cast(Of String))
    End Sub

    <Fact>
    Public Sub SelectingByRatingAndShowingTheSelectionFiltersTheList()
        Dim a = NewContact("Ann", "Lee", ""), b = NewContact("Bob", "Ray", ""), c = NewContact("Cy", "Ode", "")
        a.Rating = 4 : b.Rating = 1 : c.Rating = 5
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("rated", a, b, c))
        screen.Display_Items()
        FriendMember(Of Object)(screen, "Rating_Select_From").Rating = 3
        FriendMember(Of Object)(screen, "Rating_Select_To").Rating = 5
        Click(FriendMember(Of Object)(screen, "rbtn_Rating_Select"))
        Assert.Equal({a.ID, c.ID}.OrderBy(Function(x) x), screen.SelectedItemKeys.Cast(Of String).OrderBy(Function(x) x))
        Click(FriendMember(Of Object)(screen, "rbtn_filter_ShowSelected"))
        Assert.Equal(2, screen.ListView_Items.Items.Count)
        Click(FriendMember(Of Object)(screen, "cbtn_Listview_ShowAll"))
        Assert.Equal(3, screen.ListView_Items.Items.Count)
    End Sub

    <Fact>
    Public Sub TheOverdueShortcutShowsOnlyOverdueContacts()
        Dim late = NewContact("Late", "One", ""), fine = NewContact("Fine", "One", "")
        late.NextDate = Today.AddDays(-3)
        fine.NextDate = Today.AddDays(30)
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("due", late, fine))
        screen.Display_Items()
        Assert.Equal(2, screen.ListView_Items.Items.Count)
        Click(FriendMember(Of Object)(screen, "rbtn_Shortcut_Next_Overdue"))
        Assert.Equal(1, screen.ListView_Items.Items.Count)
        Assert.Equal(late.ID, CStr(screen.ListView_Items.Items(0).Tag))
        Click(FriendMember(Of Object)(screen, "rbtn_Shortcut_Reset"))
        Assert.Equal(2, screen.ListView_Items.Items.Count)
    End Sub

    <Fact>
    Public Sub TheThisWeekShortcutEndsOnSaturday()
        Dim saturday = NewContact("Sat", "One", ""), sunday = NewContact("Sun", "One", "")
        saturday.NextDate = Today.AddDays(6 - Today.DayOfWeek)
        sunday.NextDate = Today.AddDays(7 - Today.DayOfWeek)
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        Current_Pipeline.ContactAdd(saturday) : Current_Pipeline.ContactAdd(sunday)
        Click(FriendMember(Of Object)(screen, "rbtn_Shortcut_Next_ThisWeek"))
        Assert.Equal({saturday.ID}, screen.ListView_Items.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
    End Sub

    <Fact>
    Public Sub TheListOpensWhenTheTemplateShowsNoColumn()
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        Dim Shown = g.Contact_Template.SortedColumns.Cast(Of cls_FieldProperty).Where(Function(f) f.VisibleAsColumn).ToList
        Shown.ForEach(Sub(f) f.VisibleAsColumn = False)
        Try
            screen.Display_Items(True)
            Assert.Equal(0, screen.ListView_Items.Columns.Count)
        Finally
            Shown.ForEach(Sub(f) f.VisibleAsColumn = True)
        End Try
    End Sub
    ''' <summary>Starts the cloud stand-in on a free loopback port with its data in the test folder and points the settings at it.</summary>
    Private Function StartCloud() As Process
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "Suite.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim exe = Path.Combine(root, "stubs", "CloudServer", "bin", "Debug", "net48", "CloudServer.exe")
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port & " """ & Path.Combine(Folder, "cloud") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim settings = CType(GetType(cls_Contact).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("Library_Wheelhouse_Web_Services_wheelhouse_services") = "http://127.0.0.1:" & port & "/wheelhouse_services.asmx"
        For i = 1 To 100
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    <Fact>
    Public Sub ContactsGoUpToTheCloudAndComeBack()
        Dim server = StartCloud()
        Try
            ' The cloud database itself is made by the administrator program; here through the same client.
            Dim client As Object = Activator.CreateInstance(GetType(cls_Contact).Assembly.GetType("MinoNix.CloudClientServices.client_services"))
            Assert.True(client.List_Create("team", "secret", "", "team@example.com"))
            g.Settings.WheelhouseName = "team"
            g.Settings.WheelhousePassword = "secret"
            Dim screen = HostedContactDisplay()
            Current_Pipeline = New cls_Pipeline
            Current_Pipeline.ContactAdd(NewContact("Ann", "Lee", "ann@example.com"))
            Current_Pipeline.ContactAdd(NewContact("Bob", "Ray", "bob@example.com"))
            Current_Pipeline.Dirty = False

            ' "Save pipeline to database..."
            Click(FriendMember(Of Object)(screen, "rbtn_File_Wheelhouse_Save"))
            Dim upload As New form_WheelhouseTransferDialog
            upload.Save2Wheelhouse("", "secret", Current_Pipeline)
            Assert.Equal("A name was not provided.", upload.ErrorMessage)

            ' The @Cloud list's Refresh shows what the cloud database holds.
            Dim host As New Form
            Dim view As New control_Cloud_List
            host.Controls.Add(view)
            host.Show()
            view.ListType = cls_WheelhouseItemList.cls_Item.ItemType.Contact
            Click(FriendMember(Of Object)(view, "rbtn_Display_Refresh"))
            Assert.Equal(2, CloudContactList.Items.Count)
            Assert.Equal(2, view.Count)

            ' "Open pipeline from database..."
            Current_Pipeline = New cls_Pipeline
            Click(FriendMember(Of Object)(screen, "rbtn_File_Wheelhouse_Open"))
            Assert.Equal(2, Current_Pipeline.ContactCount)
            Dim ann = Current_Pipeline.Contacts.Values.Cast(Of cls_Contact).Single(Function(c) c.Name_First = "Ann")
            Assert.Equal("ann@example.com", ann.EmailPrimary)
            Assert.Equal("Acme", ann.Company)
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub NextStepDateIsKeptAndFound()
        Dim a = NewContact("Ann", "Lee", "")
        a.NextDate = Today.AddDays(3)
        a.Journal_Add_Entry("Changed Next Date for contact", "Set to " & a.NextDate.ToLongDateString, Now, 0)
        Dim q As New cls_Pipeline
        Assert.True(q.Load(SavedPipeline("next", a, NewContact("Bob", "Ray", ""))))
        Dim a2 As cls_Contact = q.ContactFind(a.ID)
        Assert.Equal(Today.AddDays(3), a2.NextDate.Date)
        Assert.Contains("Set to " & a.NextDate.ToLongDateString, a2.Journal)
        Assert.Equal({a.ID}, q.ContactsBetweenNextStepDates(Today, Today.AddDays(6)).Cast(Of String))
    End Sub

    <Fact>
    Public Sub PostCodeWithFourNoughtsIsKeptThroughSaveAndOpen()
        Dim a = NewContact("Boris", "Kovac", "")
        a.Data(cls_Contact.ContactField.AddressCity) = "Zagreb"
        a.Data(cls_Contact.ContactField.AddressZipCode) = "10000"
        Dim q As New cls_Pipeline
        Assert.True(q.Load(SavedPipeline("postcode", a)))
        Assert.Equal("10000", q.ContactFind(a.ID).Data(cls_Contact.ContactField.AddressZipCode))
    End Sub

    <Fact>
    Public Sub UpdatingWithoutChangesKeepsEveryField()
        Current_Pipeline = New cls_Pipeline
        Dim a = NewContact("Ann", "Lee", "ann@example.com")
        a.KeywordAdd("VIP") : a.KeywordAdd("Lead")
        a.Journal = "first note" & vbCrLf & "second note"
        a.Data(cls_Contact.ContactField.PhoneWork) = "555-0100"
        a.Data(cls_Contact.ContactField.AddressState) = "Ohio"
        a.Data(cls_Contact.ContactField.AddressCountry) = "Canada"
        a.Rating = 3 : a.Progress = 50
        a.NextDate = Today.AddDays(2)
        Current_Pipeline.ContactAdd(a)
        Dim Before = Enumerable.Range(4, 297).Select(Function(i) a.Data(i)).ToArray
        Dim f As New form_Contact
        f.Contact = a
        f.Show()
        f.AcceptButton.PerformClick()
        Dim After = Enumerable.Range(4, 297).Select(Function(i) a.Data(i)).ToArray
        For i = 0 To Before.Length - 1
            Dim Same = Before(i) = After(i) OrElse (IsDate(Before(i)) AndAlso IsDate(After(i)) AndAlso CDate(Before(i)) = CDate(After(i)))
            Assert.True(Same, "field " & (i + 4) & ": " & Before(i) & " became " & After(i))
        Next
    End Sub

    <Fact>
    Public Sub TheEditorShowsTheFieldsAsTheTemplateLabelsThem()
        Dim f As New form_Contact
        f.Set_Labels()
        f.IsNew = False
        f.Display_Item(NewContact("Ann", "Lee", "ann@example.com"))
        Assert.Equal(g.Contact_Template.Label(cls_Contact.ContactField.Company), FieldOf(f, cls_Contact.ContactField.Company).Label)
        Assert.Equal("Acme", FieldOf(f, cls_Contact.ContactField.Company).Text)
        Assert.Null(FieldOf(f, cls_Contact.ContactField.Links))
    End Sub
    <Fact>
    Public Sub TheContactsScreenOpensMergesSavesAndStartsPipelines()
        Dim first = SavedPipeline("first", NewContact("Ann", "Lee", ""), NewContact("Bob", "Ray", ""))
        Dim second = SavedPipeline("second", NewContact("Cy", "Ode", ""))
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(first)
        screen.Display_Items()
        Assert.Equal(2, screen.ListView_Items.Items.Count)
        ' A file that cannot be opened leaves the open pipeline as it was.
        DismissingDialogs(Sub() screen.Pipeline_Open(Path.Combine(Folder, "missing.pipeline")))
        Assert.Equal(2, Current_Pipeline.ContactCount)
        screen.Pipeline_Merge(New String() {second})
        Assert.Equal(3, Current_Pipeline.ContactCount)
        Assert.Equal(3, screen.ListView_Items.Items.Count)
        screen.Pipeline_Save()
        Assert.False(Current_Pipeline.Dirty)
        Assert.Equal(3, New cls_Pipeline(first).ContactCount)
        screen.Pipeline_New()
        Assert.Equal(0, screen.ListView_Items.Items.Count)
    End Sub

    <Fact>
    Public Sub FilesDroppedOnTheContactsListAddTheirContacts()
        Dim vcf = Path.Combine(Folder, "bob.vcf")
        Assert.True(NewContact("Bob", "Ray", "bob@example.com").vCardWrite(vcf))
        Dim pipe = SavedPipeline("dropped", NewContact("Cy", "Ode", ""), NewContact("Di", "Fox", ""))
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        Dim drop As New DataObject(DataFormats.FileDrop, New String() {vcf, pipe, Path.Combine(Folder, "notes.txt")})
        Dim args As New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen.ListView_Items, New Object() {args})
        Assert.Equal(3, Current_Pipeline.ContactCount)
        Assert.Equal(3, screen.ListView_Items.Items.Count)
        Dim bob = Current_Pipeline.Contacts.Values.Cast(Of cls_Contact).Single(Function(c) c.Name_First = "Bob")
        Assert.Equal("Ray", bob.Name_Surname)
        Assert.Equal("bob@example.com", bob.EmailPrimary)
        Assert.False(Current_Pipeline.vCardAddContact(""))
    End Sub
    <Fact>
    Public Sub NextStepDateChosenOnTheScreenGoesToTheSelectedContacts()
        Dim a = NewContact("Ann", "Lee", ""), b = NewContact("Bob", "Ray", "")
        Dim screen = HostedContactDisplay()
        Current_Pipeline = New cls_Pipeline
        screen.Pipeline_Open(SavedPipeline("nextstep", a, b))
        screen.Display_Items()
        screen.SelectItems(New ArrayList From {a.ID})
        Dim Day = Today.AddDays(5)
        Dim Calendar = FriendMember(Of Object)(screen, "MonthCalendarItem1")
        Calendar.SelectedDate = Day
        Assert.Equal(Day, Current_Pipeline.ContactFind(a.ID).NextDate.Date)
        Assert.Contains("Set to " & Day.ToLongDateString, Current_Pipeline.ContactFind(a.ID).Journal)
        Assert.False(Current_Pipeline.ContactFind(b.ID).HasNextDate)
    End Sub

    <Fact>
    Public Sub UnlockingRecordsDeletesTheirLockFiles()
        Dim a = NewContact("Ann", "Lee", "")
        Current_Pipeline = New cls_Pipeline
        Current_Pipeline.Load(SavedPipeline("locked", a))
        Dim lockFile = Path.Combine(Folder, a.ID & "." & Current_Pipeline.WindowName & ".pipelinelock")
        File.WriteAllText(lockFile, "someone")
        Dim manager As New form_LockManager
        manager.Show()
        Dim list = FriendMember(Of ListView)(manager, "ListViewEx1")
        Assert.Equal(1, list.Items.Count)
        Assert.StartsWith("Lee", list.Items(0).Text)
        list.Items(0).Checked = True
        DismissingDialogs(Sub() Click(FriendMember(Of Object)(manager, "rbtn_UnlockSelected")))
        Assert.False(File.Exists(lockFile))
        Assert.Equal(0, list.Items.Count)
    End Sub
    <Fact>
    Public Sub LockManagerListsTheLocksOfAPipelineNamedNew()
        Dim a = NewContact("Ann", "Lee", "")
        Current_Pipeline = New cls_Pipeline
        Current_Pipeline.Load(SavedPipeline("NewLeads", a))
        Assert.True(Current_Pipeline.Lock(a.ID), Current_Pipeline.ErrorMessage)
        Dim manager As New form_LockManager
        manager.Show()
        Assert.Equal(1, FriendMember(Of ListView)(manager, "ListViewEx1").Items.Count)
    End Sub
    <Fact>
    Public Sub LinksOfAContactAreKeptInThePipelineFile()
        Dim a = NewContact("Ann", "Lee", "")
        a.Link_Add("Home | page", "http://www.example.com/ann")
        a.Links.Add(New cls_Link("D1", "Big deal", cls_Link.LinkType.Deal, False, cls_Link.StateType.Verified), "D1")
        Dim q As New cls_Pipeline
        Assert.True(q.Load(SavedPipeline("links", a)))
        Dim Links = q.ContactFind(a.ID).Links.Cast(Of cls_Link).ToList
        Assert.Equal(2, Links.Count)
        Dim Web = Links.Single(Function(l) l.Is_URL)
        Assert.Equal("http://www.example.com/ann", Web.Location)
        Dim Deal = Links.Single(Function(l) l.Type = cls_Link.LinkType.Deal)
        Assert.Equal("D1", Deal.Location)
        Assert.Equal(cls_Link.StateType.Verified, Deal.State)
    End Sub

    <Fact>
    Public Sub ChangeOnTheRibbonOpensTheEditorAfterTheListHadTheFocus()
        g.Settings.PipelinePath = ""
        Dim Main As New form_SalesOffice
        Main.Show()
        Try
            g.Storage.LogDisplay.Open(Path.Combine(Folder, "log.csv"))
            Dim screen = CType(Main.Controls.Find("Control_Contact_Display1", True)(0), control_Contact_Display)
            For Each Tab As DevComponents.DotNetBar.BaseItem In CType(Main.Controls.Find("RibbonControl_Main", True)(0), DevComponents.DotNetBar.RibbonControl).Items
                If Tab.Text = "Contacts" Then Tab.RaiseClick()
            Next
            Dim a = NewContact("Ann", "Lee", "")
            Current_Pipeline.ContactAdd(a)
            screen.Display_Items()
            screen.SelectItems(New ArrayList From {a.ID})
            screen.ListView_Items.Select()
            ' The mouse's press and release on the ribbon's Change, as the window system delivers them.
            Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim Change = CType(GetType(DevComponents.DotNetBar.BaseItem).GetMethod("View", flags).Invoke(FriendMember(Of Object)(screen, "rbtn_Action_Edit"), Nothing), Control)
            Dim WndProc = GetType(Control).GetMethod("WndProc", flags)
            Dim Opened = DismissingDialogs(Sub()
                                               For Each Msg In {&H201, &H202}
                                                   WndProc.Invoke(Change, New Object() {Message.Create(Change.Handle, Msg, New IntPtr(&H202 - Msg), New IntPtr(&H50005))})
                                               Next
                                           End Sub)
            Assert.Contains(Opened, Function(f) TypeOf f Is form_Contact)
        Finally
            Main.Dispose()
        End Try
    End Sub
End Class
