' Helpers for a calling screen that edits one contact at a time: they clean names, phone numbers
' and web addresses, build guessed e-mail addresses and search links, fill scripts with contact
' and user details, and time each call. A call runs from _StartTime, which stamps the start and
' starts Call_Timer, to Execute_Results. Execute_Results applies the chosen result to
' Local_Contact and ThePipeline, raises change, delete and log events, and ends in
' _Reset_Call_Fields. _CreateLogRecord reads the call fields on screen, so any log entry has to be
' built before those fields are cleared.
Imports ComponentGo
Imports System.Text.RegularExpressions
Imports System.Threading
Imports DevComponents.DotNetBar

Namespace Library
Partial Public Class control_Calling
    Inherits UserControl

#Region "  Private Data  "

    ''' <summary>
    ''' Asks a do-not-call registry web service whether the number may be dialled, signing in with
    ''' the given user ID and password. The answer's result and reason text go into
    ''' Label_StrikeIron_DoNotCall. Any exception shows its message in the label and returns False.
    ''' Because the catch swallows every error, the cursor is always put back afterwards.
    ''' </summary>
    Private Function _CanCall_ViaStrikeIron(ByVal PhoneNumber As String, ByVal USERID As String, ByVal Password As String) As Boolean

        Cursor = Cursors.WaitCursor
        Dim Registry As New StrikeIronDoNotCall.DoNotCallRegistry
        Dim LicInfo As New StrikeIronDoNotCall.LicenseInfo
        Dim theuser As New StrikeIronDoNotCall.RegisteredUser
        theuser.UserID = USERID
        theuser.Password = Password
        LicInfo.RegisteredUser = theuser

        'set license 
        Registry.LicenseInfoValue = LicInfo

        Dim CanCall As Boolean = False
        Try
            ' The service gets only the digits and any underscores, so a formatted number such as
            ' "(800) 555-0100" is sent as "8005550100".
            Dim Result As StrikeIronDoNotCall.NumberData = Registry.CheckNumber(_NumericOnly(PhoneNumber))
            Label_StrikeIron_DoNotCall.Text = Result.Result & " " & Result.Reason
            CanCall = Result.NumberCanBeCalled
        Catch ex As Exception
            CanCall = False
            Label_StrikeIron_DoNotCall.Text = ex.Message
        End Try
        Cursor = Cursors.Default
        Return CanCall
    End Function
    ''' <summary>
    ''' Copies the edited fields into the contact and stores it in ThePipeline.Contacts under its
    ''' ID. It raises Item_Changed when the ID already exists and Item_Created when it does not.
    ''' Either way the pipeline is marked dirty so that it will be saved.
    ''' </summary>
    Private Sub _SaveItem(ByVal TheContact As cls_Contact)

        If IsNothing(TheContact) Then Exit Sub
        If IsNothing(ThePipeline) Then Exit Sub

        _Item_Update_From_Fields(TheContact, False)

        ' An existing entry is removed and added again, so the key now refers to this contact
        ' object even if a different instance was stored before.
        If ThePipeline.Contacts.ContainsKey(TheContact.ID) Then
            Try
                ThePipeline.Contacts.Remove(TheContact.ID)
                ThePipeline.Contacts.Add(TheContact.ID, TheContact)
                ThePipeline.Dirty = True
                RaiseEvent Item_Changed(TheContact)
            Catch ex As Exception
                MessageBoxEx.Show("Unable to update this item. " & ex.Message, "Update contact...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Else
            Try
                ThePipeline.Contacts.Add(TheContact.ID, TheContact)
                ThePipeline.Dirty = True
                RaiseEvent Item_Created(TheContact)
            Catch ex As Exception
                MessageBoxEx.Show("Unable to add this item. " & ex.Message, "Add contact...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If
    End Sub
    Private Function _GoogleEmailAddressSearchString(ByVal FirstName As String, ByVal LastName As String, ByVal TheWebsite As String) As String
        Dim FirstTrimmed As String
        Dim LastTrimmed As String
        Dim DomainTrimmed As String
        Dim re As String = ""

        FirstTrimmed = _AlphaLowerOnly(FirstName)
        LastTrimmed = _AlphaLowerOnly(LastName)
        DomainTrimmed = _Get_Domain(TheWebsite)

        If FirstTrimmed.Length > 0 Then re = FirstTrimmed
        If LastTrimmed.Length > 0 Then
            If re.Length > 0 Then
                re = re & "+" & LastTrimmed
            Else
                re = LastTrimmed
            End If
        End If

        If DomainTrimmed.Length > 0 Then
            If re.Length > 0 Then
                re = re & "+@" & DomainTrimmed
            Else
                re = "@" & DomainTrimmed
            End If
        End If

        Return re
    End Function
    ''' <summary>
    ''' Guesses an address as name part, separator, name part, "@", domain. FirstDigits and
    ''' LastDigits cut each name to that many letters, and 99 or more keeps it whole. For "John",
    ''' "Smith", 1, 99, "." and FirstIsFirst True the result is "j.smith@" plus the domain. If one
    ''' name is empty, the other is used alone with no separator.
    ''' </summary>
    Private Function _CreateEmailAddress(ByVal TheWebsite As String, ByVal FirstName As String, ByVal LastName As String, ByVal FirstDigits As Integer, ByVal LastDigits As Integer, ByVal TheSeperator As String, ByVal FirstIsFirst As Boolean, Optional ByVal FillInEmailField As Boolean = True) As String

        ' Trim the names if need to
        Dim FirstTrimmed As String
        Dim LastTrimmed As String
        Dim DomainTrimmed As String
        If IsNothing(TheWebsite) Then Return ""
        If TheWebsite.Length = 0 Then Return ""
        FirstTrimmed = _AlphaLowerOnly(FirstName, FirstDigits)
        LastTrimmed = _AlphaLowerOnly(LastName, LastDigits)
        DomainTrimmed = _Get_Domain(TheWebsite)
        Dim EmailAddress As String = ""
        If FirstIsFirst Then
            EmailAddress = FirstTrimmed
            If EmailAddress.Length > 0 Then
                If LastTrimmed.Length > 0 Then EmailAddress = EmailAddress & TheSeperator & LastTrimmed
            Else
                EmailAddress = LastTrimmed
            End If
        Else
            EmailAddress = LastTrimmed
            If EmailAddress.Length > 0 Then
                If FirstTrimmed.Length > 0 Then EmailAddress = EmailAddress & TheSeperator & FirstTrimmed
            Else
                EmailAddress = FirstTrimmed
            End If
        End If
        ' With neither name usable, no address is returned, even when a domain exists.
        If EmailAddress.Length = 0 Then Return ""

        Return EmailAddress & "@" & DomainTrimmed
    End Function
    ''' <summary>
    ''' Lower-cases and trims the text, then drops non-word characters, ASCII letters and
    ''' whitespace. Digits and underscores remain.
    ''' </summary>
    Private Function _NumericOnly(ByVal TheString As String) As String
        Dim CleanString As String = "'"
        If Not IsNothing(TheString) Then
            CleanString = Trim(TheString.ToLower)
            CleanString = Regex.Replace(CleanString, "\W", String.Empty)
            CleanString = Regex.Replace(CleanString, "[a-zA-Z]", String.Empty)
            CleanString = Regex.Replace(CleanString, "\s", String.Empty)
        End If
        Return CleanString
    End Function
    ''' <summary>
    ''' Keeps the letters (and underscores) of a name in lower case. TheLength below 99 cuts the
    ''' result to that many characters. For example "O'Brien 2nd" becomes "obriennd", and with
    ''' length 3 becomes "obr".
    ''' </summary>
    Private Function _AlphaLowerOnly(ByVal TheString As String, Optional ByVal TheLength As Integer = 99) As String
        Dim CleanString As String = "'"
        If Not IsNothing(TheString) Then
            CleanString = Trim(TheString.ToLower)
            CleanString = Regex.Replace(CleanString, "\W", String.Empty)
            CleanString = Regex.Replace(CleanString, "[0-9]", String.Empty)
            CleanString = Regex.Replace(CleanString, "\s", String.Empty)
        End If
        ' Strings.Left returns the whole string when the length exceeds it, so short names are not
        ' padded.
        If TheLength < 99 Then CleanString = Strings.Left(CleanString, TheLength)
        Return CleanString
    End Function
    ''' <summary>
    ''' Fixed suggestions for the link-name box in the search area.
    ''' </summary>
    Private Sub _LoadLinkSuggestions()
        cbo_Search_LinkName.Items.Add("Personal Website")
        cbo_Search_LinkName.Items.Add("Homepage")
        cbo_Search_LinkName.Items.Add("Company Financial Information")
        cbo_Search_LinkName.Items.Add("Company Profile")
        cbo_Search_LinkName.Items.Add("Company Key Executives")
        cbo_Search_LinkName.Items.Add("SEC Information")
        cbo_Search_LinkName.Items.Add("Support")
        cbo_Search_LinkName.Items.Add("Order Information")
        cbo_Search_LinkName.Items.Add("Map")
        cbo_Search_LinkName.Items.Add("LinkedIn")
        cbo_Search_LinkName.Items.Add("ZoomInfo")
        cbo_Search_LinkName.Items.Add("Yahoo People")
    End Sub
    Private Function _Get_Domain(ByVal TheURL As String) As String
        Dim Domain As String = ""
        If Not IsNothing(TheURL) Then
            If TheURL.Length > 0 Then


                ' The order matters: ".com" is tested before ".co.", so a ".com" address never
                ' reaches the ".co." branch.
                Dim TheEndingsIWant() As String = {".com", ".net", ".org", ".gov", ".biz", ".info", ".name", ".us", ".co.", ".de", ".cc", ".tv", ".fr", ".uk", ".ws", ".coop", ".museum", ".pro", ".aero"}
                Domain = TheURL.ToLower
                Dim i As Integer
                Dim startdex As Integer
                For i = 0 To TheEndingsIWant.Length - 1
                    startdex = InStr(TheURL.ToLower, TheEndingsIWant(i))
                    If startdex > 0 Then
                        'even if we find one of these, 
                        'still need to remove everything before it
                        If TheEndingsIWant(i) = ".co." Then
                            ' For ".co." the cut runs two characters past the ending, keeping a
                            ' two-letter country code after it.
                            Domain = Strings.Left(TheURL, startdex + TheEndingsIWant(i).Length + 1)
                        Else
                            ' InStr is 1-based, so startdex - 1 plus the ending's length is the
                            ' position of the ending's last character.
                            Domain = Strings.Left(TheURL, startdex - 1 + TheEndingsIWant(i).Length)
                        End If
                        Exit For
                    End If
                Next
                ' When no ending matches, the whole lower-cased URL still goes through these
                ' removals.
                Domain = Regex.Replace(Domain, "\s", String.Empty)
                Domain = Replace(Domain, "http://", "")
                Domain = Replace(Domain, "https://", "")
                Domain = Replace(Domain, "ftp://", "")
                Domain = Replace(Domain, "www.", "")
                Domain = Replace(Domain, "/", "")
                Domain = Replace(Domain, "\", "")
                Domain = Trim(Domain)
            End If
        End If

        Return Domain
    End Function

#End Region

#Region "  Public Interface  "

    ''' <summary>
    ''' The template's two journal names become the captions of the second and third journal tabs. A
    ''' null template leaves the captions unchanged.
    ''' </summary>
    Sub LoadTemplate(ByVal TheTemplate As cls_Template)

        If TheTemplate Is Nothing Then Exit Sub
        TabItem_Journal2.Text = TheTemplate.Journal1Name
        TabItem_Journal3.Text = TheTemplate.Journal2Name
    End Sub
    ''' <summary>
    ''' True only while an item is selected in ListBox_Results. _Reset_Call_Fields clears that
    ''' selection after each call.
    ''' </summary>
    Function HasCurrentCallResult() As Boolean
        Dim HasResults As Boolean = True
        If IsNothing(ListBox_Results.SelectedItem) Then HasResults = False
        Return HasResults
    End Function
    Function GetCurrentCallResult() As cls_Call_Result
        ' Returns Nothing when no item is selected.
        Return CType(ListBox_Results.SelectedItem, cls_Call_Result)
    End Function
    ''' <summary>
    ''' Applies the chosen call result to the current contact. Update saves the screen fields and
    ''' raises Item_Changed. Delete removes the contact. DoNothing leaves it as is. Each of these
    ''' can also raise LogAdd with a log record. The call fields are then cleared for the next call.
    ''' </summary>
    Sub Execute_Results(ByVal TheResult As cls_Call_Result)

        ' The timer is stopped before the checks, so even a call that exits early stops counting
        ' time.
        Call_Timer.Enabled = False

        If IsNothing(ThePipeline) Then Exit Sub
        If IsNothing(TheResult) Then Exit Sub
        If IsNothing(Local_Contact) Then Exit Sub
        If TheResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.Update Then
            'Update here
            _Item_Update_From_Fields(Local_Contact, True)
            ThePipeline.Dirty = True
            RaiseEvent Item_Changed(Local_Contact)
            If TheResult.CreateLogEntry Then
                Dim TheLog As New cls_LogRecord : TheLog = _CreateLogRecord("Telephone Call")
                RaiseEvent LogAdd(TheLog)
            End If
        ElseIf TheResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.Delete Then
            ' The log record is built before Item_Delete, while Local_Contact and the call fields
            ' still hold this contact's details.
            If TheResult.CreateLogEntry Then
                Dim TheLog As New cls_LogRecord : TheLog = _CreateLogRecord("Deleted after Call")
                RaiseEvent LogAdd(TheLog)
            End If
            'delete this record
            Item_Delete(True)
        ElseIf TheResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.DoNothing Then
            If TheResult.CreateLogEntry Then
                Dim TheLog As New cls_LogRecord : TheLog = _CreateLogRecord("Telephone Call")
                RaiseEvent LogAdd(TheLog)
            End If

            'nothing changes here
        End If
        ' This must follow the log record creation, because _CreateLogRecord reads the notes,
        ' start time, duration and selected result that this clears.
        _Reset_Call_Fields()
    End Sub
    ''' <summary>
    ''' Copies into the screen only those parts of the result whose Used flag is set. The notes box
    ''' is always replaced with the result's description. The field and status branches write to
    ''' Local_Contact, so it must be loaded when those flags are set.
    ''' </summary>
    Sub Display_Results(ByVal TheResult As cls_Call_Result)
        If IsNothing(TheResult) Then Exit Sub

        If TheResult.RatingIsUsed = True Then RatingItem1.Rating = TheResult.Rating
        If TheResult.ProgressIsUsed = True Then SliderItem_Progress.Value = TheResult.Progress
        If TheResult.FieldIsUsed = True Then Local_Contact.Data(TheResult.Field) = TheResult.FieldValue
        If TheResult.StatusIsUsed = True Then Local_Contact.Status = TheResult.Status
        txt_Call_Notes.Text = TheResult.Description
    End Sub
    ''' <summary>
    ''' Builds a log entry from the current screen state: author from the user settings, start time,
    ''' result text, duration and notes from the call fields, and contact details read by the
    ''' template's column indexes. The start date is set only when the start box holds a parseable
    ''' date.
    ''' </summary>
    Private Function _CreateLogRecord(ByVal Type As String) As cls_LogRecord
        Dim theRecord As New cls_LogRecord
        If common.g.Settings.UserInfo.Name.Length > 0 Then
            theRecord.Author = common.g.Settings.UserInfo.Name
        End If
        If IsDate(txt_Call_Start.TextBox.Text) Then theRecord.DateCreated = CDate(txt_Call_Start.TextBox.Text)
        theRecord.Type = Type
        theRecord.Subject = ListBox_Results.Text
        theRecord.Duration = txt_Call_Duration.TextBox.Text
        theRecord.Notes = txt_Call_Notes.Text

        theRecord.Contact = Local_Contact.Data(TheTemplate.ContactIndex)
        theRecord.Company = Local_Contact.Data(CInt(TheTemplate.CompanyIndex))
        theRecord.Phone = Local_Contact.Data(TheTemplate.PhoneIndex)
        theRecord.Email = Local_Contact.Data(TheTemplate.EmailIndex)

        ' Line breaks in the address become spaces, keeping the logged address on one line.
        theRecord.Address = Replace(Local_Contact.Data(TheTemplate.AddressIndex), ControlChars.CrLf, " ")

        ' The numeric rating is stored as its text description.
        theRecord.Rating = common.g.JudgementDescription(RatingItem1.Rating)
        theRecord.Progress = SliderItem_Progress.Value

        Return theRecord
    End Function
    ''' <summary>
    ''' Gives every splitter the secondary back colour of the results panel.
    ''' </summary>
    Sub SetColors()
        Dim resultscolor As System.Drawing.Color = ExpandablePanel_Results.Style.BackColor2.Color
        Splitter_Results.BackColor = resultscolor
        Splitter_ResultsDivider.BackColor = resultscolor
        Splitter1.BackColor = resultscolor
        Splitter2.BackColor = resultscolor
    End Sub
    ''' <summary>
    ''' Colours one of the three script boxes. Numbers other than 1, 2 or 3 change nothing.
    ''' </summary>
    Sub ScriptColor(ByVal ScriptNumber As Integer, ByVal Forecolor As Color, ByVal BackColor As Color)

        Select Case ScriptNumber
            Case 1
                TextBox_Script1.ForeColor = Forecolor
                TextBox_Script1.BackColor = BackColor
            Case 2
                TextBox_Script2.ForeColor = Forecolor
                TextBox_Script2.BackColor = BackColor
            Case 3
                TextBox_Script3.ForeColor = Forecolor
                TextBox_Script3.BackColor = BackColor
        End Select

    End Sub

    ''' <summary>
    ''' Opens a people search for name, city and state. Each query parameter is added only when its
    ''' value is non-empty. If all are empty, the browser opens the people search home page instead.
    ''' If navigation throws, the browser is left on a blank page.
    ''' </summary>
    Sub Search_YahooPeople(ByVal First As String, ByVal Last As String, ByVal City As String, ByVal State As String, ByVal TheWebBrowser As WebBrowser)
        If TheWebBrowser Is Nothing Then Exit Sub
        ' http://people.yahoo.com/ --> personal info search
        ' http://phone.people.yahoo.com/py/psPhoneSearch.py?srch=bas&D=1&
        Dim ThePhrase As String = " http://phone.people.yahoo.com/py/psPhoneSearch.py?srch=bas&D=1"
        Dim ThePhrase1 As String = _SearchYahooPersonalPhrase("FirstName", First)
        ThePhrase1 = ThePhrase1 & _SearchYahooPersonalPhrase("LastName", Last)
        ThePhrase1 = ThePhrase1 & _SearchYahooPersonalPhrase("City", City)
        ThePhrase1 = ThePhrase1 & _SearchYahooPersonalPhrase("State", StateAbbreviation(State))
        If ThePhrase1.Length > 0 Then
            ThePhrase = ThePhrase & ThePhrase1 & "&Phone=&Search=Phone+and+Address+Search"
        Else
            ThePhrase = "http://people.yahoo.com/"
        End If
        Try
            TheWebBrowser.Navigate(ThePhrase)
        Catch
            TheWebBrowser.DocumentText = ""
        End Try
    End Sub
    Private Function _SearchYahooPersonalPhrase(ByVal TheType As String, ByVal TheValue As String) As String
        Dim OnePhrase As String = ""
        ' Both type and value must be non-empty, or the parameter is left out.
        If TheType.Length > 0 And TheValue.Length > 0 Then OnePhrase = "&" & TheType & "=" & TheValue
        Return OnePhrase
    End Function
    ''' <summary>
    ''' Opens a company search or, when IsCompany is False, a person search on the given text. The
    ''' text is converted the same way as in Search_Google.
    ''' </summary>
    Sub Search_Spoke(ByVal SearchForStr As String, ByVal IsCompany As Boolean, ByVal TheWebBrowser As WebBrowser)
        If TheWebBrowser Is Nothing Then Exit Sub
        Dim ThePhrase As String = "http://www.spoke.com/companysearch.html?searchfield="
        If Not IsCompany Then ThePhrase = "http://www.spoke.com/personsearch.html?name="

        Dim ThePhrase2 As String = ""
        If Not IsNothing(SearchForStr) Then
            If SearchForStr.Length > 0 Then
                ThePhrase2 = SearchForStr
                ThePhrase2 = Replace(ThePhrase2, Chr(34), "%22")
                ThePhrase2 = Replace(ThePhrase2, "++", "+")
                ThePhrase2 = Replace(ThePhrase2, "++", "+")
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, " ", "+")
                ThePhrase2 = Trim(ThePhrase2)
            End If
        End If
        Try
            ThePhrase = ThePhrase & ThePhrase2
            TheWebBrowser.Navigate(ThePhrase)
        Catch
            TheWebBrowser.DocumentText = ""
        End Try
    End Sub
    ''' <summary>
    ''' Opens a web search or, when IsMAp is True, a map search. Quotes become %22, doubled plus
    ''' signs collapse, and spaces turn into plus signs. A null or empty search opens the bare query
    ''' URL.
    ''' </summary>
    Sub Search_Google(ByVal SearchForStr As String, ByVal IsMAp As Boolean, ByVal TheWebBrowser As WebBrowser)
        If TheWebBrowser Is Nothing Then Exit Sub
        'set browser url to "http://www.google.com/search?q=%a0"
        'translating spaces to +
        'translating quotes to "%22"            
        Dim ThePhrase As String = "http://www.google.com/search?q="
        If IsMAp Then ThePhrase = "http://maps.google.com/maps?q="
        Dim ThePhrase2 As String = ""
        If Not IsNothing(SearchForStr) Then
            If SearchForStr.Length > 0 Then
                ThePhrase2 = SearchForStr
                ThePhrase2 = Replace(ThePhrase2, Chr(34), "%22")
                ThePhrase2 = Replace(ThePhrase2, "++", "+")
                ThePhrase2 = Replace(ThePhrase2, "++", "+")
                ' Each pass turns a run of n spaces into about n/2, so the three passes reduce
                ' runs of up to 8 spaces (8 to 4 to 2 to 1) to one space before spaces become "+".
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, "  ", " ")
                ThePhrase2 = Replace(ThePhrase2, " ", "+")
                ThePhrase2 = Trim(ThePhrase2)
            End If
        End If
        Try
            ThePhrase = ThePhrase & ThePhrase2
            TheWebBrowser.Navigate(ThePhrase)
        Catch
            TheWebBrowser.DocumentText = ""
        End Try
    End Sub
    ''' <summary>
    ''' Opens a LinkedIn directory page for first/last name. If either name is missing or empty, the
    ''' LinkedIn home page opens instead. The names are trimmed but not otherwise encoded.
    ''' </summary>
    Sub Search_LinkedIn(ByVal FirstName As String, ByVal LastName As String, ByVal TheWebBrowser As WebBrowser)
        If TheWebBrowser Is Nothing Then Exit Sub

        'linkedin is a special case -- search for people with 1st and last name -- no other option
        'must use firstname/lastname syntax,  and both first and last name are required
        'if either/both are empty, then just do a plain search on linkedin
        'http://www.linkedin.com/pub/dir/????/????

        Dim ThePhrase As String = "http://www.linkedin.com"
        If IsNothing(FirstName) Or IsNothing(LastName) Then
            TheWebBrowser.Navigate(ThePhrase)
            Exit Sub
        End If

        If FirstName.Length = 0 Or LastName.Length = 0 Then
            TheWebBrowser.Navigate(ThePhrase)
            Exit Sub
        End If
        ThePhrase = "http://www.linkedin.com/pub/dir/"
        Dim TrimmedFirst As String = Trim(FirstName)
        Dim TrimmedLast As String = Trim(LastName)

        ThePhrase = ThePhrase & TrimmedFirst & "/" & TrimmedLast
        TheWebBrowser.Navigate(ThePhrase)
    End Sub
    ''' <summary>
    ''' Stops the call timer without clearing the call fields.
    ''' </summary>
    Sub StopTime()
        Call_Timer.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts timing a call. The start is shown in full, and the duration begins at roughly
    ''' "00:00:00", with the timer updating it from then on.
    ''' </summary>
    Private Sub _StartTime()

        Callstart = Now
        Call_Timer.Enabled = True
        txt_Call_Start.TextBox.Text = Callstart.ToString
        txt_Call_Duration.TextBox.Text = ElapsedCallTimeStr(Callstart)

    End Sub
    ''' <summary>
    ''' Fills the contact and user placeholders in a script with values from the screen and user
    ''' settings. An unset user name leaves the "{Your name}" text in its place. A null or empty
    ''' script gives "".
    ''' </summary>
    Private Function _Personalize(ByVal TheScript As String) As String

        If TheScript Is Nothing Then Return ""
        If TheScript.Length = 0 Then Return ""

        Dim UserName As String = "{Your name}"
        If common.g.Settings.UserInfo.Name.Length > 0 Then UserName = common.g.Settings.UserInfo.Name

        Dim NewScript As String = TheScript
        NewScript = _PersonalizeField("«FIRSTNAME»", TextBox_First.Text, NewScript)
        NewScript = _PersonalizeField("«LASTNAME»", TextBox_Last.Text, NewScript)
        NewScript = _PersonalizeField("«COMPANY»", TextBox_Company.Text, NewScript)
        NewScript = _PersonalizeField("«EMAIL»", TextBox_Email.Text, NewScript)
        NewScript = _PersonalizeField("«PHONE»", TextBox_Phone.Text, NewScript)
        NewScript = _PersonalizeField("«ADDRESS»", Control_Address1.AddressString, NewScript)

        NewScript = _PersonalizeField("«USERNAME»", UserName, NewScript)
        NewScript = _PersonalizeField("«USERCOMPANY»", common.g.Settings.UserInfo.Company, NewScript)
        NewScript = _PersonalizeField("«USERPHONE»", common.g.Settings.UserInfo.Telephone, NewScript)
        NewScript = _PersonalizeField("«USEREMAIL»", common.g.Settings.UserInfo.Email, NewScript)

        Return NewScript
    End Function
    ''' <summary>
    ''' Replaces every occurrence of one placeholder. If Replace throws, the script is returned
    ''' unchanged.
    ''' </summary>
    Private Function _PersonalizeField(ByVal TheField As String, ByVal TheInfo As String, ByVal TheScript As String) As String
        Dim ThisScript As String = ""
        If TheScript Is Nothing Then Return ""
        If TheScript.Length = 0 Then Return ""
        ThisScript = TheScript
        Try
            ThisScript = Replace(TheScript, TheField, TheInfo)
        Catch ex As Exception
        End Try


        Return ThisScript
    End Function

    ''' <summary>
    ''' Sets both lower script panels to a third of the control's height less 1 percent. A height of
    ''' 600 gives 200 - 6 = 194 for each.
    ''' </summary>
    Friend Sub AutoSizeScripts()
        ExpandablePanel_Script2.Height = CInt(Me.Height / 3 - (Me.Height * 0.01))
        ExpandablePanel_Script3.Height = ExpandablePanel_Script2.Height
    End Sub
    ''' <summary>
    ''' The dialer list always starts with "Manual", followed by each serial port name found on the
    ''' machine.
    ''' </summary>
    Private Sub _LoadDialingPorts()
        cbo_Dialer.Items.Clear()
        cbo_Dialer.Items.Add("Manual")
        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cbo_Dialer.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next i
    End Sub
    ''' <summary>
    ''' Refreshes the journal text only when a contact is loaded and the control is visible.
    ''' </summary>
    Private Sub _JournalUpdated_Handler()

        If Not Local_Contact Is Nothing Then
            If Me.Visible Then
                TextBox_Journal.Text = Local_Contact.Journal
            End If
        End If
    End Sub
    ''' <summary>
    ''' Joins salutation, first and last name with single spaces. A missing first name gives "Mr.
    ''' Smith", which the replacements reduce to "Mr. Smith".
    ''' </summary>
    Private Function _BuildNameFromFields()
        Dim theName As String = ""
        theName = theName & cbo_Salutation.Text & " " & TextBox_First.Text & " " & TextBox_Last.Text
        theName = theName.Trim
        theName = Replace(theName, "  ", " ")
        theName = Replace(theName, "  ", " ")
        theName = Replace(theName, "  ", " ")
        If theName Is Nothing Then theName = ""
        Return theName
    End Function
    Private Sub _FillSalutationList()
        cbo_Salutation.Items.Clear()
        cbo_Salutation.Items.Add("Mr.")
        cbo_Salutation.Items.Add("Mrs.")
        cbo_Salutation.Items.Add("Ms.")
        cbo_Salutation.Items.Add("Miss")
        cbo_Salutation.Items.Add("Dr.")
        cbo_Salutation.Items.Add("Rev.")
        cbo_Salutation.Items.Add("Hon.")
        cbo_Salutation.Items.Add("Prof.")
        cbo_Salutation.Items.Add("The Honourable")
        cbo_Salutation.Items.Add("His Excellency")
        cbo_Salutation.Items.Add("Her Excellency")
        cbo_Salutation.Items.Add("Gen.")
        cbo_Salutation.Items.Add("Adm.")
    End Sub

    'text indication of digit dial:  Social = 762425
    Function _DigitDial(ByVal TheWord As String) As String
        'letters at the 2-9 digits on a touchtone phone
        Dim aword() As Char = TheWord.ToCharArray
        ' Each letter maps to its keypad digit. Characters that are not letters map to nothing and
        ' drop out, so "Social" gives s7 o6 c2 i4 a2 l5.
        Dim achar As Char
        Dim re As String = ""
        For Each achar In aword
            re = re & _DigitDialLookup(achar)
        Next
        Return TheWord & " = " & re
    End Function
    ''' <summary>
    ''' Letters are compared in lower case, so "S" and "s" both give "7". Anything else returns "".
    ''' </summary>
    Function _DigitDialLookup(ByVal TheChar As Char) As String
        Dim re As String = ""
        Select Case Char.ToLower(TheChar)
            Case "a"c, "b"c, "c"c
                re = "2"
            Case "d"c, "e"c, "f"c
                re = "3"
            Case "g"c, "h"c, "i"c
                re = "4"
            Case "j"c, "k"c, "l"c
                re = "5"
            Case "m"c, "n"c, "o"c
                re = "6"
            Case "p"c, "q"c, "r"c, "s"c
                re = "7"
            Case "t"c, "u"c, "v"c
                re = "8"
            Case "w"c, "x"c, "y"c, "z"c
                re = "9"
        End Select
        Return re
    End Function
    ''' <summary>
    ''' Formats the time since StartTime as hours:minutes:seconds, dropping fractions. 65.25 seconds
    ''' prints as "00:01:05.2500000". Its last colon is at index 5, so Substring(0, 8) gives
    ''' "00:01:05".
    ''' </summary>
    Private Function ElapsedCallTimeStr(ByVal StartTime As DateTime) As String
        Dim ElapsedTime As TimeSpan = New TimeSpan
        ElapsedTime = Now.Subtract(StartTime)
        Dim CallDuration As String = ElapsedTime.ToString
        CallDuration = CallDuration.Substring(0, CallDuration.LastIndexOf(":") + 3)
        Return CallDuration
    End Function
    ''' <summary>
    ''' Clears everything the next call will refill: timer, notes, start, duration and the selected
    ''' result. After this, HasCurrentCallResult returns False.
    ''' </summary>
    Private Sub _Reset_Call_Fields()

        'clear timer
        Call_Timer.Stop()
        'clear notes
        txt_Call_Notes.Text = ""

        'clear log start time
        txt_Call_Start.TextBox.Text = ""
        'clear log duration
        txt_Call_Duration.TextBox.Text = ""

        'clear results listbox of highlighted item
        ListBox_Results.Text = ""
        ListBox_Results.SelectedItem = Nothing

    End Sub

#End Region

End Class
End Namespace
