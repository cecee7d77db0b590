' Drives a user control for working through one contact during a call: it fills the form from a
' cls_Contact, writes edited fields back to a contact, and clears everything when the shown
' contact goes away. It also builds the clickable result tiles and script titles and colours from
' Current_Campaign, times the call with Call_Timer and Callstart, and opens search pages in a
' WebBrowser. _Display_Item records m_OriginalRating, and _Item_Update_From_Fields compares
' against it. The Load handler creates Local_Contact, which Display_Clear and Display_Change_Item
' compare IDs against. The handler also builds the email dropdown tree before TextBox_DropEmail
' can show it.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro

Namespace MinoNix
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

#Region "_Get_Domain"
    Private Function _Get_Domain(ByVal TheURL As String) As String

        Dim strDomain As String = ""

        If Not IsNothing(TheURL) Then

            If TheURL.Length > 0 Then

                ' Suffixes are tried in this list order, not by where they occur in the URL, and
                ' the first hit wins.
                Dim arrTLDs() As String = {".com", ".net", ".org", ".gov", ".biz", ".info", ".name", ".us",
                                           ".co.", ".de", ".cc", ".tv", ".fr", ".uk", ".ws", ".coop",
                                           ".museum", ".pro", ".aero"}

                Dim intIndex, intFind, i As Int32

                ' If no suffix matches, the whole lowercased URL goes on to the stripping steps
                ' below.
                strDomain = TheURL.ToLower

                i = 0
                For intIndex = i To arrTLDs.Length - 1
                    ' InStr is 1-based and returns 0 when absent, so any positive value is a match
                    ' position.
                    intFind = InStr(TheURL.ToLower, arrTLDs(intIndex))
                    If intFind > 0 Then
                        If arrTLDs(intIndex) = ".co." Then
                            ' The two-letter country code after ".co." is kept, e.g. "acme.co.uk".
                            strDomain = Microsoft.VisualBasic.Left(TheURL, (intFind + arrTLDs(intIndex).Length + 1))
                            Exit For
                        Else
                            ' Keeps everything up to the last character of the suffix: for ".com"
                            ' at position 16, 16 + 4 - 1 = 19 characters.
                            strDomain = Microsoft.VisualBasic.Left(TheURL, (intFind + arrTLDs(intIndex).Length - 1))
                            Exit For
                        End If
                    End If
                Next

                ' remove any white space
                strDomain = System.Text.RegularExpressions.Regex.Replace(strDomain, "\s", String.Empty)

                strDomain = Replace(strDomain, "http://", "")

                strDomain = Replace(strDomain, "https://", "")
                strDomain = Replace(strDomain, "ftp://", "")
                strDomain = Replace(strDomain, "www.", "")
                ' Every slash is removed, so when no suffix matched, any path text stays joined to
                ' the host.
                strDomain = Replace(strDomain, "/", "")
                strDomain = Replace(strDomain, "\", "")
                strDomain = Trim(strDomain)
            End If


        End If

        Return strDomain

    End Function
#End Region

#Region "SetColors"
    ''' <summary>
    ''' Makes the split container's background match the first background colour of the
    ''' call-time/results panel's style.
    ''' </summary>
    Public Sub SetColors()

        SplitContainer1.BackColor = ExpandablePanelCallTimeResults.Style.BackColor1.Color

    End Sub
#End Region

#Region "ScriptColor"
    ''' <summary>
    ''' Update text color and backgournd color for one of three scripts.
    ''' </summary>
    ''' <param name="ScriptNumber">Changes script if is 1-3 otherwise does nothing.</param>
    ''' <param name="Forecolor">Text color</param>
    ''' <param name="BackColor">Background color</param>
    Public Sub ScriptColor(ByVal ScriptNumber As Integer, ByVal Forecolor As Drawing.Color, ByVal BackColor As Drawing.Color)

        ' Any exception while setting the colours is swallowed, so a bad colour leaves the panel
        ' as it was.
        Try

            ' Script numbers 1, 2 and 3 map to Control_Script_Panel4, 5 and 6 respectively.
            Select Case ScriptNumber

                Case 1
                    Control_Script_Panel4.ForeColor = Forecolor
                    Control_Script_Panel4.BackColor = BackColor

                Case 2
                    Control_Script_Panel5.ForeColor = Forecolor
                    Control_Script_Panel5.BackColor = BackColor

                Case 3
                    Control_Script_Panel6.ForeColor = Forecolor
                    Control_Script_Panel6.BackColor = BackColor

                Case Else
                    Return

            End Select

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Search_Spoke"
    ''' <summary>
    ''' Builds a company or person search URL and navigates the given browser to it. Unlike the
    ''' other search methods, this one does not switch the tab.
    ''' </summary>
    Public Sub Search_Spoke(ByVal SearchForStr As String, ByVal IsCompany As Boolean, ByVal TheWebBrowser As WebBrowser)

        If IsNothing(TheWebBrowser) Then Return

        Dim URL, strSearch As String

        URL = "http://www.spoke.com/companysearch.html?searchfield="
        ' IsCompany = False swaps in the person-search address.
        If Not IsCompany Then URL = "http://www.spoke.com/personsearch.html?name="

        strSearch = ""

        If Not IsNothing(SearchForStr) Then

            If SearchForStr.Length > 0 Then

                strSearch = SearchForStr

                ' Quotes become %22 so a quoted phrase survives in the query string, e.g. Acme
                ' "Widgets" ends as Acme+%22Widgets%22.
                strSearch = Replace(strSearch, """", "%22")
                strSearch = Replace(strSearch, "++", "+")
                strSearch = Replace(strSearch, "++", "+")
                ' Each pass halves a run of spaces, so three passes collapse runs of up to eight
                ' spaces to one (8 to 4 to 2 to 1); the two "++" passes do the same for runs of up
                ' to four plus signs.
                strSearch = Replace(strSearch, "  ", " ")
                strSearch = Replace(strSearch, "  ", " ")
                strSearch = Replace(strSearch, "  ", " ")

                ' Spaces become "+", the query-string form of a space.
                strSearch = Replace(strSearch, " ", "+")
                strSearch = Trim(strSearch)

            End If

        End If

        ' If Navigate throws, the browser is blanked instead of left on a stale page.
        Try
            URL = URL & strSearch
            TheWebBrowser.Navigate(URL)
        Catch
            TheWebBrowser.DocumentText = ""
        End Try

    End Sub
#End Region

#Region "Search_Google"
    ''' <summary>
    ''' Same query cleanup as Search_Spoke, but against a web search or, with IsMap, a map search.
    ''' It brings the internet tab forward first.
    ''' </summary>
    Public Sub Search_Google(ByVal SearchForStr As String, ByVal IsMap As Boolean, ByVal TheWebBrowser As WebBrowser)

        ' The tab is selected before the browser null check, so it changes even when no browser is
        ' passed.
        SuperTabControl1.SelectedTab = SuperTabItem_Internet

        If IsNothing(TheWebBrowser) Then Return

        Dim URL, strSearch As String

        URL = "http://www.google.com/search?q="
        If IsMap Then URL = "http://maps.google.com/maps?q="

        strSearch = ""

        If Not IsNothing(SearchForStr) Then

            If SearchForStr.Length > 0 Then

                strSearch = SearchForStr

                strSearch = Replace(strSearch, """", "%22")
                strSearch = Replace(strSearch, "++", "+")
                strSearch = Replace(strSearch, "++", "+")
                strSearch = Replace(strSearch, "  ", " ")
                strSearch = Replace(strSearch, "  ", " ")
                strSearch = Replace(strSearch, "  ", " ")

                strSearch = Replace(strSearch, " ", "+")
                strSearch = Trim(strSearch)

            End If

        End If

        Try
            URL = URL & strSearch
            TheWebBrowser.Navigate(URL)
        Catch
            TheWebBrowser.DocumentText = ""
        End Try

    End Sub
#End Region

#Region "Search_LinkedIn"
    Public Sub Search_LinkedIn(ByVal FirstName As String, ByVal LastName As String, ByVal TheWebBrowser As WebBrowser)

        SuperTabControl1.SelectedTab = SuperTabItem_Internet

        If IsNothing(TheWebBrowser) Then Return

        Dim URL As String, strFirstName, strLastName As String

        URL = "http://www.linkedin.com"

        ' Or evaluates both sides, which is fine here because IsNothing cannot throw.
        If IsNothing(FirstName) Or IsNothing(LastName) Then
            TheWebBrowser.Navigate(URL)
            Exit Sub
        End If

        ' Reached only with both names non-null, so Length is valid here.
        If FirstName.Length = 0 Or LastName.Length = 0 Then
            TheWebBrowser.Navigate(URL)
            Exit Sub
        End If

        URL = "http://www.linkedin.com/pub/dir/"

        ' Names are only trimmed, not encoded, before becoming path segments.
        strFirstName = Trim(FirstName)
        strLastName = Trim(LastName)

        URL = URL & strFirstName & "/" & strLastName


        TheWebBrowser.Navigate(URL)

    End Sub
#End Region

#Region "StartTimer"
    ''' <summary>
    ''' Stops the running call clock and unchecks the ribbon start button; the labels keep the last
    ''' shown time.
    ''' </summary>
    Public Sub StopTimer()

        Call_Timer.Stop()
        rbtn_Time_Start_Ribbon.Checked = False

    End Sub
    ''' <summary>
    ''' Stamps Callstart with the current time and starts the tick timer. It shows the start time
    ''' and an initial near-zero duration, then checks the ribbon start button.
    ''' </summary>
    Public Sub StartTimer()

        Callstart = Now
        Call_Timer.Start()
        lbl_CallStartTime.Text = Callstart.ToString
        lbl_CallDuration.Text = ElapsedCallTimeStr(Callstart)
        rbtn_Time_Start_Ribbon.Checked = True
    End Sub
#End Region

    ''' <summary>
    ''' Size Scripts to 1/3 of the height of the control. When scripts are
    ''' arranged vertically and exactly fill the control it looks good.
    ''' </summary>
    Friend Sub AutoSizeScripts()

        ' Me.Height / 3 is a Double, and the result is rounded into the Integer height: a
        ' 600-pixel control gives 200 - 6 = 194. Only panels 4 and 5 are sized here.
        Control_Script_Panel4.Height = (Me.Height / 3) - (Me.Height * 0.01)

        Control_Script_Panel5.Height = Control_Script_Panel4.Height

    End Sub

#Region "Salutation List"
    ''' <summary>
    ''' Clears the list first, so calling this again does not duplicate the salutations.
    ''' </summary>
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
        cbo_Salutation.Items.Add("Sir")
        cbo_Salutation.Items.Add("Lord")
        cbo_Salutation.Items.Add("Dame")

    End Sub
#End Region

#Region "DigitDial"

    ''' <summary>
    ''' Returns the word with its keypad digits appended. For example, "Call" gives "Call = 2255".
    ''' Characters that are not letters add nothing, so "a1b" gives "a1b = 22". A Nothing or empty
    ''' word returns "None".
    ''' </summary>
    Public Function _DigitDial(ByVal TheWord As String) As String


        If String.IsNullOrEmpty(TheWord) Then
            Return "None"
        End If

        ' Convert our string into a character array.
        Dim arr As Char() = TheWord.ToCharArray
        Dim strReturn As String = ""

        ' Each character is looked up separately and appended; no separators are inserted between
        ' digits.
        For Each letter As Char In arr
            strReturn = strReturn & _DigitDialLookup(letter)
        Next

        Return TheWord + " = " + strReturn

    End Function

    ''' <summary>
    ''' Computes the digit dial number as used on normal telephones. For example, silly would be computed as 745-59. This system is used to assist
    ''' with remembering numbers. The numbers of little value unless you use a digit dial phone, which is a phone with digits in place of other other
    ''' pre defined letters.
    ''' </summary>
    ''' <param name="TheChar">Letter to translate into a number.</param>
    ''' <returns>The Letters Digit Dial number. S = 7.</returns>
    Public Function _DigitDialLookup(ByVal TheChar As Char) As String

        Dim strNumber As String = ""

        ' Lowercasing first lets upper- and lower-case letters share one set of cases.
        Select Case Char.ToLower(TheChar)

            Case "a", "b", "c"
                strNumber = "2"
            Case "d", "e", "f"
                strNumber = "3"
            Case "g", "h", "i"
                strNumber = "4"
            Case "j", "k", "l"
                strNumber = "5"
            Case "m", "n", "o"
                strNumber = "6"
            Case "p", "q", "r", "s"
                strNumber = "7"
            Case "t", "u", "v"
                strNumber = "8"
            Case "w", "x", "y", "z"
                strNumber = "9"

        End Select

        ' Any character outside a to z falls through every case and returns "".
        Return strNumber

    End Function

    ''' <summary>
    ''' Formats the time since StartTime as hours:minutes:seconds by cutting TimeSpan text two
    ''' characters past its last colon. For example, "00:01:05.1234567" becomes "00:01:05", and past
    ''' a day "1.02:03:04.5" becomes "1.02:03:04".
    ''' </summary>
    Private Function ElapsedCallTimeStr(ByVal StartTime As DateTime) As String

        Dim elapsedSpan As TimeSpan = New TimeSpan
        Dim elapsedTimeStamp As String

        elapsedSpan = Date.Now - StartTime
        elapsedTimeStamp = elapsedSpan.ToString

        ' Cutting at the last colon + 3 drops the fractional seconds; an exact whole-second span
        ' has no fraction and is kept whole.
        elapsedTimeStamp = elapsedTimeStamp.Substring(0, elapsedTimeStamp.LastIndexOf(":") + 3)

        Return elapsedTimeStamp

    End Function

    ''' <summary>
    ''' Returns the call area to its idle state: timer stopped, no start time, duration "00:00:00",
    ''' no result tile selected, progress at its minimum and rating 0.
    ''' </summary>
    Private Sub _Reset_Call_Fields()

        Call_Timer.Stop()

        lbl_CallStartTime.Text = ""
        lbl_CallDuration.Text = "00:00:00"

        ItemPanelResults.SelectedItem = Nothing
        sld_Progress.Value = sld_Progress.Minimum
        Rating.Rating = 0

    End Sub
#End Region

#Region "_Item_Update_From_Fields"

    ''' <summary>
    ''' Updates contact with information on the form.
    ''' </summary>
    ''' <param name="TheItem">Contact to be updated</param>
    ''' <param name="AddCallInfo">If True, refreshes the first Journal field from the contact.</param>
    Private Sub _Item_Update_From_Fields(ByVal TheItem As cls_Contact, Optional ByVal AddCallInfo As Boolean = True)

        ' Copies the form into TheItem field by field, overwriting whatever the contact held,
        ' including with empty text.
        With TheItem

            ' Save the name information to the item.

            .Name_Salutation = cbo_Salutation.Text
            .Name_First = TextBox_First.Text
            .Name_Middle = TextBox_Middle.Text

            .Name_Surname = TextBox_Last.Text
            .Name_Suffix = TextBox_Suffix.Text

            ' Save addresses to the item.


            .Data(cls_Contact.Fields.Address_1) = TextBox_Address_1.Text
            .Data(cls_Contact.Fields.Address_2) = TextBox_Address2.Text
            .Data(cls_Contact.Fields.City) = TextBox_City.Text
            .Data(cls_Contact.Fields.Region) = cbo_Region.Text
            .Data(cls_Contact.Fields.PostalCode) = TextBox_PostalCode.Text

            ' SelectedItem is used rather than Text, so with no country selected (index -1) the
            ' stored value is Nothing.
            .Data(cls_Contact.Fields.Country) = cbo_Country.SelectedItem
            .Data(cls_Contact.Fields.Company_Name) = TextBox_Company.Text
            .Data(cls_Contact.Fields.Role_Title) = TextBox_Role_Title.Text

            .Data(cls_Contact.Fields.Email_1) = TextBox_DropEmail.Text

            .Data(cls_Contact.Fields.Phone_Business_1) = TextBox_Phone.Text
            .Data(cls_Contact.Fields.Phone_Mobile_1) = TextBox_Mobile.Text
            .Data(cls_Contact.Fields.Phone_Home_1) = TextBox_HomePhone.Text

            .Data(cls_Contact.Fields.Common_IM_Skype_Name) = TextBox_SkypeName.Text

            ' Save progress and rating.
            .Progress = sld_Progress.Value


            ' The rating is written only when the user changed it since _Display_Item recorded
            ' m_OriginalRating, so an untouched rating is left as the contact has it.
            If m_OriginalRating <> Rating.Rating Then
                .Rating = Rating.Rating
            End If

            ' Save next step and follow up due date on form.

            .Data(Control_Field_NextStep.Index) = Control_Field_NextStep.Text
            ' These fields store under their own Index property rather than a fixed
            ' cls_Contact.Fields member.
            .Data(Control_FieldNextDate.Index) = Control_FieldNextDate.Text

            'Save owner of contact on form if there is one.
            .Data(Control_Field_Owner1.Index) = Control_Field_Owner1.Text

            .Journal = Control_JournalZero.Text
            .Journal1 = Control_JournalOne.Text
            .Journal2 = Control_JournalTwo.Text

            ' The "^" separator must match the one used by KeyWords in _Display_Item.
            .KeyWords("^") = Control_FieldKeywords.Text

            ' Links are taken straight from the links display.
            .Links = Control_Links_Display2.Links

            If AddCallInfo = True Then

                Dim strCallInfo As String = ""

                ' The duration is wrapped in parentheses, e.g. "(00:03:12)".
                If lbl_CallDuration.Text.Length > 0 Then
                    strCallInfo = "(" & lbl_CallDuration.Text & ")"
                End If


                Control_JournalZero.Text = .Journal

            End If


        End With

    End Sub

#End Region

#Region "Display_Clear Journal"
    ''' <summary>
    ''' Clears the display only if the contact currently held matches one of the given keys. It then
    ''' replaces Local_Contact with a fresh one, so later ID comparisons no longer match the removed
    ''' contact.
    ''' </summary>
    Friend Sub Display_Clear(ByVal ItemKeys As ArrayList)

        ' With no pipeline, or one without contacts, nothing is cleared.
        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.HasContacts = False Then Exit Sub


        For Each strKey As String In ItemKeys

            If Local_Contact.ID = strKey Then
                Display_Clear()
                Local_Contact = New cls_Contact
                ' One match is enough, since only one contact is held.
                Exit For
            End If

        Next

    End Sub
    ''' <summary>
    ''' Single-key form of the overload above, with the same pipeline guards and replacement of
    ''' Local_Contact.
    ''' </summary>
    Friend Sub Display_Clear(ByVal ItemKey As String)

        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.HasContacts = False Then Exit Sub

        If Local_Contact.ID = ItemKey Then
            Display_Clear()
            Local_Contact = New cls_Contact
        End If

    End Sub

    ''' <summary>
    ''' Call fields are reset before item fields. Dirty is cleared last, after every reset, so the
    ''' blank form counts as unchanged.
    ''' </summary>
    Public Sub Display_Clear()
        _Reset_Call_Fields()
        _Reset_Item_Fields()
        Dirty = False
    End Sub

    ''' <summary>
    ''' Empties every contact field, the journals, keywords, links and all three script panels;
    ''' call-timer fields are handled by _Reset_Call_Fields.
    ''' </summary>
    Friend Sub _Reset_Item_Fields()

        'Reset empty fields.


        'Clear name field.
        cbo_Salutation.Text = ""
        TextBox_First.Clear()
        TextBox_Middle.Clear()
        TextBox_Last.Clear()
        TextBox_Suffix.Clear()

        'Clear address fields.
        TextBox_Address_1.Clear()
        TextBox_Address2.Clear()
        TextBox_City.Clear()

        cbo_Region.Text = ""

        TextBox_PostalCode.Clear()
        ' Index -1 leaves no country selected, which _Item_Update_From_Fields then saves as
        ' Nothing.
        cbo_Country.SelectedIndex = -1

        ' Clear phone number and email fields.
        TextBox_DropEmail_Clear(True, False)


        'Clear company anrd Role and Title
        TextBox_Company.Clear()
        TextBox_Role_Title.Clear()

        TextBox_Phone.Clear()
        TextBox_SkypeName.Clear()

        TextBox_Mobile.Clear()
        TextBox_HomePhone.Clear()

        Control_JournalZero.Clear()
        Control_JournalOne.Clear()
        Control_JournalTwo.Clear()

        Control_FieldKeywords.Clear()

        Control_Links_Display2.Clear()

        'Display blank scripts.
        Control_Script_Panel4.Clear()
        Control_Script_Panel5.Clear()
        Control_Script_Panel6.Clear()

    End Sub
#End Region

#Region "_Display Item"
    ''' <summary>
    ''' Shows a contact on the form, or clears the form when TheItem is Nothing. Each field group
    ''' sits in its own Try, so a failure in one group does not stop the later groups from being
    ''' filled.
    ''' </summary>
    Private Sub _Display_Item(ByVal TheItem As cls_Contact, Optional ByVal NewItem As Boolean = False)

        ' While g is Nothing, the method returns without touching the form.
        If g Is Nothing Then Exit Sub

        If TheItem Is Nothing Then
            Display_Clear()
            Exit Sub
        End If

        ' Resets the timer, selected result, progress and rating first, so nothing from the
        ' previous call carries over.
        _Reset_Call_Fields()

        Dim temp_Address As cls_Address = New cls_Address

        Try
            cbo_Salutation.Text = TheItem.Name_Salutation
            TextBox_First.Text = TheItem.Name_First
            TextBox_Middle.Text = TheItem.Name_Middle
            TextBox_Last.Text = TheItem.Name_Surname
            TextBox_Suffix.Text = TheItem.Name_Suffix
        Catch ex As Exception

        End Try


        Try

            TextBox_Phone.Text = TheItem.Data(cls_Contact.Fields.Phone_Business_1)
            TextBox_Mobile.Text = TheItem.Data(cls_Contact.Fields.Phone_Mobile_1)
            TextBox_HomePhone.Text = TheItem.Data(cls_Contact.Fields.Phone_Home_1)
            TextBox_SkypeName.Text = TheItem.Data(cls_Contact.Fields.Common_IM_Skype_Name)

        Catch ex As Exception

        End Try

        Try

            TextBox_Address_1.Text = TheItem.Data(cls_Contact.Fields.Address_1)

            TextBox_Address2.Text = TheItem.Data(cls_Contact.Fields.Address_2)

            TextBox_City.Text = TheItem.Data(cls_Contact.Fields.City)

            cbo_Region.Text = TheItem.Data(cls_Contact.Fields.Region)

            TextBox_PostalCode.Text = TheItem.Data(cls_Contact.Fields.PostalCode)

            Dim intIndex As Int32
            Dim strCountry As String

            strCountry = TheItem.Data(cls_Contact.Fields.Country)
            ' Deselecting first means a missing or unknown country leaves the box empty, even if
            ' the Length check below throws on a Nothing value.
            cbo_Country.SelectedIndex = -1


            If strCountry.Length > 0 Then

                For intIndex = 0 To cbo_Country.Items.Count - 1
                    ' Only an exact text match selects a country; there is no partial or
                    ' case-insensitive match.
                    If strCountry = cbo_Country.Items(intIndex) Then
                        cbo_Country.SelectedIndex = intIndex
                        Exit For
                    End If
                Next

            End If

        Catch ex As Exception

        End Try


        Try

            Control_Field_NextStep.Text = TheItem.Data(Control_Field_NextStep.Index)
            Control_FieldNextDate.Text = TheItem.Data(Control_FieldNextDate.Index)
            Control_Field_Owner1.Text = TheItem.Data(Control_Field_Owner1.Index)

        Catch ex As Exception

        End Try

        Try

            TextBox_Company.Text = TheItem.Data(cls_Contact.Fields.Company_Name)
            TextBox_DropEmail.Text = TheItem.Data(cls_Contact.Fields.Email_1)
            TextBox_Role_Title.Text = TheItem.Data(cls_Contact.Fields.Role_Title)

        Catch ex As Exception

        End Try

        Try

            Control_JournalZero.Text = TheItem.Journal
            Control_JournalOne.Text = TheItem.Journal1
            Control_JournalTwo.Text = TheItem.Journal2

        Catch ex As Exception

        End Try

        ' The "^" separator must match the one _Item_Update_From_Fields writes with.
        Control_FieldKeywords.Text = TheItem.KeyWords("^")

        Control_Links_Display2.Links = TheItem.Links

        ' The links must be assigned before Display is called so the new list is what gets drawn.
        Control_Links_Display2.Display()

        Dim intTemp As Integer = TheItem.Progress

        ' Clamps stored progress to the slider range, since the slider rejects values outside it:
        ' with 0 to 100, a stored 150 shows as 100 and -5 as 0.
        If intTemp < sld_Progress.Minimum Then intTemp = sld_Progress.Minimum
        If intTemp > sld_Progress.Maximum Then intTemp = sld_Progress.Maximum

        sld_Progress.Value = intTemp
        Rating.Rating = TheItem.Rating
        ' Records the shown rating so _Item_Update_From_Fields can tell whether the user changed
        ' it.
        m_OriginalRating = Rating.Rating

    End Sub
#End Region

#Region "Display Results Buttons"

    ''' <summary>
    ''' Displays the results available to the system.
    ''' </summary>
    Private Sub _displayResults()

        ' Old tiles are cleared before rebuilding, so repeated calls do not stack duplicates.
        ItemPanelResults.Items.Clear()


        Dim item As MetroTileItem


        Dim TheResult As New cls_Call_Result
        Dim CallResultRow As dataset_Campaign.ResultsRow

        ' With no current campaign, only the wizard tile below is shown.
        If Current_Campaign IsNot Nothing Then
        For Each CallResultRow In Current_Campaign.Dataset.Results.Rows

            TheResult = New cls_Call_Result

            ' Each dataset row is loaded into its own cls_Call_Result, which travels on the tile's
            ' Tag for the click handler.
            TheResult.RowLoad(CallResultRow)


            Dim Good_Result As New MetroTileItem

            With Good_Result
                .Text = TheResult.NameOfResult
                .Tooltip = TheResult.Summary
                .TileSize = New Size(35, 50)

                .Tag = TheResult
                .Image = My.Resources.symbol_result_24

                ' Every result tile shares the ApplyResults handler; the tile's Tag holds the
                ' result it stands for.
                AddHandler .Click, AddressOf ApplyResults

            End With

            ItemPanelResults.Items.Add(Good_Result)


        Next
        End If

        ' The wizard tile is always added last, with or without a campaign, so results can still
        ' be created.
        item = New MetroTileItem
        With item
            .Text = "Results Wizard"
            .Tooltip = "Add, delete, or modify results"
            .TileSize = New Size(35, 50)

            AddHandler .Click, AddressOf EditResults
            .TileColor = eMetroTileColor.Orange
            .Image = My.Resources.symbol_result_edit_24
        End With

        ItemPanelResults.Items.Add(item)

        ItemPanelResults.Refresh()

    End Sub
#End Region

#Region "tree_DropEmail_Click"
    ''' <summary>
    ''' Copies the clicked address into the email box, when a node is selected, and closes the
    ''' dropdown either way.
    ''' </summary>
    Private Sub tree_DropEmail_Click(ByVal sender As Object, ByVal e As EventArgs)

        If Not IsNothing(tree_EmailDropdown.SelectedNode) Then
            TextBox_DropEmail.Text = tree_EmailDropdown.SelectedNode.Text
        End If

        TextBox_DropEmail.CloseDropDown()

    End Sub
#End Region

#Region "Control_Calling_Load"
    ''' <summary>
    ''' Shows the current campaign's result tiles, script titles and colours.
    ''' </summary>
    Public Sub Display_Campaign()
        ' Tiles are rebuilt before the titles and colours are set.
        _displayResults()

        Try

            ' Defaults are set first. If Current_Campaign is Nothing, the next lines throw, the
            ' Catch swallows it, and these defaults stay.
            Control_Script_Panel4.TitleText = "Contact"
            Control_Script_Panel5.TitleText = "Voice mail"
            Control_Script_Panel6.TitleText = "Executive assistant"

            Control_Script_Panel4.TitleText = Current_Campaign.Script1Name
            Control_Script_Panel5.TitleText = Current_Campaign.Script2Name
            Control_Script_Panel6.TitleText = Current_Campaign.Script3Name

        Catch

        End Try

        ' Colours are applied only with a campaign, since they all come from it.
        If Current_Campaign IsNot Nothing Then
            ScriptColor(1, Current_Campaign.Script1TextColor, Current_Campaign.Script1Backcolor)
            ScriptColor(2, Current_Campaign.Script2TextColor, Current_Campaign.Script2Backcolor)
            ScriptColor(3, Current_Campaign.Script3TextColor, Current_Campaign.Script3Backcolor)
        End If
    End Sub

    ''' <summary>
    ''' Sets up the control in order: field labels, an empty Local_Contact for later ID comparisons,
    ''' campaign tiles and scripts, colours, the browser home page, and panel sizes. Finally it
    ''' builds the email dropdown tree.
    ''' </summary>
    Private Sub control_Calling_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SetFieldLabels()

        Local_Contact = New cls_Contact

        Display_Campaign()

        SetColors()

        Try
            ' A failure to load the browser's home page is ignored so loading continues.
            WebBrowser_Search.GoHome()
        Catch ex As Exception

        End Try

        ExpandablePanelCallTimeResults.Expanded = False

        ' Both flags start false so the fresh, empty form is not treated as edited.
        ByPass = False
        Dirty = False


        ' Each group panel is sized to fit its child controls before first display.
        _setPanelHeight(GroupPanel_Contact)
        _setPanelHeight(GroupPanel_EmailPhones)
        _setPanelHeight(GroupPanel_Location)
        _setPanelHeight(GroupPanel_Status)


        ' One black-background style serves both as the tree's node style and as an entry in its
        ' style list.
        Dim black_back As New ElementStyle(Color.Black)

        ' tree_EmailDropdown
        tree_EmailDropdown = New DevComponents.AdvTree.AdvTree
        tree_EmailDropdown.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        tree_EmailDropdown.AllowDrop = True
        tree_EmailDropdown.BackColor = System.Drawing.SystemColors.Window
        tree_EmailDropdown.BackgroundStyle.Class = "TreeBorderKey"
        tree_EmailDropdown.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square

        tree_EmailDropdown.ExpandWidth = 0
        tree_EmailDropdown.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        tree_EmailDropdown.Location = New System.Drawing.Point(39, 120)
        tree_EmailDropdown.Name = "tree_EmailDropdown"
        tree_EmailDropdown.NodeSpacing = 1
        tree_EmailDropdown.NodeStyle = black_back
        ' ";" separates node names when a node path is built.
        tree_EmailDropdown.PathSeparator = ";"
        tree_EmailDropdown.Size = New System.Drawing.Size(300, 200)
        tree_EmailDropdown.Styles.Add(black_back)
        tree_EmailDropdown.TabIndex = 1
        tree_EmailDropdown.Text = "Email Addresses"
        AddHandler tree_EmailDropdown.Click, AddressOf Me.tree_DropEmail_Click

        'Link the dropdowncontrol
        TextBox_DropEmail.DropDownControl = tree_EmailDropdown

    End Sub
#End Region

#Region "_setPanelHeight"
    ''' <summary>
    ''' Sets a group panel's height to the sum of its children's heights plus 30. For example,
    ''' children of 20, 25 and 30 give 105. A panel with no children, or children summing to 0,
    ''' keeps its height.
    ''' </summary>
    Private Sub _setPanelHeight(ByVal TargetGroupPanel As Controls.GroupPanel)

        Dim intHeight As Integer = 0

        Try

            ' Heights are summed as if the children are stacked, without regard to their actual
            ' positions.
            For Each ctrl As Control In TargetGroupPanel.Controls

                intHeight += ctrl.Height

            Next

        Catch ex As Exception

        End Try

        ' If enumeration throws partway, the partial sum is still applied when positive.
        If intHeight > 0 Then TargetGroupPanel.Height = intHeight + 30


    End Sub
#End Region

#Region "Display_Change_Item"
    ''' <summary>
    ''' Refreshes the form through Display_Item by ID only when the changed contact is the one held
    ''' in Local_Contact, so edits to other contacts do not disturb the current display.
    ''' </summary>
    Public Sub Display_Change_Item(ByVal TheItem As cls_Contact)

        If IsNothing(TheItem) Then Exit Sub
        If IsNothing(Local_Contact) Then Exit Sub

        If TheItem.ID = Local_Contact.ID Then
            Display_Item(TheItem.ID)
        End If

    End Sub
#End Region


End Class
End Namespace
