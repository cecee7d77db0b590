' Event handlers for the contact-calling control: ribbon buttons, tabs, text boxes, drag-and-drop
' targets and one embedded browser. Most actions start from Local_Contact. The on-screen fields
' are first copied into it with _Item_Update_From_Fields, then an email, task or appointment form
' opens, and that form's events come back through small handlers that raise this control's own
' events. Dialer, area code, prefix, outside-line and auto-time entries go to My.Settings unless
' ByPass is set. Search tabs join name, company and address fields with "+" and load the result in
' the shared WebBrowser_Search. Email checks use the m_service field, and the async responders
' send results back to the UI thread through Invoke.
Imports Library.RegionalAreaCode
Imports Library.StrikeIron_Email_Verification
Imports System.Security.Cryptography

Imports DevComponents.DotNetBar

Namespace Library
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

#Region " Code "

#Region " Page Functions "

    ''' <summary>
    ''' Opens the email form for the current contact. It first makes sure the user's sender address
    ''' and mail server are set up.
    ''' </summary>
    Private Sub rbtn_Action_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Local_Contact Is Nothing Then Exit Sub

        ' Loops until both the user's email address and SMTP settings are ready. Each pass asks
        ' the user, then opens the options dialog. Answering No or cancelling the dialog leaves
        ' without sending, so the loop can't trap the user.
        Do Until g.Settings.UserInfo.Email.Length > 0 And g.SMTP_IsReady
            If MessageBoxEx.Show("Your user information must provide your email address " & _
                               "and mail server information in order to send mail. Would you " & _
                               "like to set your options now?", _
                               "Send email...", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = DialogResult.No Then Exit Sub


            Using _form As New form_Options
                If _form.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End Using
        Loop

        ' Copies the current field values into the contact before it is handed to the email form,
        ' and marks the pipeline as changed.
        _Item_Update_From_Fields(Local_Contact, False)
        ThePipeline.Dirty = True

        Dim _EMailForm As New Library.form_Email
        ' A sent email raises EmailSent, which goes to the journal handler so the journal shown
        ' here can be updated.
        AddHandler _EMailForm.EmailSent, AddressOf _JournalUpdated_Handler
        AddHandler _EMailForm.FormClosed, AddressOf _form_closed_handler

        Dim _Addresses As ArrayList = New ArrayList
        _Addresses.Add(Local_Contact.ID)

        ' The form takes a list of contact IDs; here it holds one entry, the current contact.
        _EMailForm.Display_Addresses(_Addresses, Current_Pipeline, g.Contact_Template)
        _EMailForm.IsContact()

        _EMailForm.ShowDialog()
    End Sub

    Private Sub _NewTask_Handler(ByVal TaskID As String)
        RaiseEvent TaskCreated(TaskID)
    End Sub

    Private Sub _OpenLink_Handler(ByVal Link As cls_Link)
        RaiseEvent OpenLink(Link)
    End Sub

    ''' <summary>
    ''' Several task buttons can share this handler. The clicked ButtonItem's Tag picks the task
    ''' type, so sender must be a ButtonItem or the cast throws.
    ''' </summary>
    Private Sub rbtn_Deals_Task_Call_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Local_Contact Is Nothing Then Exit Sub

        Dim _form As New form_Task

        AddHandler _form.NewTask, AddressOf _NewTask_Handler
        AddHandler _form.OpenLink, AddressOf _OpenLink_Handler

        _form.cbo_TaskType.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Tag

        _Item_Update_From_Fields(Local_Contact, True)

        ' Links are made only for a named contact. A contact that isn't yet in the pipeline's
        ' Contacts is saved first, so its ID exists before the task links to it.
        If Local_Contact.Name.Length > 0 Then
            If Not ThePipeline.Contacts.ContainsKey(Local_Contact.ID) Then _SaveItem(Local_Contact)
            Dim _Addresses As ArrayList = New ArrayList
            _Addresses.Add(Local_Contact.ID)
            _form.Create_Contact_and_Deal_Links(_Addresses)
        End If

        _form.Show()
    End Sub

    ''' <summary>
    ''' Prepares a new 30-unit appointment starting today at a rounded current time. When a contact
    ''' is loaded, it is linked to the appointment by ID. The form opens non-modally, and saving
    ''' happens later in _AppointmentCreated_Handler.
    ''' </summary>
    Private Sub rbtn_Deals_Appointment_Item_New_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Current_Appointments Is Nothing Then Exit Sub

        Dim _form As New form_Appointment

        AddHandler _form.AppointmentCreated, AddressOf _AppointmentCreated_Handler
        AddHandler _form.OpenLink, AddressOf _OpenLink_Handler

        Dim _NewAppointment As New cls_Appointment

        If Not Local_Contact Is Nothing Then
            _Item_Update_From_Fields(Local_Contact, True)
            Dim _Link As New cls_Link
            _Link.Type = cls_Link.LinkType.Contact
            _Link.Location = Local_Contact.ID
            _Link.Description = Local_Contact.Name
            ' The link is keyed by its Location, which here is the contact ID.
            _NewAppointment.Links.Add(_Link, _Link.Location)
        End If

        ' Builds the start as today's short date plus the form's rounded time text, then parses it
        ' with CDate. Both formatting and parsing use the current culture.
        Dim _TimeString As String = Today.ToShortDateString & " " & _form.TimeString_Rounded(Now)
        _NewAppointment.Start = CDate(_TimeString)

        _NewAppointment.Duration = 30
        _form.Appointment_Display(_NewAppointment)

        _form.Show()
    End Sub

    ''' <summary>
    ''' Runs when the appointment form reports a new appointment. If Add fails, the user sees the
    ''' error and the appointment is neither added to Current_Appointments nor announced.
    ''' </summary>
    Private Sub _AppointmentCreated_Handler(ByVal Appointment As Library.cls_Appointment)
        If Appointment Is Nothing Then Exit Sub

        If Not Appointment.Add() Then
            MessageBoxEx.Show("Unable to save your appointment: " & Appointment.ErrorMessage, "New appointment...", System.Windows.Forms.MessageBoxButtons.OK)
            Exit Sub
        End If

        ' A journal entry is written only when journal logging is on and a contact is loaded. The
        ' text box is then reloaded from the contact's journal.
        If g.Settings.Journal_LogEnabled Then
            If Not Local_Contact Is Nothing Then
                Local_Contact.Journal_Add_Entry(Appointment.Summary(True), True, Appointment.Start)
                TextBox_Journal.Text = Local_Contact.Journal
            End If
        End If

        ' Stored under its ID, and only after a successful save, before the event goes out.
        Current_Appointments.Add(Appointment, Appointment.ID)
        RaiseEvent AppointmentCreated(Appointment)
    End Sub

    Private Sub SliderItem_Progress_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the slider value as a percentage, for example 40 becomes "40%".
        LabelItem_Progress.Text = SliderItem_Progress.Value.ToString & "%"
    End Sub

    Private Sub cbo_Dialer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves the chosen dialer (a port name or "Manual") straight away, so AutoDial can use it
        ' later.
        My.Settings.CallPortName = cbo_Dialer.ControlText
        My.Settings.Save()
    End Sub

    Private Sub TabItem_Script_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' m_SizeScripts works as a one-shot flag: scripts are auto-sized on the first click after
        ' it is set, and not on later clicks.
        If m_SizeScripts Then AutoSizeScripts()
        m_SizeScripts = False
    End Sub

    Private Sub rbtn_Time_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StopTime()
        txt_Call_Duration.ControlText = ""
        txt_Call_Start.ControlText = ""
    End Sub

    Private Sub rbtn_Time_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _StartTime()
    End Sub

    Private Sub rbtn_Save_Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNothing(ThePipeline) Then Exit Sub
        ' Stops the call timer before saving, so it doesn't keep running against the saved record.
        Call_Timer.Enabled = False
        _SaveItem(Local_Contact)
    End Sub

    Private Sub rbtn_Save_ItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Item_Delete(False)
    End Sub

    Private Sub rbtn_Browser_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WebBrowser_Search.CanGoBack Then WebBrowser_Search.GoBack()
    End Sub

    Private Sub rbtn_Browser_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WebBrowser_Search.CanGoForward Then WebBrowser_Search.GoForward()
    End Sub

    Private Sub rbtn_Browser_Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser_Search.GoHome()
    End Sub

    Private Sub chk_Time_Auto_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs)
        ' ByPass blocks persistence, so this setting changes only when ByPass is off.
        If ByPass Then Exit Sub
        My.Settings.Call_AutoTime = chk_Time_Auto.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Dials the active phone number through the chosen port. With no number, or no dialer or
    ''' "Manual" selected, it explains why and does not dial.
    ''' </summary>
    Private Sub rbtn_AutoDial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim _PhoneNumber As String = _ActivePhoneNumber()
        If _PhoneNumber.Length = 0 Then
            MessageBoxEx.Show("There is no phone number to AutoDial", "AutoDial...")
        ElseIf cbo_Dialer.ControlText.Length = 0 Or cbo_Dialer.ControlText = "Manual" Then
            MessageBoxEx.Show("You must choose Skype or the modem port that is connected to your phone before AutoDialing...", "Choose AutoDial port...")
            ' Expands the AutoDial button so the dialer choices are shown right away.
            rbtn_AutoDial.Expanded = True
        Else
            ' The Select has only a Case Else, so every dialer value other than the two rejected
            ' above takes the serial-port path.
            Select Case cbo_Dialer.ControlText
                Case Else
                    If cbo_Dialer.ControlText.Length = 0 Then Exit Sub
                    _DialSerialPort(cbo_Dialer.ControlText, TextBoxItem_Prefix.TextBox.Text, _PhoneNumber, TextBoxItem_AreaCode.TextBox.Text, TextBoxItem_Prefix.TextBox.Text, TextBoxItem_OutsideLine.TextBox.Text)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Shows the dialing balloon as a modal dialog that holds the port and number parts. Disposal
    ''' comes at End Using, after the dialog closes.
    ''' </summary>
    Private Sub _DialSerialPort(ByVal PortName As String, ByVal Prefix As String, ByVal PhoneNumber As String, ByVal MyAreaCode As String, _
                                ByVal LDPrefix As String, ByVal OutsideLine As String)
        Using _ballon As New ballon_Dialing
        Dim _Point As Point
        _Point = Cursor.Position
        ' Moves the balloon 9 pixels left of the mouse pointer, keeping the pointer's Y.
        _Point.X = _Point.X - 9
        _Point.Y = _Point.Y
        _ballon.Location = _Point
        _ballon.OutsideLine = OutsideLine
        _ballon.SerialPortName = PortName
        _ballon.PhoneNumber = PhoneNumber
        _ballon.PrefixLongDistance = LDPrefix
        _ballon.AreaCode = MyAreaCode
        _ballon.ShowDialog()
        End Using
    End Sub

    Private Sub TextBoxItem_AreaCode_InputTextChanged(ByVal sender As Object)
        ' The area code is saved only at exactly 3 characters. Typing "41" saves nothing, and
        ' "415" saves. Nothing is saved while ByPass is set.
        If TextBoxItem_AreaCode.TextBox.TextLength = 3 And Not ByPass Then
            My.Settings.Call_AreaCode = TextBoxItem_AreaCode.TextBox.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub TextBoxItem_AreaCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' InStr returns 0 when the key is not a digit or backspace (Chr(8)). Such keys are marked
        ' handled and never reach the box.
        If InStr("0123456789" & Chr(8), e.KeyChar.ToString) = 0 Then e.Handled = True
    End Sub

    Private Sub TextBoxItem_OutsideLine_InputTextChanged(ByVal sender As Object)
        If Not ByPass Then
            My.Settings.Call_OutsideLine = TextBoxItem_OutsideLine.TextBox.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub TextBoxItem_Prefix_InputTextChanged(ByVal sender As Object)
        If Not ByPass Then
            My.Settings.Call_LDPrefix = TextBoxItem_Prefix.TextBox.Text
            My.Settings.Save()
        End If
    End Sub


    Private Sub TabItem_LinkedIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem_LinkedIn.Click
        Search_LinkedIn(TextBox_First.Text, TextBox_Last.Text, WebBrowser_Search)
    End Sub

    Private Sub TabItem_GoogleContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Searches with last name, first name and company joined by "+", for example
        ' "Last+First+Company".
        Search_Google(TextBox_Last.Text & "+" & TextBox_First.Text & "+" & TextBox_Company.Text, False, WebBrowser_Search)
    End Sub

    Private Sub TabItem_GoogleCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Search_Google(TextBox_Company.Text, False, WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' Searches for a contact's email address and needs at least a first or last name. With no
    ''' email on record, it asks for an address or domain.
    ''' </summary>
    Private Sub TabItem_Google_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem_Google_Email.Click
        If TextBox_First.TextLength = 0 And TextBox_Last.TextLength = 0 Then Exit Sub
        Dim _EmailAddress As String = TextBox_Email.Text

        ' Repeats until a non-empty value is entered. Cancel leaves the handler.
        Do Until _EmailAddress.Length > 0
            Using _form As New form_WebsiteURL
            _form.AddLinks(Local_Contact.Links)
            _form.AddFields(TheTemplate, Local_Contact)
            ' Prefills the dialog with the domain from the URL box, but only when that box isn't
            ' empty and doesn't hold a Google page.
            If _EmailAddress.Length = 0 And InStr(TextBox_URL.Text, "http://www.google.com") = 0 And TextBox_URL.TextLength > 0 Then
                _form.TextBox_URL.Text = _Get_Domain(TextBox_URL.Text)
            End If
            If _form.ShowDialog() = DialogResult.Cancel Then Exit Sub
            _EmailAddress = _form.TextBox_URL.Text
            End Using
        Loop
        ' Text without "@" counts as a domain and becomes a name-based search string. A full
        ' address is searched as it is.
        If InStr(_EmailAddress, "@") = 0 Then _EmailAddress = _GoogleEmailAddressSearchString(TextBox_First.Text, TextBox_Last.Text, _EmailAddress)
        Search_Google(_EmailAddress, False, WebBrowser_Search)
    End Sub

    Private Sub TabItem_GoogleMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Select has only a Case Else, so the selected address type never changes the query.
        ' The five Control_Address1 parts are always joined with "+".
        Select Case ComboBoxEx_Address_Type.SelectedIndex
            Case Else
                Search_Google(Control_Address1(0) & "+" & Control_Address1(1) & "+" & Control_Address1(2) & "+" & _
                              Control_Address1(3) & "+" & Control_Address1(4), True, WebBrowser_Search)
        End Select
    End Sub

    Private Sub TabItem_YahooPeople_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Search_YahooPeople(TextBox_First.Text, TextBox_Last.Text, Control_Address1(2), Control_Address1(3), WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' The selection can become Nothing, for example when the list is cleared, so that case is
    ''' skipped before casting to cls_Call_Result.
    ''' </summary>
    Private Sub ListBox_Results_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
        Display_Results(CType(ListBox_Results.SelectedItem, cls_Call_Result))
    End Sub


    ''' <summary>
    ''' Async callback for the remaining-hits request, so it may run off the UI thread. Any failure
    ''' is turned into a message with the "INVALID" flag instead of a count.
    ''' </summary>
    Private Sub _StrikeIronEmailHitsVerification_Responder(ByVal Result As System.IAsyncResult)

        Dim _hits As Integer = 0
        Dim _Message As String = ""
        Dim _valid As String = "VALID"
        Try
            m_service.EndGetRemainingHits(Result)
            _hits = m_service.SubscriptionInfoValue.RemainingHits
        Catch ex As Exception
            _Message = ex.Message
            _valid = "INVALID"
        End Try


        ' Labels must be updated on the UI thread, so the result goes through Invoke to
        ' _DisplayStrikeIronEmailHits.
        If InvokeRequired Then Invoke(New _StrikeIronEmailHits_Delegate(AddressOf _DisplayStrikeIronEmailHits), _valid, _Message, _hits)

    End Sub

    ''' <summary>
    ''' The "VALID" string acts as the success flag. It shows either the hit count, for example "25
    ''' email verification hits remaining", or the error message.
    ''' </summary>
    Private Sub _DisplayStrikeIronEmailHits(ByVal IsValid As String, ByVal Message As String, ByVal Hits As Integer)

        If IsValid = "VALID" Then
            LabelStrikeIronHits.Text = Hits.ToString & " email verification hits remaining"
        Else
            LabelStrikeIronHits.Text = Message
        End If

    End Sub

    ''' <summary>
    ''' Async callback for an email check. AsyncState holds the address given when the call began.
    ''' If it can't be read, the address stays empty.
    ''' </summary>
    Private Sub _StrikeIronEmailVerification_Responder(ByVal Result As System.IAsyncResult)
        Dim _Email As String = ""
        Dim _valid As String = ""
        Dim _SMTPResponse As String = ""
        Try
            _Email = CType(Result.AsyncState, String)
        Catch ex As Exception
        End Try
        Try
            Dim VerifyResult As Library.StrikeIron_Email_Verification.ValidateEmailResult
            ' Ending the call rethrows any service error. Errors become "INVALID", with the
            ' exception message used as the SMTP response.
            VerifyResult = m_service.EndValidateEmail(Result)
            _valid = VerifyResult.IsValid
            _SMTPResponse = VerifyResult.SmtpResponse()
        Catch ex As Exception
            _valid = "INVALID"
            _SMTPResponse = ex.Message
        End Try
        If InvokeRequired Then Invoke(New _StrikeIronEmailVerification_Delegate(AddressOf _DisplayStrikeIronEmailVerification), _valid, _SMTPResponse, _Email)
    End Sub

    ''' <summary>
    ''' Writes the address into the email box only when the service said "VALID". Other results
    ''' leave the box unchanged.
    ''' </summary>
    Private Sub _DisplayStrikeIronEmailVerification(ByVal IsValid As String, ByVal SmtpResponse As String, ByVal EmailAddress As String)
        If IsValid = "VALID" Then
            TextBox_Email.Text = EmailAddress
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the email discovery form non-modally for the loaded contact. It receives the contact,
    ''' pipeline, template, links, fields and campaign results.
    ''' </summary>
    Private Sub rbtn_StrikeIron_DiscoverEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Local_Contact Is Nothing Then Exit Sub
        Dim _EmailDiscove As New form_StrikeIronEmailDiscover
        _EmailDiscove.Local_Contact = Local_Contact
        _EmailDiscove.Pipeline = ThePipeline
        _EmailDiscove.Template = TheTemplate
        _EmailDiscove.AddLinks(Local_Contact.Links)
        _EmailDiscove.AddFields(Local_Contact)
        _EmailDiscove.LoadResults(TheCampaign)
        _EmailDiscove.Show()
    End Sub

    Private Sub TextBox_StrikeIronPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Assigned to the setting when focus leaves the box. Unlike the other settings handlers,
        ' no Save is called here.
        My.Settings.StrikeIronPassword = TextBox_StrikeIronPassword.Text
    End Sub

    Private Sub TextBox_StrikeIronUserID_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        My.Settings.StrikeIronUserID = TextBox_StrikeIronUserID.Text
    End Sub

#Region " Search Functions "

    ''' <summary>
    ''' Saves the page now shown as a link on the contact. It does nothing without a contact,
    ''' without a URL, or on about:blank.
    ''' </summary>
    Private Sub rbtn_Search_InsertLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNothing(Local_Contact) Then Exit Sub
        If IsNothing(WebBrowser_Search.Url) Then Exit Sub
        If WebBrowser_Search.Url.ToString = "about:blank" Then Exit Sub
        Dim _Description As String = WebBrowser_Search.DocumentTitle
        Dim _Url As String = WebBrowser_Search.Url.ToString
        ' The contact records the link itself. A separate cls_Link with the same title and URL is
        ' added to the combo for display, then the contact is saved.
        Local_Contact.Link_Add(_Description, _Url)
        Dim _Link As New cls_Link
        _Link.Is_URL = True
        _Link.Location = _Url
        _Link.Description = _Description
        _Link.Created = Now
        cbo_ItemLinks.Items.Add(_Link)
        _SaveItem(Local_Contact)
    End Sub

    Private Sub cbo_ItemLinks_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(cbo_ItemLinks.SelectedItem) Then Exit Sub
        ' Switches to the company search tab before navigating. An invalid URL is caught and the
        ' browser shows an empty document.
        TabControl_Script.SelectedTab = TabItem_GoogleCompany
        Try
            Dim _URL As String = CType(cbo_ItemLinks.SelectedItem, cls_Link).Location
            WebBrowser_Search.Navigate(_URL)
        Catch
            WebBrowser_Search.DocumentText = ""
        End Try
    End Sub

    ''' <summary>
    ''' Checks the typed email address with a blocking service call on the UI thread, with a wait
    ''' cursor shown meanwhile.
    ''' </summary>
    Private Sub rbtn_StrikeIronEmailVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TextBox_Email.TextLength = 0 Then
            MessageBoxEx.Show("There is no email address to check. Please enter an email address.", "Check an email address...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' A new service instance is made for each check, using credentials from the two text
        ' boxes. The m_service field is the same one the async responders read.
        m_service = New StrikeIron_Email_Verification.EmailVerification
        Dim _ThreadParameters As New Object()
        Dim _LicenseInfo As New LicenseInfo
        Dim _RegisteredUser As New RegisteredUser
        _RegisteredUser.UserID = TextBox_StrikeIronUserID.Text
        _RegisteredUser.Password = TextBox_StrikeIronPassword.Text
        _LicenseInfo.RegisteredUser = _RegisteredUser
        m_service.LicenseInfoValue = _LicenseInfo

        Dim _EmailAddress As String = TextBox_Email.Text
        Try

            Dim _result As Library.StrikeIron_Email_Verification.ValidateEmailResult = _
            m_service.ValidateEmail(_EmailAddress, True)

            If _result.IsValid = "VALID" Then
                MessageBoxEx.Show(Me.TextBox_Email.Text & " is valid", "Validate an email address...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBoxEx.Show("Not Valid: " & _result.SmtpResponse(), "Validate an email address...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex1 As Exception
            MessageBoxEx.Show(ex1.Message, "Validate an email address...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' The cursor is reset after the Try, so both the success and the error paths restore it.
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub rbtn_StrikeIron_DoNotCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' When the number may not be called, the selected radio option decides the action: clear
        ' the phone and save, or delete the record. If neither option is checked, nothing changes.
        If Not _CanCall_ViaStrikeIron(TextBox_Phone.Text, TextBox_StrikeIronUserID.Text, TextBox_StrikeIronPassword.Text) Then
            If rdo_StrikeIron_DNC_RemoveNumber.Checked Then
                TextBox_Phone.Text = ""
                _SaveItem(Local_Contact)
            ElseIf rdo_StrikeIron_DNC_RemoveRecord.Checked Then
                Item_Delete(True)
            End If
        End If

    End Sub


    Private Sub rbtn_StrikeIron_NewAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the service's registration page in the embedded browser, on the company search
        ' tab.
        TabControl_Script.SelectedTab = TabItem_GoogleCompany
        WebBrowser_Search.Navigate("http://www.strikeiron.com/Register.aspx")
    End Sub

    Private Sub rbtn_Browser_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser_Search.Refresh()
    End Sub

    Private Sub WebBrowser_Search_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' Fills the progress bar at completion. The URL box is updated unless the address contains
        ' "about:".
        ProgressBarItem_Browser.Value = ProgressBarItem_Browser.Maximum
        If InStr(e.Url.OriginalString, "about:") = 0 Then TextBox_URL.Text = e.Url.OriginalString
    End Sub

    Private Sub WebBrowser_Search_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' Both progress values come as Long and are converted with CInt.
        ProgressBarItem_Browser.Maximum = CInt(e.MaximumProgress)
        ProgressBarItem_Browser.Value = CInt(e.CurrentProgress)
    End Sub

    Private Sub rbtn_Browser_Go2URL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser_Search.Navigate(TextBox_URL.Text)
    End Sub

    Private Sub TextBox_URL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Enter (Chr(13)) navigates to the typed URL and is marked handled, so the key goes no
        ' further. Other keys pass through.
        If e.KeyChar = Chr(13) Then
            WebBrowser_Search.Navigate(TextBox_URL.Text)
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Replaces the combo text with the dropped text, trimmed. Anything that fails, such as
    ''' non-text data giving Nothing, is ignored.
    ''' </summary>
    Private Sub cbo_Salutation_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim _text As String = CType(e.Data.GetData(DataFormats.Text), String)
            _text = _text.Trim
            CType(sender, DevComponents.DotNetBar.Controls.ComboBoxEx).Text = _text
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbo_Salutation_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only text drops are accepted, as copies. Everything else shows the no-drop effect.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Inserts dropped text at the character under the mouse in the email, mobile, home phone or
    ''' fax box. With "5551234" (length 7), a drop at index 3 gives "555" + text + "1234". An index
    ''' of 6 or more appends instead.
    ''' </summary>
    Private Sub TextBox_Phone_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox_Email.DragDrop, TextBox_Mobile.DragDrop, TextBox_HomePhone.DragDrop, TextBox_Fax.DragDrop
        Try
            Dim _position As Point
            Dim _text As String = CType(e.Data.GetData(DataFormats.Text), String)
            _text = _text.Trim
            Dim _control As DevComponents.DotNetBar.Controls.TextBoxX = CType(sender, DevComponents.DotNetBar.Controls.TextBoxX)
            _position = _control.PointToClient(Cursor.Position)
            Dim _CharIndex As Integer = _control.GetCharIndexFromPosition(_position)
            If _CharIndex >= _control.TextLength - 1 Then
                _control.Text += _text.Trim
            Else
                _control.Text = _control.Text.Insert(_CharIndex, _text.Trim)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox_Phone_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox_Email.DragEnter, TextBox_Mobile.DragEnter, TextBox_HomePhone.DragEnter, TextBox_Fax.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox_Journal_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim _text As String = CType(e.Data.GetData(DataFormats.Text), String)
            _text = _text.Trim
            ' Puts the dropped text, trimmed, on its own line at the top of the journal.
            TextBox_Journal.Text = _text & vbCrLf & TextBox_Journal.Text()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbtn_Browser_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Browser_Cancel.Click
        WebBrowser_Search.Stop()
    End Sub

    Private Sub TabItem_Spoke_Company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem_Spoke_Company.Click
        Search_Spoke(TextBox_Company.Text, True, WebBrowser_Search)
    End Sub


    Private Sub TabItem_Spoke_Person_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem_Spoke_Person.Click
        ' The person search joins first and last name with "+".
        Search_Spoke(TextBox_First.Text & "+" & TextBox_Last.Text, False, WebBrowser_Search)

    End Sub

    Private Sub TextBox_Email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Email.TextChanged
        ' The verify panel is usable only when an email address exists, and its title shows that
        ' address.
        If TextBox_Email.TextLength > 0 Then
            ExpandablePanel_CheckEmail.Enabled = True
            ExpandablePanel_CheckEmail.TitleText = "Verify The Current Email Address [ " & TextBox_Email.Text & " ]"
        Else
            ExpandablePanel_CheckEmail.Enabled = False
            ExpandablePanel_CheckEmail.TitleText = "Verify The Current Email Address [No current email address]"
        End If

    End Sub

    Private Sub TabItem_Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem_Home.Click
        WebBrowser_Search.GoHome()
    End Sub

    Private Sub rbtn_New_Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_New_Item.Click
        ' After a new item is created, focus goes to the first-name box so typing can start at
        ' once.
        Item_Create()
        TextBox_First.Focus()
    End Sub

    Private Sub rbtn_New_Clone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_New_Clone.Click
        ' Clones the current item, then clears salutation, names and email. Fields that Item_Clone
        ' filled in are kept, so the copy starts as a new person with the other details reused.
        Item_Clone()
        cbo_Salutation.SelectedItem = Nothing
        TextBox_First.Text = ""
        TextBox_Last.Text = ""
        TextBox_Email.Text = ""
    End Sub

#End Region

#End Region

#End Region

End Class
End Namespace
