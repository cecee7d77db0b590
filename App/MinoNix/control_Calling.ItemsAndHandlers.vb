' Runs the contact-calling panel. It loads a contact from the current pipeline into the form
' fields, and it creates, clones, saves and deletes contacts, raising events so the host can
' react. Shared state is Local_Contact, the contact bound to the fields, and Dirty, which the
' field-change handler sets and the display and delete routines clear. Most actions first push the
' field values into Local_Contact through _Item_Update_From_Fields before passing it to a dialog
' or the pipeline. The panel also times calls, starts Skype calls for numbers parsed with
' libphonenumber, and drives an embedded browser for Google and LinkedIn lookups, scraping email
' addresses from each newly loaded page.
Imports System.ComponentModel
Imports DevComponents.Editors
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Text.RegularExpressions

Imports libphonenumber

Imports LinkLabel = DevComponents.DotNetBar.LabelX
Imports System.Windows.Forms

Namespace MinoNix
Partial Public Class control_Calling
    Inherits UserControl


    ''' <summary>
    ''' Looks the key up in the current pipeline and passes the match to the cls_Contact overload.
    ''' With no pipeline, no contacts or no match, the panel stays cleared and Local_Contact is left
    ''' as a fresh empty contact.
    ''' </summary>
    Public Sub Display_Item(ByVal ItemKey As String)

        ' Clearing first means a failed lookup never leaves the previous contact's data on screen.
        Me.Display_Clear()


        Local_Contact = New cls_Contact()
        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub
        If Current_Pipeline.ContainsContact(ItemKey) Then
            Local_Contact = Current_Pipeline.ContactFind(ItemKey)
            Me.Display_Item(Local_Contact)
        End If

    End Sub
    ''' <summary>
    ''' Order matters here: fields are reset, then filled, then the script panels are personalized,
    ''' and only then is Dirty cleared. Filling the fields fires the shared TextChanged handler,
    ''' which may set Dirty. A Nothing item leaves the fields reset but keeps the old Local_Contact.
    ''' </summary>
    Public Sub Display_Item(ByVal TheItem As cls_Contact)

        Me._Reset_Item_Fields()
        If IsNothing(TheItem) Then Exit Sub
        Local_Contact = TheItem
        Me._Display_Item(TheItem, False)
        ' The three script panels are personalized only while a campaign is loaded.
        If Current_Campaign IsNot Nothing Then
            Control_Script_Panel4.Personalize(TheItem)
            Control_Script_Panel5.Personalize(TheItem)
            Control_Script_Panel6.Personalize(TheItem)
        End If

        Dirty = False

    End Sub

    Public Event Item_Changed As Item_ChangedEventHandler
    Public Event Item_Created As Item_CreatedEventHandler


    ''' <summary>
    ''' Adds an empty contact to the pipeline, notifies observers through Item_Created, then shows
    ''' it. If ContactAdd returns False, nothing is raised or displayed.
    ''' </summary>
    Public Sub Item_Create()
        If IsNothing(Current_Pipeline) Then Exit Sub
        Dim C As New cls_Contact
        If Not Current_Pipeline.ContactAdd(C) Then
            MessageBoxEx.Show("Unable to add this contact. ", "Create a contact...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        RaiseEvent Item_Created(C)
        Me.Display_Item(C)
    End Sub

    ''' <summary>
    ''' Copies Local_Contact, overlays the current field values on the copy, and adds it as a new
    ''' contact. Any exception from cloning, updating or adding is reported in a message box.
    ''' </summary>
    Public Sub Item_Clone()
        If IsNothing(Current_Pipeline) Then Exit Sub
        Dim C As New cls_Contact
        C = Local_Contact.Clone
        Me._Item_Update_From_Fields(C, False)
        Try
            If Current_Pipeline.ContactAdd(C) Then
                Display_Item(C)

                ' Display_Item has just reset Dirty to False, so both dirty flags must be set
                ' after it.
                Current_Pipeline.Dirty = True
                Dirty = True
                RaiseEvent Item_Created(C)
                Alert(Me, "A new contact has been created", "Please add the name, phone, email, etc")

            End If

        Catch ex As Exception
            MessageBoxEx.Show("Unable to create this item. " & ex.Message, "Create a colleague...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub


    ''' <summary>
    ''' Optionally clears the fields, logs the deletion, and removes the contact by ID through the
    ''' ArrayList overload. Local_Contact itself is not reset here.
    ''' </summary>
    Public Sub Item_Delete(Optional Clear As Boolean = True)


        If Clear Then
            Me._Reset_Call_Fields()
            Me._Reset_Item_Fields()

        End If
        ' Dirty is cleared so the emptied fields are not treated as unsaved edits.
        Dirty = False
        TextBox_First.Focus()
        If IsNothing(Local_Contact) Then Exit Sub
        Dim IDList As New ArrayList
        IDList.Add(Local_Contact.ID)
        g.Storage.LogDisplay.Add(Local_Contact.LogEntry("Deleted Contact"), True)
        Item_Delete(IDList)
    End Sub

    ''' <summary>
    ''' Does nothing without a pipeline, with an empty pipeline, or with a null or empty key list.
    ''' Item_Deleted is raised only when ContactsRemove reports at least one removal, and it carries
    ''' the whole key list as passed in.
    ''' </summary>
    Public Sub Item_Delete(ByVal ItemKeys As ArrayList)
        Dirty = False
        If Current_Pipeline Is Nothing Then Exit Sub

        If Not Current_Pipeline.HasContacts Then Exit Sub
        If ItemKeys Is Nothing Then Exit Sub
        If ItemKeys.Count = 0 Then Exit Sub

        Dim A As Integer = Current_Pipeline.ContactsRemove(ItemKeys)

        If A > 0 Then
            RaiseEvent Item_Deleted(ItemKeys)
        End If

    End Sub

    Public Event Item_Deleted As Item_DeletedEventHandler

    Public Sub PipelineLoad()        'Called when saving a new template or loading a new one
        Display_Clear()
    End Sub

    Public Event TemplateLoaded As TemplateLoadedEventHandler

    ''' <summary>
    ''' The contact bound to the fields. It starts as an empty contact rather than Nothing.
    ''' </summary>
    Private Local_Contact As New cls_Contact
    ''' <summary>
    ''' Set by the field-change handler and by Item_Clone; cleared by Display_Item and by both
    ''' delete routines.
    ''' </summary>
    Public Dirty As Boolean = False


    Private m_LogFileName As String = "actionlog.xml"

    Public Sub New()
        InitializeComponent()
        ' Used once here for Mono's engine-less (null) browser (see control_Browser.New for why).
        WebBrowser_Search.Stop()
    End Sub

    ''' <summary>
    ''' Each tick recomputes the duration label from Callstart, so the label never drifts from the
    ''' real start time.
    ''' </summary>
    Private Sub Call_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Call_Timer.Tick
        lbl_CallDuration.Text = Me.ElapsedCallTimeStr(Callstart)
    End Sub

    ''' <summary>
    ''' Checking the ribbon toggle expands the results panel and starts the timer unless it is
    ''' already running. Unchecking only stops the timer and leaves the duration label as it is.
    ''' </summary>
    Private Sub rbtn_Time_Start_Ribbon_Click(sender As Object, e As EventArgs) Handles rbtn_Time_Start_Ribbon.Click
        If rbtn_Time_Start_Ribbon.Checked Then
            ExpandablePanelCallTimeResults.Expanded = True
            If Not Call_Timer.Enabled Then Me.StartTimer()
        Else
            Call_Timer.Stop()
        End If
    End Sub

    Private Sub rbtn_Timer_Click(sender As Object, e As EventArgs) Handles rbtn_Time_Start.Click
        If Not Call_Timer.Enabled Then Me.StartTimer()
    End Sub

    ''' <summary>
    ''' Stops the timer, records the current duration label text as a "Call" journal note, and
    ''' switches to the journal tab.
    ''' </summary>
    Private Sub rbtn_TimeDocument_Click(sender As Object, e As EventArgs) Handles rbtn_Time_Document.Click
        If Not Me.IsHandleCreated Then Exit Sub
        Me.StopTimer()
        Call_Timer.Enabled = False
        Me.Control_JournalZero.Add_Journal_Note("Call", "Length: " & lbl_CallDuration.Text)

        Me.SuperTabControl1.SelectedTab = SuperTabItemJournal
    End Sub

    ''' <summary>
    ''' The on-screen edits are saved into Local_Contact and the pipeline is marked dirty before the
    ''' modal document form opens, because the form receives only the contact's ID.
    ''' </summary>
    Private Sub rbtn_Action_Document_Click(sender As Object, e As EventArgs) Handles rbtn_Action_Document.Click
        If Local_Contact Is Nothing Then Exit Sub
        _Item_Update_From_Fields(Local_Contact, False)
        Current_Pipeline.Dirty = True
        Dim FORM_Form As New form_DocumentHTML
        Dim Recipients As New ArrayList
        Recipients.Add(Local_Contact.ID)
        FORM_Form.LoadRecipients(Recipients)
        FORM_Form.ShowDialog(Me.ParentForm)
        FORM_Form.Dispose()

    End Sub

    Private Sub rbtn_Action_Email_Click(sender As Object, e As EventArgs) Handles rbtn_Action_Email.Click
        If Local_Contact Is Nothing Then
            Exit Sub
        End If

        ' The message box returns DialogResult.OK, which converts to True, so the warning is shown
        ' once and the handler exits.
        Do While g.Settings.UserInfo.Email.Length = 0 Or Not g.SMTP_IsReady
            If MessageBoxEx.Show("Your user information must provide your email address and mail server information in order to send mail.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) Then Exit Sub

        Loop

        ' The pipeline's entry for this ID is fetched before the on-screen edits are pushed in
        ' with ContactUpdate. After a non-Cancel close, that earlier entry is passed back to
        ' ContactUpdate.
        Dim AreBackedUp As New cls_Contact
        AreBackedUp = Current_Pipeline.Contacts(Local_Contact.ID)
        Me._Item_Update_From_Fields(Local_Contact, False)
        Current_Pipeline.ContactUpdate(Local_Contact)

        Current_Pipeline.Dirty = True
        Dim FORM_Form As New form_EmailHTML
        Dim Recipients As New ArrayList
        Recipients.Add(Local_Contact.ID)
        FORM_Form.LoadRecipients(Recipients)

        ' Cancel skips the second ContactUpdate, so the pipeline keeps the contact as updated from
        ' the fields.
        If FORM_Form.ShowDialog(Me.ParentForm) = DialogResult.Cancel Then
            FORM_Form.Dispose()
            Exit Sub
        End If


        Current_Pipeline.ContactUpdate(AreBackedUp)
        FORM_Form.Dispose()
    End Sub

    ''' <summary>
    ''' Forwards a task ID from form_Task to the host as TaskCreated.
    ''' </summary>
    Private Sub _NewTask_Handler(ByVal TaskID As String)

        RaiseEvent TaskCreated(TaskID)
    End Sub

    ''' <summary>
    ''' Webpage and file links open in the embedded browser on the Internet tab, and a navigation
    ''' exception becomes an alert. Every other link type is passed up through OpenLink.
    ''' </summary>
    Private Sub _OpenLink_Handler(ByVal Link As cls_Link) Handles Control_Links_Display2.OpenLink
        If Link.Type = cls_Link.LinkType.Webpage Or Link.Type = cls_Link.LinkType.File Then
            Try
                SuperTabControl1.SelectedTab = SuperTabItem_Internet
                WebBrowser_Search.Navigate(Link.Location)
            Catch ex As Exception
                Alert(Me, "Open Link failed...", "Could not open " & Link.Location)

            End Try

        Else
            RaiseEvent OpenLink(Link)
        End If

    End Sub
    ''' <summary>
    ''' The task type comes from the clicked button's Tag. The form is modeless, so the handlers
    ''' added here stay attached while it lives.
    ''' </summary>
    Private Sub rbtn_Deals_Task_Call_Click(sender As Object, e As EventArgs) Handles rbtn_Deals_Task_New.Click
        If Local_Contact Is Nothing Then Exit Sub

        Dim FORM_Task As New form_Task
        AddHandler FORM_Task.NewTask, AddressOf _NewTask_Handler
        AddHandler FORM_Task.OpenLink, AddressOf _OpenLink_Handler
        FORM_Task.cbo_TaskType.Text = sender.Tag
        Me._Item_Update_From_Fields(Local_Contact, True)        'This one just saves a snapshot of what the contact looks like, but keeps the Contact ID


        ' An unsaved contact is stored first, so the contact link built from its ID points at a
        ' contact in the pipeline.
        If Not Current_Pipeline.ContainsContact(Local_Contact.ID) Then Me._SaveItem(Local_Contact, True)

        Dim IDList As New ArrayList
        IDList.Add(Local_Contact.ID)
        FORM_Task.Create_Contact_and_Deal_Links(IDList)

        FORM_Task.Show(Me.ParentForm)

    End Sub

    ''' <summary>
    ''' Prepares a new appointment linked to the current contact, keyed by contact ID with the
    ''' sortable name as its description. It starts at HalfHourRoundUp(Now, True) and ends 30
    ''' minutes after that start.
    ''' </summary>
    Private Sub rbtn_Deals_Appointment_Item_New_Click(sender As Object, e As EventArgs) Handles rbtn_Deals_Appointment_Item_New.Click
        If Current_Appointments Is Nothing Then Exit Sub

        Dim FORM_Form As New form_Appointment
        AddHandler FORM_Form.AppointmentCreated, AddressOf _AppointmentCreated_Handler
        AddHandler FORM_Form.OpenLink, AddressOf _OpenLink_Handler

        Dim A As New cls_Appointment
        If Local_Contact IsNot Nothing Then
            Me._Item_Update_From_Fields(Local_Contact, True)
            Dim NewLink As New cls_Link
            NewLink.Type = cls_Link.LinkType.Contact
            NewLink.Location = Local_Contact.ID
            NewLink.Description = Local_Contact.Name_Sortable
            A.Links.Add(NewLink, NewLink.Location)
        End If
        A.Start = A.HalfHourRoundUp(Now, True)
        A.EndTime = DateAdd(DateInterval.Minute, 30, A.Start)
        FORM_Form.Appointment_Display(A)

        FORM_Form.Show(Me.ParentForm)

    End Sub

    ''' <summary>
    ''' Appointment.Add persists the appointment; on failure its ErrorMessage is shown and nothing
    ''' else happens. On success, a journal entry dated at the appointment start is added when
    ''' journaling is enabled, and then AppointmentCreated is raised.
    ''' </summary>
    Private Sub _AppointmentCreated_Handler(ByVal Appointment As cls_Appointment)

        If Appointment Is Nothing Then Exit Sub
        If Not Appointment.Add Then
            MessageBoxEx.Show("Unable to save your appointment: " & Appointment.ErrorMessage, "New appointment...", MessageBoxButtons.OK)
            Exit Sub

        End If

        If g.Settings.Journal_LogEnabled = True Then
            If Local_Contact IsNot Nothing Then
                Local_Contact.Journal_Add_Entry("Appt.", Appointment.Summary(True), Appointment.Start, 0)
                Me.Control_JournalZero.Text = Local_Contact.Journal


            End If

        End If
        RaiseEvent AppointmentCreated(Appointment)
    End Sub

    Private Sub SliderItem_Progress_ValueChanged(sender As Object, e As EventArgs) Handles sld_Progress.ValueChanged
        ' For example, a value of 40 shows "Progress 40%".
        sld_Progress.Text = "Progress " & Me.sld_Progress.Value.ToString & "%"
    End Sub


    ''' <summary>
    ''' Stops the timer and returns both labels to their idle text.
    ''' </summary>
    Private Sub rbtn_Time_Reset_Click(sender As Object, e As EventArgs) Handles rbtn_Time_Reset.Click
        Me.StopTimer()
        Me.lbl_CallDuration.Text = "00:00:00"
        Me.lbl_CallStartTime.Text = ""
    End Sub

    Private Sub rbtn_Time_Start_Click(sender As Object, e As EventArgs) Handles rbtn_Time_Start.Click
        Me.StartTimer()
    End Sub

    ''' <summary>
    ''' The call timer is stopped before the contact is saved.
    ''' </summary>
    Private Sub rbtn_Save_Item_Click(sender As Object, e As EventArgs) Handles rbtn_Item_Save.Click

        If IsNothing(Current_Pipeline) Then Exit Sub
        Call_Timer.Stop()
        Me._SaveItem(Local_Contact, True)

    End Sub

    Private Sub rbtn_Save_ItemDelete_Click(sender As Object, e As EventArgs) Handles rbtn_Save_ItemDelete.Click
        Me.Item_Delete()
    End Sub

    Private Sub rbtn_Browser_Back_Click(sender As Object, e As EventArgs) Handles rbtn_Browser_Back.Click
        If WebBrowser_Search.CanGoBack Then WebBrowser_Search.GoBack()
    End Sub

    Private Sub rbtn_Browser_Next_Click(sender As Object, e As EventArgs) Handles rbtn_Browser_Next.Click
        If WebBrowser_Search.CanGoForward Then WebBrowser_Search.GoForward()
    End Sub

    Private Sub rbtn_Browser_Home_Click(sender As Object, e As EventArgs) Handles rbtn_Browser_Home.Click
        WebBrowser_Search.GoHome()
    End Sub

    Private Sub TabItem_LinkedIn_Click(sender As Object, e As EventArgs) Handles rbtn_browser_linkedin2.Click
        Me.Search_LinkedIn(TextBox_First.Text, TextBox_Last.Text, WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' Builds the query in the order last name, first name, company. For example, Last "Lee", an
    ''' empty First and Company "Dental" give "Lee+Dental".
    ''' </summary>
    Private Sub TabItem_GoogleContact_Click(sender As Object, e As EventArgs) Handles rbtn_browser_googlesearch.Click, TextBox_Last.ButtonCustomClick
        Dim Terms = ""
        Terms = addTerm(Terms, TextBox_Last.Text)
        Terms = addTerm(Terms, TextBox_First.Text)
        Terms = addTerm(Terms, TextBox_Company.Text)
        Me.Search_Google(Terms, False, WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' Joins terms with "+" and skips any blank or whitespace-only new term. For example, ("",
    ''' "Lee") gives "Lee", and ("Lee", "Dental") gives "Lee+Dental".
    ''' </summary>
    Private Function addTerm(ByVal CurrentTerms As String, ByVal NewTerm As String) As String
        Dim AddPlus As String = "+"
        Dim ReturnValue = CurrentTerms
        If String.IsNullOrWhiteSpace(NewTerm) Then Return ReturnValue

        If String.IsNullOrWhiteSpace(CurrentTerms) Then AddPlus = ""
        ReturnValue = CurrentTerms & AddPlus & NewTerm
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Copies the browser's current selection into whichever box's second button was clicked.
    ''' </summary>
    Private Sub TextBox_Address_1_ButtonCustom2Click(sender As Object, e As EventArgs) Handles TextBox_Address_1.ButtonCustom2Click, TextBox_Suffix.ButtonCustom2Click, TextBox_SkypeName.ButtonCustom2Click, TextBox_Role_Title.ButtonCustom2Click, TextBox_PostalCode.ButtonCustom2Click, TextBox_Phone.ButtonCustom2Click, TextBox_Mobile.ButtonCustom2Click, TextBox_Middle.ButtonCustom2Click, TextBox_Last.ButtonCustom2Click, TextBox_HomePhone.ButtonCustom2Click, TextBox_First.ButtonCustom2Click, TextBox_Company.ButtonCustom2Click, TextBox_City.ButtonCustom2Click, TextBox_Address2.ButtonCustom2Click
        Dim Box As TextBoxX = sender
        ' The clipboard is cleared first so that ContainsText reflects only what the copy command
        ' put there.
        Clipboard.Clear()

        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then

            If Box Is TextBox_First Or Box Is TextBox_Last Then
                ' Name fields are trimmed and proper-cased, so " jo lee " becomes "Jo Lee". Other
                ' fields are only trimmed.
                Box.Text = StrConv(Trim(Clipboard.GetText), VbStrConv.ProperCase)
            Else
                Box.Text = Trim(Clipboard.GetText)

            End If

        Else
            Alert(Me, "Nothing to copy...", "There is no text selected in the webpage that can be copied")
        End If

    End Sub

    ''' <summary>
    ''' Shared change handler for the contact fields. It marks the panel dirty unless ByPass is set,
    ''' refreshes the dial-digit labels from the first and last names, and shows the search buttons
    ''' on last name and company only when they hold text.
    ''' </summary>
    Private Sub TextBox_Address_1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_First.TextChanged, TextBox_Last.TextChanged, TextBox_Address2.TextChanged, TextBox_Address_1.TextChanged, cbo_Salutation.TextChanged, TextBox_Suffix.TextChanged, TextBox_Middle.TextChanged, TextBox_PostalCode.TextChanged, cbo_Region.TextChanged, cbo_Country.TextChanged, TextBox_City.TextChanged, TextBox_Role_Title.TextChanged, TextBox_Company.TextChanged, Control_Field_Owner1.TextChanged, Control_FieldNextDate.TextChanged, Control_Field_NextStep.TextChanged, Control_FieldKeywords.TextChanged, TextBox_DropEmail.TextChanged, Rating.RatingChanged, sld_Progress.ValueChanged
        If Not ByPass Then Dirty = True
        Me.LabelItem_DialNameFirst.Text = _DigitDial(TextBox_First.Text)
        Me.LabelItem_DialNameLast.Text = _DigitDial(TextBox_Last.Text)
        TextBox_Last.ButtonCustom.Visible = (TextBox_Last.TextLength > 0)
        TextBox_Company.ButtonCustom.Visible = (TextBox_Company.TextLength > 0)

    End Sub

    Private Sub TabItem_GoogleMap_Click(sender As Object, e As EventArgs) Handles TextBox_Address_1.ButtonCustomClick
        ' The address parts are joined with "+" even when some are empty, and the second argument
        ' is True, unlike the plain name and company searches.
        Me.Search_Google(TextBox_Address_1.Text & "+" & TextBox_Address2.Text & "+" & TextBox_City.Text & "+" & cbo_Region.Text & "+" & TextBox_PostalCode.Text, True, WebBrowser_Search)
    End Sub

    Private Sub WebBrowser_Search_CanGoBackChanged(sender As Object, e As EventArgs) Handles WebBrowser_Search.CanGoBackChanged
        rbtn_Browser_Back.Enabled = WebBrowser_Search.CanGoBack
    End Sub

    Private Sub WebBrowser_Search_CanGoForwardChanged(sender As Object, e As EventArgs) Handles WebBrowser_Search.CanGoForwardChanged
        rbtn_Browser_Next.Enabled = WebBrowser_Search.CanGoForward
    End Sub

    ''' <summary>
    ''' Stops the spinner, mirrors the URL unless it is an about: page, and applies the zoom slider
    ''' as a CSS zoom on the body, ignoring any error there.
    ''' </summary>
    Private Sub WebBrowser_Search_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser_Search.DocumentCompleted
        CircularProgress1.IsRunning = False
        If InStr(e.Url.OriginalString, "about:") = 0 Then txt_URL.Text = WebBrowser_Search.Url.ToString

        Try
            WebBrowser_Search.Document.Body.Style = "zoom:" & sldr_BrowserZoom.Value.ToString & "%"

        Catch ex As Exception

        End Try

        rbtn_Browser_Next.Enabled = WebBrowser_Search.CanGoForward
        rbtn_Browser_Back.Enabled = WebBrowser_Search.CanGoBack
        Try


        ' The email scan runs only when the URL differs from the last completed one, so repeated
        ' completions for the same page do not rebuild the dropdown.
        If Not mLastURL = txt_URL.Text Then

            Dim PageBody As String = WebBrowser_Search.Document.Body.InnerHtml
            Dim m As MatchCollection = cls_EmailAddress.CheckEmailRegEx.Matches(WebBrowser_Search.Document.Body.InnerText)
            ' The visible text is only a quick test for any address. When it finds one, the
            ' dropdown is cleared and refilled from the fuller scan of the page HTML.
            If m.Count > 0 Then
                Me.TextBox_DropEmail_Clear(False, True)
                EmailCacheThisPage.Clear()
                EmailCacheThisPage = _getEmailFromInnerHTML()

                Dim Temp As cls_EmailAddress
                For Each Temp In EmailCacheThisPage
                    Dim NewNode As New Node()
                    ' Each node's Name holds the email ID, and its Text holds the address.
                    NewNode.Name = Temp.ID
                    NewNode.Text = Temp.Address

                    tree_EmailDropdown.Nodes.Add(NewNode)


                Next


                ' The watermark shows the count; for example, three addresses give "Email [3]".
                TextBox_DropEmail.WatermarkText = "Email" & " [" & EmailCacheThisPage.Count.ToString & "]"

                TextBox_DropEmail.ButtonDropDown.Visible = True


            End If
        End If
        Catch ex As Exception

        Finally

        End Try

        ' mLastURL is updated even when the scan was skipped or failed.
        mLastURL = txt_URL.Text
    End Sub

    Private Function _getEmailFromInnerHTML() As ArrayList
        Dim PageBody As String = WebBrowser_Search.Document.Body.InnerHtml

        Dim rtn As ArrayList = New ArrayList()
        PageBody = PageBody.Replace("<", " ")
        PageBody = PageBody.Replace(">", " ")
        PageBody = PageBody.Replace("/", " ")
        PageBody = PageBody.Replace("\", " ")
        PageBody = PageBody.Replace("(", " ")
        PageBody = PageBody.Replace(")", " ")
        PageBody = PageBody.Replace("&", " ")
        PageBody = PageBody.Replace("""", " ")   ' double quotes
        PageBody = PageBody.Replace("=", " ")
        PageBody = PageBody.Replace(",", " ")
        PageBody = PageBody.Replace(":", " ")
        PageBody = PageBody.Replace(";", " ")
        PageBody = PageBody.Replace("[", " ")
        PageBody = PageBody.Replace("]", " ")
        ' "..." is replaced before "..", so "a...b" becomes "a b" and not "a .b".
        PageBody = PageBody.Replace("...", " ")
        PageBody = PageBody.Replace("..", " ")

        Dim ThisPageList As MatchCollection = cls_EmailAddress.CheckEmailRegEx.Matches(PageBody)

        For Each E As Match In ThisPageList
            ' Addresses are lowercased and tagged with the page URL. Each is added to the
            ' panel-wide EmailCache and to the returned list, skipping any that Contains already
            ' finds there.
            Dim EMail = New cls_EmailAddress(E.Value.ToLower)
            EMail.EmailSource = WebBrowser_Search.Url.AbsoluteUri

            If Not EmailCache.Contains(EMail) Then
                EmailCache.Add(EMail)
            End If

            If Not rtn.Contains(EMail) Then
                rtn.Add(EMail)
            End If

        Next

        Return rtn


    End Function

    ''' <summary>
    ''' Any of the three phone boxes' buttons calls the number typed in that box.
    ''' </summary>
    Private Sub TextBox_Phone_ButtonCustomClick(sender As Object, e As EventArgs) Handles TextBox_Phone.ButtonCustomClick, TextBox_Mobile.ButtonCustomClick, TextBox_HomePhone.ButtonCustomClick
        Dim Box As TextBoxX = sender

        MakeSkypeCall(Box.Text)

    End Sub


    ''' <summary>
    ''' Builds a "skype:&lt;name&gt;?call" link and raises OpenLink for it, journaling the call when
    ''' enabled. An empty Skype name does nothing.
    ''' </summary>
    Private Sub TextBox_SkypeName_ButtonCustomClick(sender As Object, e As EventArgs) Handles TextBox_SkypeName.ButtonCustomClick, rbtn_SkypeCall2Skype.Click
        If TextBox_SkypeName.TextLength > 0 Then
            Dim Location As New cls_Link("skype:" & TextBox_SkypeName.Text & "?call", "SkypeCall", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)
            RaiseEvent OpenLink(Location)
            Alert(Me, "Skype Name Call: " & TextBox_SkypeName.Text, "Watch Skype for your connection.")
            If g.Settings.Journal_LogEnabled = True Then
                If Local_Contact IsNot Nothing Then
                    Local_Contact.Journal_Add_Entry("Skype Name Call", TextBox_SkypeName.Text, Now, 0)
                    Me.Control_JournalZero.Text = Local_Contact.Journal
                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Parses the number with the current region's two-letter code. On success, it formats the
    ''' number for calling out of the country and strips spaces, dots, hyphens and parentheses, so
    ''' "+1 555-010-0199" becomes "+15550100199". On a parse error, the trimmed input is used as it
    ''' is.
    ''' </summary>
    Public Sub MakeSkypeCall(PhoneNumberString As String)
        If String.IsNullOrWhiteSpace(PhoneNumberString) Then
            Alert(Me, "Cannot Call", "No phone number provided")
            Exit Sub

        End If
        PhoneNumberString = Trim(PhoneNumberString)

        Dim ReturnMessage As String
        Dim pn As New PhoneNumber()

        Dim ParsedNumber As String = PhoneNumberString
        Dim Verified As String = ""
        Dim regex As New Regex("[\s\.\-\(\)]")
        Try
            pn = PhoneNumberUtil.Instance.Parse(PhoneNumberString, Globalization.RegionInfo.CurrentRegion.TwoLetterISORegionName)
            Verified = "Calling to: " & pn.GetDescriptionForNumber(Locale.ENGLISH)
            ParsedNumber = pn.FormatOutOfCountryCallingNumber(Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName)
            ParsedNumber = regex.Replace(ParsedNumber, "")


        Catch ex As libphonenumber.NumberParseException
            ParsedNumber = PhoneNumberString

        End Try

        Dim Location As New cls_Link("skype:" & ParsedNumber & "?call", "SkypeCall", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)
        ' The message moves from "unverified" to "warning" for a possible number to "success" with
        ' the number's description for a valid one. The later check wins.
        ReturnMessage = "Unable to verify this as a valid Skype phone number."
        If pn.IsPossibleNumber Then
            ReturnMessage = "Warning - Skype may have problems dialing this number."
        End If
        If pn.IsValidNumber Then
            ReturnMessage = "Watch Skype for your connection. " & Verified
        End If
        RaiseEvent OpenLink(Location)
        Alert(Me, "Skype Call: " & ParsedNumber, ReturnMessage)
        If g.Settings.Journal_LogEnabled = True Then
            If Local_Contact IsNot Nothing Then
                Local_Contact.Journal_Add_Entry("Skype Call", ParsedNumber, Now, 0)
                Me.Control_JournalZero.Text = Local_Contact.Journal

            End If

        End If
    End Sub
    ''' <summary>
    ''' Each call choice is enabled only when its field holds text.
    ''' </summary>
    Private Sub rbtn_SkypeCall_PopupShowing(sender As Object, e As EventArgs) Handles rbtn_SkypeCall.PopupShowing
        rbtn_SkypeCallBusiness.Enabled = TextBox_Phone.Text.Length > 0
        rbtn_SkypeCallMobile.Enabled = TextBox_Mobile.Text.Length > 0
        rbtn_SkypeCallHome.Enabled = TextBox_HomePhone.Text.Length <> 0
        rbtn_SkypeCall2Skype.Enabled = TextBox_SkypeName.Text.Length <> 0
    End Sub

    Private Sub rbtn_SkypeCallBusiness_Click(sender As Object, e As EventArgs) Handles rbtn_SkypeCallBusiness.Click
        MakeSkypeCall(TextBox_Phone.Text)
    End Sub

    Private Sub rbtn_SkypeCallHome_Click(sender As Object, e As EventArgs) Handles rbtn_SkypeCallHome.Click
        Me.MakeSkypeCall(TextBox_HomePhone.Text)
    End Sub

    Private Sub rbtn_SkypeCallMobile_Click(sender As Object, e As EventArgs) Handles rbtn_SkypeCallMobile.Click
        Me.MakeSkypeCall(TextBox_Mobile.Text)
    End Sub

    ''' <summary>
    ''' Requires a first or last name. If the email box is empty, it repeats form_WebsiteURL until a
    ''' value is given or the dialog is cancelled. The form is prefilled with the contact's links
    ''' and fields and, when the browser shows a non-Google page, that page's domain.
    ''' </summary>
    Private Sub TextBox_DropEmail_ButtonCustomClick(sender As Object, e As EventArgs) Handles TextBox_DropEmail.ButtonCustomClick
        If TextBox_First.TextLength = 0 And TextBox_Last.TextLength = 0 Then
            Alert(Me, "Can't search for email", "Must have either a first of last name")
            Exit Sub
        End If

        Dim URL As String = TextBox_DropEmail.Text
        Do While URL.Length = 0
            Dim UF As New form_WebsiteURL
            UF.AddLinks(Local_Contact.Links)
            UF.AddFields(g.Contact_Template, Local_Contact)
            If (URL.Length = 0) And (InStr(txt_URL.Text, "http://www.google.com") = 0) And (txt_URL.Text.Length > 0) Then
                UF.TextBox_URL.Text = _Get_Domain(txt_URL.Text)
            End If

            If UF.ShowDialog = DialogResult.Cancel Then
                UF.Dispose()
                Exit Sub
            End If
            URL = UF.TextBox_URL.Text
            UF.Dispose()
        Loop

        ' Input without "@" is treated as a domain and turned into an email search query; input
        ' with "@" is searched as typed.
        If InStr(URL, "@") = 0 Then URL = _GoogleEmailAddressSearchString(TextBox_First.Text, TextBox_Last.Text, URL)
        Me.Search_Google(URL, False, WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' Searches the company name alone, with no plus-joined terms.
    ''' </summary>
    Private Sub TextBox_Company_ButtonCustomClick(sender As Object, e As EventArgs) Handles TextBox_Company.ButtonCustomClick
        Me.Search_Google((TextBox_Company.Text), False, WebBrowser_Search)
    End Sub

End Class
End Namespace
