Imports System.Drawing.Imaging
Imports MinoNix.cls_ItemList
Imports MinoNix.cls_Contact
Imports vCard = Thought.vCards.vCard

Namespace MinoNix
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

#Region "Events"
    Public WithEvents Control_FieldNextDate As control_Field
    Public Event LogAdd As LogAddEventHandler
    Public Event CreateTask As CreateTaskEventHandler

    Event AppointmentCreated As AppointmentCreatedEventHandler

    ''' <summary>
    ''' Raise event to ask the main interface to move on to the next contact
    ''' </summary>
    ''' <param name="Count">How many contacts to move on by.</param>
    ''' <remarks></remarks>
    Public Event RequestAdvance As RequestAdvanceEventHandler
    ''' <summary>
    ''' Event raised when a task is created from the contact form.
    ''' </summary>
    ''' <param name="TaskID">ID of the new task</param>
    ''' <remarks></remarks>
    Event TaskCreated As TaskCreatedEventHandler

    ''' <summary>
    ''' Request to open an external browser URL
    ''' </summary>
    ''' <param name="Link">Link to open.</param>
    ''' <remarks>This was needed for the guidebook.</remarks>
    Event OpenLink As OpenLinkEventHandler
#End Region

#Region "CopyText from Browser"
    ''' <summary>
    ''' Builds copy from browser related menu.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub _BuildBrowserContextMenu()
        Dim TheFields As ArrayList
        Dim theField As cls_FieldProperty

        ' The menu is rebuilt from scratch each time, so repeated calls to SetFieldLabels do not
        ' duplicate entries.
        ContextMenuStrip1.Items.Clear()


        'Add a separator
        ContextMenuStrip1.Items.Add(New ToolStripSeparator)
        'Copy
        ContextMenuStrip1.Items.Add(_BuildBrowsrContextMenuItem("Copy", 1000))

        ContextMenuStrip1.Items.Add(New ToolStripSeparator)
        ContextMenuStrip1.Items.Add(_BuildBrowsrContextMenuItem("[First Last]", 1001))
        ContextMenuStrip1.Items.Add(_BuildBrowsrContextMenuItem("[Last, First", 1002))
        ContextMenuStrip1.Items.Add(_BuildBrowsrContextMenuItem("[City, State Postal Code]", 1003))


        'Add a separator
        ContextMenuStrip1.Items.Add(New ToolStripSeparator)

        'Load the contact fields based on their index order.
        TheFields = common.g.Contact_Template.SortedFieldPropertiesByIndex()
        'Add the contact fields.
        For Each theField In TheFields
            ' Only template fields with an Index of 100 or more get a menu entry. The fixed
            ' entries use Tags 1000 to 1003, so a template field must not use those numbers or its
            ' click would run the fixed action.
            If theField.Index >= 100 Then
                ContextMenuStrip1.Items.Add(_BuildBrowsrContextMenuItem(theField.Label, theField.Index))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Build a toolstrip menu item
    ''' </summary>
    ''' <param name="Label"></param>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _BuildBrowsrContextMenuItem(ByVal Label As String, ByVal Index As Integer) As ToolStripButton
        Dim newItem As ToolStripButton
        newItem = New ToolStripButton(Label)
        ' The Tag carries the field index or command number that contextMenuItemHandler switches
        ' on.
        newItem.Tag = Index
        AddHandler newItem.Click, AddressOf contextMenuItemHandler
        Return newItem
    End Function

    ''' <summary>
    ''' Puts highlighted text into a given field
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub contextMenuItemHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim theMenuItem As ToolStripButton

        theMenuItem = TryCast(sender, ToolStripButton)

        ' Clicks from anything other than a ToolStripButton are ignored.
        If IsNothing(theMenuItem) Then Exit Sub

        ' The Tag set in _BuildBrowsrContextMenuItem picks the target. Field cases are matched
        ' first, then the reserved 1000 to 1003 commands. A Tag that matches no case does nothing.
        Select Case theMenuItem.Tag
            Case cls_ItemList.cls_Field.Properties_Contact.Salutation
                _get_BrowserSelectedtext(cbo_Salutation)
            Case cls_ItemList.cls_Field.Properties_Contact.First
                _get_BrowserSelectedtext(TextBox_First)
            Case cls_ItemList.cls_Field.Properties_Contact.Middle
                _get_BrowserSelectedtext(TextBox_Middle)
            Case cls_ItemList.cls_Field.Properties_Contact.Surname
                _get_BrowserSelectedtext(TextBox_Last)
            Case cls_ItemList.cls_Field.Properties_Contact.Suffix
                _get_BrowserSelectedtext(TextBox_Suffix)
            Case cls_ItemList.cls_Field.Properties_Contact.JobTitle
                _get_BrowserSelectedtext(TextBox_Role_Title)
            Case cls_ItemList.cls_Field.Properties_Contact.Company
                _get_BrowserSelectedtext(TextBox_Company)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone
                _get_BrowserSelectedtext(TextBox_Phone)
            Case cls_ItemList.cls_Field.Properties_Contact.MobilePhone
                _get_BrowserSelectedtext(TextBox_Mobile)
            Case cls_ItemList.cls_Field.Properties_Contact.HomePhone
                _get_BrowserSelectedtext(TextBox_HomePhone)
            Case cls_ItemList.cls_Field.Properties_Contact.SkypeName
                _get_BrowserSelectedtext(TextBox_SkypeName)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail
                _get_BrowserSelectedtext(TextBox_DropEmail)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1
                _get_BrowserSelectedtext(TextBox_Address_1)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2
                _get_BrowserSelectedtext(TextBox_Address2)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryCity
                _get_BrowserSelectedtext(TextBox_City)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion
                _get_BrowserSelectedtext(cbo_Region)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode
                _get_BrowserSelectedtext(TextBox_PostalCode)
            Case cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry
                _get_BrowserSelectedtext(cbo_Country)
            Case cls_ItemList.cls_Field.Properties_Contact.NextStep
                _get_BrowserSelectedtext(Control_Field_NextStep, 124)
            Case cls_ItemList.cls_Field.Properties_Contact.NextDate
                _get_BrowserSelectedtext(Control_FieldNextDate, 125)
            Case cls_ItemList.cls_Field.Properties_Contact.Journal
                _get_BrowserSelectedtext(Control_JournalZero, SuperTabItemJournal)
            Case cls_ItemList.cls_Field.Properties_Contact.Journal1
                _get_BrowserSelectedtext(Control_JournalOne, SuperTabItem_Journal1)
            Case cls_ItemList.cls_Field.Properties_Contact.Journal2
                _get_BrowserSelectedtext(Control_JournalTwo, SuperTabItemJournal2)
            Case cls_ItemList.cls_Field.Properties_Contact.Keywords
                _getBrowserSelectedtext_Keyword()
            Case cls_ItemList.cls_Field.Properties_Contact.Links
                _getBrowserSelectedText_Link()

            Case 1000 'Copy
                _getBrowserSelectedText_Clipboard()
            Case 1001 'First Last
                _getBrowserSelectedText_FirstLast()
            Case 1002 'Last, First
                _getBrowserSelectedText_LastFirst()
            Case 1003 'City, State Postal
                _getBrowserSelectedText_CityStatePostal()
            Case 1004 'City, Country
                'Not yet implemented.
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Makes the WebBrowser on the form go blank
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HaltBrowser()
        ' txt_URL is left untouched, so ResumeBrowser can return to the same page.
        WebBrowser_Search.Navigate("about:blank")
    End Sub

    ''' <summary>
    ''' Returns from a blank page to the current form URL
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResumeBrowser()
        ' An empty or whitespace-only address box falls back to the browser's home page.
        If String.IsNullOrWhiteSpace(txt_URL.Text) Then
            WebBrowser_Search.GoHome()
        Else
            WebBrowser_Search.Navigate(txt_URL.Text)
        End If
    End Sub

    ''' <summary>
    ''' Turns the copy buttons for the web browser on and off.
    ''' </summary>
    ''' <param name="Visible"></param>
    ''' <remarks></remarks>
    Private Sub InternetCopyButtons(ByVal Visible As Boolean)
        ' Only the text boxes carry this copy button; the combo boxes and journals are not
        ' changed.
        TextBox_Address_1.ButtonCustom2.Visible = Visible
        TextBox_Address2.ButtonCustom2.Visible = Visible
        TextBox_City.ButtonCustom2.Visible = Visible
        TextBox_Company.ButtonCustom2.Visible = Visible
        TextBox_DropEmail.ButtonCustom2.Visible = Visible
        TextBox_First.ButtonCustom2.Visible = Visible
        TextBox_HomePhone.ButtonCustom2.Visible = Visible
        TextBox_Last.ButtonCustom2.Visible = Visible
        TextBox_Middle.ButtonCustom2.Visible = Visible
        TextBox_Mobile.ButtonCustom2.Visible = Visible
        TextBox_Phone.ButtonCustom2.Visible = Visible
        TextBox_PostalCode.ButtonCustom2.Visible = Visible
        TextBox_Role_Title.ButtonCustom2.Visible = Visible
        TextBox_SkypeName.ButtonCustom2.Visible = Visible
        TextBox_Suffix.ButtonCustom2.Visible = Visible

    End Sub


    ''' <summary>
    ''' Clean out the dropdown email box, for when we have to start over.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TextBox_DropEmail_Clear(ByVal ClearText As Boolean, ByVal ClearList As Boolean)
        ' Text and list are cleared independently. Clearing the list also hides the dropdown
        ' button and resets the watermark to "Email", replacing the label set from the template.
        If ClearText Then TextBox_DropEmail.Text = ""
        If ClearList Then
            Me.tree_EmailDropdown.Nodes.Clear()
            TextBox_DropEmail.ButtonDropDown.Visible = False
            TextBox_DropEmail.WatermarkText = "Email"
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or empty input. Otherwise it trims the text and cuts it to
    ''' TextLength, adding "...", so the result can be TextLength + 3 long. For example, "  Hello
    ''' world  " with 5 gives "Hello...".
    ''' </summary>
    Private Function _textOfLength(ByVal TheText As String, ByVal TextLength As Integer) As String
        Dim result As String = ""
        'Basic checking
        If String.IsNullOrEmpty(TheText) Then Return result
        'Clean up white spaces.
        result = Trim(TheText)
        'Trim
        If result.Length > TextLength Then
            result = Strings.Left(result, TextLength) & "..."
        End If
        Return result
    End Function

#Region "Setup Form Fields"
    ''' <summary>
    ''' Update all form fields to reflect the values from the current template.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetFieldLabels()
        'Exit if this data has not yet been initialized. 
        If IsNothing(common.g.Contact_Template) Then Exit Sub
        'Get out of here if the fields are empty of code.
        If common.g.Contact_Template.FieldProperties.Count = 0 Then Exit Sub
        'Array of possible values inside of the string (by delimeter).
        Dim lists(), lstCountry(), lstSalutation() As String
        Dim Err_Message As Exception

        With common.g.Contact_Template
            ' If any template lookup throws, the rest of this block is skipped. Watermarks, lists
            ' and defaults after the failing field keep their previous values. The context menu
            ' below is still rebuilt.
            Try

                cbo_Salutation.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.Salutation)
                TextBox_First.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.First)
                TextBox_Middle.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.Middle)
                TextBox_Last.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.Surname)
                TextBox_Suffix.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.Suffix)
                TextBox_DropEmail.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail)
                TextBox_Company.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.Company)
                TextBox_Role_Title.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.JobTitle)
                TextBox_Phone.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone)
                TextBox_Mobile.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.MobilePhone)
                TextBox_HomePhone.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.HomePhone)
                TextBox_SkypeName.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.SkypeName)
                TextBox_Address_1.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1)
                TextBox_Address2.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2)
                TextBox_City.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryCity)
                cbo_Region.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion)
                TextBox_PostalCode.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode)
                cbo_Country.WatermarkText = .Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry)

                SuperTabItemJournal.Text = .Label(cls_ItemList.cls_Field.Properties_Contact.Journal)
                SuperTabItem_Journal1.Text = .Label(cls_ItemList.cls_Field.Properties_Contact.Journal1)
                SuperTabItemJournal2.Text = .Label(cls_ItemList.cls_Field.Properties_Contact.Journal2)
                SuperTabItemKeywords.Text = .Label(cls_ItemList.cls_Field.Properties_Contact.Keywords)

                ' Field controls look up their properties by the string form of their own Index.
                Control_Field_NextStep.Properties = .FieldProperties(CStr(Control_Field_NextStep.Index))
                Control_FieldNextDate.Properties = .FieldProperties(CStr(Control_FieldNextDate.Index))
                Control_Field_Owner1.Properties = .FieldProperties(CStr(Control_Field_Owner1.Index))
                Control_FieldKeywords.Properties = .FieldProperties(CStr(Control_FieldKeywords.Index))

                ' Region, country and salutation choices are stored as one "^"-delimited string.
                ' Blank or whitespace-only entries are skipped, and the rest are added trimmed.
                ' The lists are cleared first, so that a changed template's choices replace the old ones.
                cbo_Region.Items.Clear()
                cbo_Country.Items.Clear()
                cbo_Salutation.Items.Clear()
                lists = Split(.DelimitedList(cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion), "^")
                If lists.Count > 0 Then
                    For Each item As String In lists
                        If Trim(item).Length > 0 Then
                            Me.cbo_Region.Items.Add(Trim(item))
                        End If
                    Next
                End If

                lstCountry = Split(.DelimitedList(cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry), "^")
                If lstCountry.Count > 0 Then
                    For Each item As String In lstCountry
                        If Trim(item).Length > 0 Then
                            Me.cbo_Country.Items.Add(Trim(item))
                        End If
                    Next
                End If

                lstSalutation = Split(.DelimitedList(cls_ItemList.cls_Field.Properties_Contact.Salutation), "^")
                If lstSalutation.Count > 0 Then
                    For Each item As String In lstSalutation
                        If Trim(item).Length > 0 Then
                            cbo_Salutation.Items.Add(Trim(item))
                        End If
                    Next
                End If


                ' Defaults are applied after the watermarks and choice lists, so they overwrite
                ' whatever text the fields held.
                cbo_Salutation.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Salutation)
                TextBox_First.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.First)
                TextBox_Middle.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Middle)
                TextBox_Last.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Surname)
                TextBox_Suffix.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Suffix)
                TextBox_DropEmail.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail)
                TextBox_Company.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Company)
                TextBox_Role_Title.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.JobTitle)
                TextBox_Phone.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone)
                TextBox_Mobile.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.MobilePhone)
                TextBox_HomePhone.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.HomePhone)
                TextBox_SkypeName.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.SkypeName)
                TextBox_Address_1.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1)
                TextBox_Address2.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2)
                TextBox_City.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryCity)
                cbo_Region.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion)
                TextBox_PostalCode.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode)
                cbo_Country.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry)

                Me.Control_JournalZero.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Journal)
                Me.Control_JournalOne.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Journal1)
                Me.Control_JournalTwo.Text = .DefaultValue(cls_ItemList.cls_Field.Properties_Contact.Journal2)

            Catch ex As Exception
                ' The exception is kept only in Err_Message and is not shown to the user.
                Err_Message = ex
                'Error trap for older databases that don't have the country field.
            End Try
        End With

        'Also build the context menu.
        _BuildBrowserContextMenu()
    End Sub

#End Region

    ''' <summary>
    ''' Saves the contact data to memory.
    ''' </summary>
    ''' <param name="TheContact">Contact currently being worked with.</param>
    ''' <param name="GiveFeedback">Should the form tell the user their contact was saved? Or just silently save it. Handy if the user saves as and then you follow it with a save call but don't want to prompt them twice.</param>
    ''' <remarks></remarks>
    Private Sub _SaveItem(ByRef TheContact As cls_Contact, Optional ByVal GiveFeedback As Boolean = True)
        ' Both checks exit without any alert, even when GiveFeedback is True.
        If IsNothing(TheContact) Then Exit Sub
        If IsNothing(common.Current_Pipeline) Then Exit Sub

        'Update the contact with the values from the form.
        _Item_Update_From_Fields(TheContact, False)
        Dim theActivity As String
        Dim ThePipeContact As cls_Contact
        ' A contact is new only if its ID is not yet a key in the pipeline. For an existing
        ' contact, the stored copy is read and compared before ContactUpdate runs, so the activity
        ' log sees the values from before this save. Any exception inside the Try only shows an
        ' alert when GiveFeedback is True; with False the failure is silent.
        Try
            'Is it a new contact?
            If Not common.Current_Pipeline.Contacts.ContainsKey(TheContact.ID) Then
                'Update pipeline copy
                common.Current_Pipeline.ContactUpdate(TheContact)
                'Mark the pipeline dirty.
                common.Current_Pipeline.Dirty = True
                'Call to create an add entry for the log.
                RaiseEvent Item_Created(TheContact)
                'Mark clean and update the original data (to be the same) as the form.
                Dirty = False
            Else
                'Grab the original
                ThePipeContact = common.Current_Pipeline.Contacts.Item(TheContact.ID)

                'Now to edit and update the recent activity log with any changes.
                theActivity = TheContact.LogRecentActivityViaChanges(ThePipeContact)

                'Log the change to the main log.
                common.g.Storage.LogDisplay.Add(TheContact.LogEntry("Edit Contact"), True)

                'Update pipeline copy
                common.Current_Pipeline.ContactUpdate(TheContact)
                'Mark the pipeline dirty.
                common.Current_Pipeline.Dirty = True
                'Raise edit event for the log.
                RaiseEvent Item_Changed(TheContact)
                'Mark clean and update the original data (to be the same) as the form.
                Dirty = False
            End If


            'Give feedback if they are specifically told.
            If GiveFeedback Then common.Alert(Me, "Save contact...", "Your contact has been saved.")

        Catch ex As Exception
            'Give feedback if they are specifically told.
            If GiveFeedback Then common.Alert(Me, "Unable to save this contact", "Error: " & ex.Message)
        End Try


    End Sub

#Region "Text Tools"

    ''' <summary>
    ''' Joins the cleaned names and the domain with "+" between terms. For example, "Jane" and "Doe"
    ''' give "jane+doe+@" followed by the domain. With no usable name the result is "@" and the
    ''' domain, and it is "" when all three parts are empty.
    ''' </summary>
    Private Function _GoogleEmailAddressSearchString(ByVal FirstName As String, ByVal LastName As String, ByVal TheWebsite As String) As String
        Dim res As String = ""
        Dim domain As String
        Dim First As String
        Dim La As String

        'Strip all non-alpha characters from the first and last name.
        First = _AlphaLowerOnly(FirstName, 99)

        La = _AlphaLowerOnly(LastName, 99)

        domain = _Get_Domain(TheWebsite)

        If First.Length > 0 Then res = First
        If La.Length > 0 Then
            If res.Length > 0 Then
                res = res & "+" & La
            Else
                res = La
            End If
        End If
        If domain.Length > 0 Then
            If res.Length > 0 Then
                res = res & "+@" & domain
            Else
                res = "@" & domain
            End If
        End If

        Return res
    End Function

    ''' <summary>
    ''' Create an email address based in the first and last name plus the domain of the web address.
    ''' </summary>
    ''' <param name="TheWebsite"></param>
    ''' <param name="FirstName"></param>
    ''' <param name="LastName"></param>
    ''' <param name="FirstDigits"></param>
    ''' <param name="LastDigits"></param>
    ''' <param name="TheSeperator"></param>
    ''' <param name="FirstIsFirst"></param>
    ''' <param name="FillInEmailField"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _CreateEmailAddress(ByVal TheWebsite As String, _
                                         ByVal FirstName As String, _
                                         ByVal LastName As String, _
                                         ByVal FirstDigits As Integer, _
                                         ByVal LastDigits As Integer, _
                                         ByVal TheSeperator As String, _
                                         ByVal FirstIsFirst As Boolean, _
                               Optional ByVal FillInEmailField As Boolean = True) As String

        'Characters of the first name, trimmed to the given length.
        Dim First As String
        'Characters of the last name, trimmed to the given length.
        Dim La As String
        Dim domain As String
        Dim UserName As String
        Dim FullAddress As String

        ' With no website nothing is built, even if both names are filled in.
        If IsNothing(TheWebsite) Then Return ""
        If TheWebsite.Length = 0 Then Return ""

        ' FirstDigits and LastDigits cut each name part after cleaning; 99 or more keeps it whole.
        ' For example, "Jane", "Doe", 1, 99, "." and FirstIsFirst True give "j.doe@" followed by
        ' the domain.
        First = _AlphaLowerOnly(FirstName, FirstDigits)
        La = _AlphaLowerOnly(LastName, LastDigits)
        domain = _Get_Domain(TheWebsite)
        FullAddress = ""

        ' The separator is only inserted when both parts are non-empty, so a single name never
        ' starts or ends with it.
        If FirstIsFirst Then
            'Firstname then lastname
            UserName = First
            If UserName.Length > 0 Then
                'Has data.
                If La.Length > 0 Then
                    'Combine with the separator.
                    UserName = UserName & TheSeperator & La
                End If
            Else
                'No first name info.
                UserName = La
            End If
        Else
            'Lastname then firstname 
            UserName = La
            If UserName.Length > 0 Then
                'Has data.
                If First.Length > 0 Then
                    'Combine with the separator.
                    UserName = UserName & TheSeperator & First
                End If
            Else
                'No last name info.
                UserName = First
            End If
        End If

        ' Without any name part no address is returned, rather than a bare "@domain".
        If UserName.Length = 0 Then Return ""


        ' The domain is not checked here, so an empty domain yields "user@".
        FullAddress = UserName & "@" & domain


        Return FullAddress
    End Function

    Private Function _NumericOnly(ByVal TheString As String) As String
        Dim res As String = "'"
        If Not IsNothing(TheString) Then
            res = Trim(TheString.ToLower())
            ' \W keeps underscores, and the second pass removes only ASCII letters, so the result
            ' can still hold characters other than digits.
            res = System.Text.RegularExpressions.Regex.Replace(res, "\W", String.Empty)
            res = System.Text.RegularExpressions.Regex.Replace(res, "[a-zA-Z]", String.Empty)
            res = System.Text.RegularExpressions.Regex.Replace(res, "\s", String.Empty)
        End If
        Return res
    End Function
    Private Function _AlphaLowerOnly(ByVal TheString As String, Optional ByVal TheLength As Integer = 99) As String
        Dim res As String = "'"
        If Not IsNothing(TheString) Then
            res = Trim(TheString.ToLower())
            ' \W removes everything except letters, digits and underscore, so underscores survive
            ' all three passes.
            res = System.Text.RegularExpressions.Regex.Replace(res, "\W", String.Empty)
            res = System.Text.RegularExpressions.Regex.Replace(res, "[0-9]", String.Empty)
            res = System.Text.RegularExpressions.Regex.Replace(res, "\s", String.Empty)
        End If
        ' A length of 99 or more keeps the whole text; a smaller length cuts it after cleaning.
        ' For example, "O'Brien-Smith3" with length 4 becomes "obriensmith" and then "obri".
        If TheLength < 99 AndAlso (TheLength < 0 OrElse res.Length > TheLength) Then
            res = res.Substring(0, TheLength)
        End If
        Return res
    End Function

#End Region

End Class
End Namespace
