' Holds one sales pipeline in memory: two Hashtables map string IDs to deal (cls_Opportunity) and
' contact (cls_Contact) objects, and the add, merge, cut, delete and field-change methods work on
' them and set the Dirty flag. Load reads an item list from a .pipeline file or from item-list
' text, builds the objects, then applies field records to them by IID. ToString(keys) walks the
' same objects back into an item list, and Save writes that text to Location and clears Dirty.
' Query methods return ArrayLists of IDs, chosen by date window, revenue, view state or sort key,
' and the summary and export methods take such lists as input. Several methods share the
' class-level scratch variables m_dick, myLocalOpp and m_Contact, and errors are reported through
' myError and myErrorMessage.
Imports System.IO
Imports Thought.vCards
Imports DevComponents.DotNetBar
Imports MinoNix

Namespace MinoNix
<Serializable()> Partial Public Class cls_Pipeline

    ' *********************************
    ' *** Objects related to pipeline ***
    Public DealDisplay As control_Pipeline_Display
    Public ContactDisplay As control_Contact_Display
    Public CalendarDisplay As control_Calendar
    Public TaskDisplay As control_Task_Display
    Public LogDisplay As control_Log
    ''' <summary>
    ''' Keyed by the deal's ID string, with a cls_Opportunity as each value. Update, the merges and
    ''' Load add under the object's own ID, and the query methods hand those keys out. The key must
    ''' therefore stay equal to the object's ID, or later lookups by ID miss.
    ''' </summary>
    Public Opportunities As New Hashtable
    ''' <summary>
    ''' Keyed by the contact's ID string, with a cls_Contact as each value. ContactAdd removes any
    ''' entry with the same ID before adding, so each ID appears once and the most recently added
    ''' object wins.
    ''' </summary>
    Public Contacts As New Hashtable
    ''' <summary>
    ''' Shared loop variable used by many For Each loops over both tables. After any of those loops
    ''' it still holds the last entry visited, so no method should rely on its value before starting
    ''' its own loop.
    ''' </summary>
    Dim m_dick As DictionaryEntry     ' Local dictionary object
    Public Dirty_Appointments As Boolean = False

    ''' <summary>
    ''' Each constructor sets this to a new GUID string. Merges stamp it onto incoming items as
    ''' their Pipeline_ID, and LogEntry uses it as the record's source ID.
    ''' </summary>
    Public PipelineID As String = ""
    Public PipelineCreated As Date = Now()

    ''' <summary>
    ''' Set to True by failures in Update, ContactUpdate, Delete and DeleteContact. It is cleared at
    ''' the start of ContactsChangeField, Save_AutoSave, ExportvContacts, ExportContacts, Delete and
    ''' DeleteContact, so after other calls ErrorStatus can still reflect an earlier operation.
    ''' </summary>
    Private myError As Boolean = False
    ''' <summary>
    ''' Holds text from the last failure. vCardAddContact, Load, Save and ExportContacts put
    ''' exception or reader messages here, while Update and ContactUpdate store a fixed text.
    ''' </summary>
    Private myErrorMessage As String = ""

    ''' <summary>
    ''' Written only through the Location property, so the window caption follows it.
    ''' LocationIsFile, LogEntry and Save read it.
    ''' </summary>
    Private myLocation As String ' Path to the xml file
    Private myNodeStr As String = "" ' TreeView's FullPath property to which the pipeline is attacched

    Public NodeNames As SortedList = New SortedList ' List of node names in the tree
    Public NodeKey As SortedList = New SortedList ' List of node names (using unique/hidden name) 

    ''' <summary>
    ''' Backing store for Dirty. The constructor sets it to False directly, and Load and Save clear
    ''' it through the property once their work is done.
    ''' </summary>
    Private myDirty As Boolean = False

    ''' <summary>
    ''' Summary reads User.Name.Length, so Name must not be Nothing whenever a summary or State text
    ''' is built.
    ''' </summary>
    Public User As User = New User 'Essential variable for login

    ' ***************************
    ' *** Private arguments ***
    Private myWindowName As String ' Window caption
    ''' <summary>
    ''' Scratch deal reference shared by most deal loops. Each method assigns it before use, so its
    ''' value between calls has no meaning.
    ''' </summary>
    Dim myLocalOpp As cls_Opportunity ' Opporunity object used as convenience
    ''' <summary>
    ''' Scratch contact reference shared by the contact loops in the same way as myLocalOpp.
    ''' </summary>
    Dim m_Contact As cls_Contact ' Contact object

    ''' <summary>
    ''' Reset to 0 at the start of each merge and then counts items replaced by a newer copy.
    ''' Calling MergeOpportunities and then MergeContacts therefore leaves only the contact figure
    ''' here, so read it between the two calls if both are needed.
    ''' </summary>
    Public MergeUpdateCount As Integer = 0
    Public Filter_Dates_String As String = "" ' this holds the text that indicates what the dates being used
    Public Filter_Text_String As String = "" ' this holds the text that indicates what was sought
    Public Filter_Status_String As String = ""
    Public Filter_Progress_String As String = ""

    ''' <summary>
    ''' Set when the user says no to the autosave prompt, after which Save_AutoSave returns at once.
    ''' Load and both constructors reset it to False, so a newly opened pipeline is asked again.
    ''' </summary>
    Public AutoSaveDelcined4ThisPipeline As Boolean = False ' Do not bother the user to save

    ''' <summary>
    ''' Reads one vCard file and maps its name parts, phones, addresses, organization, title,
    ''' e-mail, categories and notes onto a new cls_Contact, which is then added through ContactAdd.
    ''' It returns False for a blank path or when any step throws. In that case the exception text
    ''' is left in myErrorMessage and myError is not changed.
    ''' </summary>
    Public Function vCardAddContact(FilePath As String) As Boolean

        ' This function assumes that a VCard will only have ONE contact in it.
        vCardAddContact = False
        If String.IsNullOrWhiteSpace(FilePath) Then Exit Function

        Try
            ' The vCard object is built from the file here. If reading fails, the exception goes
            ' to the Catch below and no contact is added.
            Dim vc As New vCard(FilePath)
            Dim p_oContact As New cls_Contact
            With p_oContact

                .Name_Salutation = vc.NamePrefix
                .Name_First = vc.GivenName
                .Name_Middle = vc.AdditionalNames
                .Name_Surname = vc.FamilyName
                .Name_Suffix = vc.NameSuffix

                ' Each phone is sorted by type into one of four fields. A later number of the same
                ' kind overwrites an earlier one, and types not listed are ignored. For example,
                ' two Work numbers leave only the second in PhoneWork.
                If vc.Phones.Count > 0 Then
                    For Each vph As vCardPhone In vc.Phones
                        Select Case vph.PhoneType
                            Case vCardPhoneTypes.Work, vCardPhoneTypes.WorkVoice
                                .Data(cls_Contact.ContactField.PhoneWork) = vph.FullNumber
                            Case vCardPhoneTypes.Cellular, vCardPhoneTypes.CellularVoice
                                .Data(cls_Contact.ContactField.PhoneCell) = vph.FullNumber
                            Case vCardPhoneTypes.Fax, vCardPhoneTypes.WorkFax
                                .Data(cls_Contact.ContactField.PhoneWorkFax) = vph.FullNumber
                            Case vCardPhoneTypes.Home, vCardPhoneTypes.HomeVoice
                                .Data(cls_Contact.ContactField.PhoneHome) = vph.FullNumber
                        End Select
                    Next
                End If

                ' Work, home and default addresses all write the same five fields. When the card
                ' has several such addresses, the last one in the card supplies every part of the
                ' address.
                If vc.DeliveryAddresses.Count > 0 Then
                    For Each adr As vCardDeliveryAddress In vc.DeliveryAddresses
                        Select Case adr.AddressType
                            Case vCardDeliveryAddressTypes.Work, vCardDeliveryAddressTypes.Home, vCardDeliveryAddressTypes.Default
                                .Data(cls_Contact.ContactField.AddressStreet) = adr.Street
                                .Data(cls_Contact.ContactField.AddressCity) = adr.City
                                .Data(cls_Contact.ContactField.AddressState) = adr.Region
                                .Data(cls_Contact.ContactField.AddressZipCode) = adr.PostalCode
                                .Data(cls_Contact.ContactField.AddressCountry) = adr.Country
                        End Select
                    Next
                End If
                .Company = vc.Organization
                .Data(cls_Contact.ContactField.Title) = vc.Title

                ' Only Internet-type addresses are used. The first goes to Email1 and each later
                ' one overwrites Email2, so addresses a, b and c end up as Email1 = a and Email2 =
                ' c.
                If vc.EmailAddresses.Count > 0 Then
                    Dim first_one As Boolean = False
                    For Each a As vCardEmailAddress In vc.EmailAddresses
                        Select Case a.EmailType
                            Case vCardEmailAddressType.Internet
                                If Not first_one Then
                                    .Data(cls_Contact.ContactField.Email1) = a.Address
                                    first_one = True
                                Else
                                    .Data(cls_Contact.ContactField.Email2) = a.Address
                                End If
                        End Select
                    Next
                End If

                If vc.Categories.Count > 0 Then
                    Dim catWord As String
                    For Each catWord In vc.Categories
                        ' Categories are added as keywords with "^" as the separator. This is the
                        ' same "^" that the export methods turn into " & ".
                        .KeywordAdd(catWord, "^")
                    Next
                End If

                If vc.Notes.Count > 0 Then
                    For Each n As vCardNote In vc.Notes
                        ' Each note is appended after a CRLF to whatever Journal already holds, so
                        ' two notes add CRLF, note1, CRLF, note2 in that order.
                        .Journal &= vbCrLf & n.Text
                    Next
                End If

            End With

            ' ContactAdd replaces any stored contact with the same ID and marks the pipeline
            ' dirty.
            ContactAdd(p_oContact)
            vCardAddContact = True


        Catch ex As Exception
            myErrorMessage = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Add a contact to the Pipeline if it is not already in there
    ''' </summary>
    ''' <param name="TheContact"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ContactAdd(ByVal TheContact As cls_Contact) As Boolean
        ' Works as replace-or-add: an existing entry with the same ID is removed first, so
        ' Hashtable.Add never meets a duplicate key. A Nothing contact makes TheContact.ID throw,
        ' and the function then returns False without touching Dirty.
        Try

            ' Add to list
            If Contacts.ContainsKey(TheContact.ID) Then Contacts.Remove(TheContact.ID)
            Contacts.Add(TheContact.ID, TheContact)
            Dirty = True ' Flag for saving
            ContactAdd = True
        Catch ex As Exception
            ContactAdd = False
        End Try
    End Function

    ''' <summary>
    ''' Hashtable.Remove does nothing for an absent key, so this returns True and sets Dirty even
    ''' when the key was not stored. Only a Nothing key throws, which gives False.
    ''' </summary>
    Public Function ContactRemove(ByVal Key As String) As Boolean
        ' Delete an item

        Try
            ' Delete the item
            Contacts.Remove(Key)
            Dirty = True
            ContactRemove = True
        Catch ex As Exception
            ContactRemove = False
        End Try
    End Function

    ''' <summary>
    ''' Absent keys are skipped here, so the return counts only contacts that were really removed.
    ''' Before each removal the contact's "Delete Contact" log record is added to
    ''' g.Storage.LogDisplay.
    ''' </summary>
    Public Function ContactsRemove(ItemKeys As ArrayList) As Integer
        ' Delete a list of items provided; return how many were deleted

        Dim the_list As New ArrayList
        the_list = ItemKeys
        ContactsRemove = 0

        For Each key As String In ItemKeys
            If Contacts.ContainsKey(key) Then
                m_Contact = Contacts.Item(key)
                g.Storage.LogDisplay.Add(m_Contact.LogEntry("Delete Contact"), True)
                Contacts.Remove(key)
                Dirty = True
                ContactsRemove += 1

            End If
        Next


    End Function

    ''' <summary>
    ''' Takes Object so that ArrayList items can be passed in directly. Hashtable.ContainsKey
    ''' compares the key with the stored ID strings.
    ''' </summary>
    Public Function ContainsContact(ByVal Key As Object) As Boolean
        Return Contacts.ContainsKey(Key)
    End Function

    ''' <summary>
    ''' Returns Nothing for an unknown ID, so callers must test the result before use.
    ''' </summary>
    Public Function ContactFind(ByVal ID As String) As cls_Contact
        ' Return the object with the given id or nothing

        Dim oRec As cls_Contact = Nothing
        If Contacts.ContainsKey(ID) Then
            oRec = Contacts.Item(ID)
        End If
        Return oRec
    End Function

    ''' <summary>
    ''' Returns the IDs of contacts whose company, last name or first name matches, as decided by
    ''' cls_Contact.Contains. Or does not short-circuit, so all three tests run for every contact. A
    ''' blank or whitespace search string returns an empty list, not every contact.
    ''' </summary>
    Public Function ContactsByName(SearchString As String) As ArrayList
        ' parse for items with Name_Company, Name_First, or Name_Last 
        ' that contains SearchString
        ' Returning an array list

        ContactsByName = New ArrayList

        If String.IsNullOrWhiteSpace(SearchString) Then
            Exit Function
        Else

            ' *** Loop ***
            For Each m_dick In Contacts
                m_Contact = m_dick.Value

                ' *** Do the search ***
                If m_Contact.Contains(SearchString, cls_Contact.ContactField.Company) _
                    Or m_Contact.Contains(SearchString, cls_Contact.ContactField.NameLast) _
                    Or m_Contact.Contains(SearchString, cls_Contact.ContactField.NameFirst) Then
                    ContactsByName.Add(m_Contact.ID)
                End If
            Next m_dick
        End If

    End Function

    ''' <summary>
    ''' Same shape as ContactsByName, but the match is left entirely to cls_Contact.Search. A blank
    ''' search string again yields an empty list.
    ''' </summary>
    Public Function ContactsBySearch(ByVal SearchString As String) As ArrayList
        ' parse for items the item that

        ContactsBySearch = New ArrayList

        If String.IsNullOrWhiteSpace(SearchString) Then
            Exit Function
        Else

            ' *** Loop ***
            For Each m_dick In Contacts
                m_Contact = m_dick.Value

                ' *** Do the search ***
                If m_Contact.Search(SearchString) Then
                    ContactsBySearch.Add(m_Contact.ID)
                End If
            Next m_dick
        End If
    End Function

    Public Function ContactCount() As Integer
        ' Total contact entries mine and others
        Return Contacts.Count
    End Function

    Public Function DealCount() As Integer
        ' Returns the number of entries in Notebook
        Return Opportunities.Count
    End Function

    Public Function HasDeals() As Boolean
        If Opportunities.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function HasContacts() As Boolean
        If Contacts.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds multi-line text from g.Summary_Line pieces: a heading, the window name, then the deal
    ''' and contact counts under the template labels. The owner line appears only when User.Name is
    ''' non-empty, and the path only when LocationIsFile is True. IsFirstLine goes to the heading
    ''' alone; every other line passes False.
    ''' </summary>
    Public ReadOnly Property Summary(Optional IsFirstLine As Boolean = True) As String
        Get
            Summary = g.Summary_Line("Pipeline Summary", IsFirstLine) _
                        & g.Summary_Line("Name", WindowName, False) _
                        & g.Summary_Line(g.Deal_Template.LabelForDeals, Opportunities.Count.ToString, False) _
                        & g.Summary_Line(g.Contact_Template.LabelForContacts, Contacts.Count.ToString, False)

            If Me.User.Name.Length > 0 Then
                Summary &= g.Summary_Line("Owner", User.Name, False)
            End If

            If LocationIsFile Then
                Summary &= g.Summary_Line("File Location", False)
                Summary &= g.Summary_Line("Path", myLocation, False)
            End If


        End Get
    End Property

    ''' <summary>
    ''' Gathers every deal ID and passes the list to the overload below, with the default title and
    ''' IsFirstLine False.
    ''' </summary>
    Public ReadOnly Property SummaryDeals As String
        Get
            ' Returns a textual summary
            ' Create a ArrayList of those Opportunity objects reported
            Dim your_objects As New ArrayList

            ' Clean up and finish
            Dim oEntry As DictionaryEntry
            For Each oEntry In Opportunities
                myLocalOpp = oEntry.Value
                your_objects.Add(myLocalOpp.ID)
            Next oEntry

            Return SummaryDeals(your_objects, "Deal Summary", False)
        End Get
    End Property

    ''' <summary>
    ''' Builds the deal statistics text for the given IDs. It returns an empty string for a Nothing
    ''' or empty list, so an empty selection produces no heading at all.
    ''' </summary>
    Public ReadOnly Property SummaryDeals(TheList As ArrayList, Optional Title As String = "Deal Summary", Optional IsFirstLine As Boolean = False) As String
        Get
            ' Returns a textual summary
            If TheList Is Nothing Then Return ""
            If TheList.Count = 0 Then Return ""
            If Opportunities Is Nothing Then Return ""

            ' Start a sumamry
            Dim iAgeInDays As Long = 0
            Dim iClosingInAge As Long = 0
            Dim iTotalRevenue As Double = 0
            Dim NumClosed As Long = 0
            Dim iDueToday As Long = 0
            Dim iDueThisWeek As Long = 0
            Dim iDueThisMonth As Long = 0
            Dim sKey As String
            Dim iNumPastDue As Long = 0
            Dim iCategoryTotalRevenue As Double = 0

            ' Loop through your indices in the list
            For Each sKey In TheList
                ' Each key must name a deal in Opportunities because this lookup is not checked.
                ' The Hashtable gives Nothing for an absent key, and reading Revenue from Nothing
                ' then throws.
                myLocalOpp = Opportunities.Item(sKey)

                ' Update averages
                Dim money As Decimal = myLocalOpp.Revenue
                iCategoryTotalRevenue += money
                iTotalRevenue += money
                iAgeInDays += myLocalOpp.AgeInDays
                iClosingInAge += myLocalOpp.DaysUntilClosing

                ' Count numbner of past due items
                If myLocalOpp.IsPastDue = True Then iNumPastDue += 1

                ' Count number due today
                If myLocalOpp.IsDueToday Then iDueToday += 1


                ' Count number due this week
                If myLocalOpp.IsDueThisWeek Then iDueThisWeek += 1

                ' Count number due this month
                If myLocalOpp.IsDueThisMonth Then iDueThisMonth += 1
            Next

            ' Calculate averages
            Dim NumItems As Integer = TheList.Count
            Try
                ' The / operator gives a Double, which is rounded when it is stored back in the
                ' Long. Ages 3, 4 and 6 give 13 / 3 = 4.33, stored as 4; ages 3 and 4 give 3.5,
                ' stored as 4 because halves round to the even number. NumItems cannot be 0 here,
                ' since an empty list already returned above.
                iAgeInDays = iAgeInDays / NumItems
                iClosingInAge = iClosingInAge / NumItems
            Catch
                iAgeInDays = 0
                iClosingInAge = 0
            End Try

            ' Prepare the results
            Dim Results As String
            Results = g.Summary_Line(Title, IsFirstLine)
            Results = Results & g.Summary_Line(g.Deal_Template.LabelForDeals, TheList.Count.ToString, False)

            ' Revenue lines are added only when the total is positive. Deals of 100 and 250 give
            ' Revenue 350 and Average revenue 175, each formatted as currency with no decimals.
            If iTotalRevenue > 0 Then
                Try
                    Results = Results & g.Summary_Line("Revenue", FormatCurrency(iCategoryTotalRevenue, 0), False)
                    Dim average As Double = iTotalRevenue / NumItems
                    Results = Results & g.Summary_Line("Average revenue", FormatCurrency(average, 0), False)
                Catch
                End Try
            End If

            Try
                ' Lines whose value is zero are left out entirely. A zero average age, for
                ' example, prints nothing rather than "0 days.".
                If iAgeInDays > 0 Then Results = Results & g.Summary_Line("Average age", iAgeInDays.ToString & " days.", False)
                If iClosingInAge > 0 Then Results = Results & g.Summary_Line("Average days until due", iClosingInAge.ToString & " days.", False)
                If iDueToday > 0 Then Results = Results & g.Summary_Line("Due today", iDueToday.ToString, False)
                If iDueThisWeek > 0 Then Results = Results & g.Summary_Line("Due this week", iDueThisWeek.ToString, False)
                If iDueThisMonth > 0 Then Results = Results & g.Summary_Line("Due this month", iDueThisMonth.ToString, False)

                If NumClosed > 0 Then Results = Results & g.Summary_Line("Closed", NumClosed.ToString, False)
            Catch
            End Try

            Return Results
        End Get
    End Property

    ''' <summary>
    ''' Passes every contact key to the overload below, so filtered contacts are included in the
    ''' list it receives.
    ''' </summary>
    Public ReadOnly Property SummaryContacts(Optional IsFirstLine As Boolean = False) As String
        Get
            If Contacts Is Nothing Then Return ""

            ' Start a sumamry
            Dim your_objects As New ArrayList

            ' Clean up and finish
            Dim oEntry As DictionaryEntry
            For Each oEntry In Contacts
                your_objects.Add(oEntry.Key)
            Next oEntry

            Return SummaryContacts(your_objects, IsFirstLine)
        End Get
    End Property

    ''' <summary>
    ''' Builds the contact statistics text for the given IDs. IDs not in Contacts are skipped.
    ''' Contacts whose IsNotFiltered is False are counted separately and kept out of the averages.
    ''' </summary>
    Public ReadOnly Property SummaryContacts(IDList2Show As ArrayList, Optional IsFirstLine As Boolean = False) As String
        Get
            ' Returns a textual summary
            If Contacts Is Nothing Then Return ""
            If IDList2Show Is Nothing Then Return ""
            If IDList2Show.Count = 0 Then Return ""

            ' Start a sumamry
            Dim iAgeInDays As Integer = 0
            Dim iNumFiltered As Integer = 0
            Dim NumNotFiltered As Integer = 0
            Dim iRating As Integer = 0
            Dim sProgress As Double = 0
            Dim Results As String
            Dim sKey As String

            ' Loop through your indices in the list
            For Each sKey In IDList2Show
                If ContainsContact(sKey) = False Then Continue For
                m_Contact = Contacts.Item(sKey)

                ' Only contacts that pass the filter feed the averages. With 10 IDs of which 4 are
                ' filtered out, the Items line still reads 10, while age and progress are averaged
                ' over the remaining 6.
                If m_Contact.IsNotFiltered Then

                    ' Update averages
                    iAgeInDays += m_Contact.AgeInDays

                    iRating += m_Contact.Rating
                    sProgress += m_Contact.Progress

                    ' Add members to be reported
                    NumNotFiltered += 1
                Else
                    iNumFiltered += 1 ' accumulate the number filtered out ...
                End If
            Next
            ' Calculate averages
            Dim NumItems As Integer = IDList2Show.Count
            ' When no contact passed the filter, 0 / 0 gives NaN. Converting NaN to Integer
            ' throws, so the Catch sets 0. sProgress is a Double and is guarded by an explicit
            ' test instead.
            Try : iAgeInDays = iAgeInDays / NumNotFiltered : Catch : iAgeInDays = 0 : End Try
            Try : iRating = iRating / NumNotFiltered : Catch : iRating = 0 : End Try
            If NumNotFiltered > 0 Then sProgress /= NumNotFiltered



            ' Prepare the results
            Results = g.Summary_Line("Contact Summary", IsFirstLine)
            Results = Results & g.Summary_Line("Items", IDList2Show.Count.ToString, True)
            Try : Results = Results & g.Summary_Line("Average age", iAgeInDays.ToString & " days.", False) : Catch : End Try

            ' The "#0" format rounds to a whole number, so progress values of 50, 75 and 75
            ' average 66.67 and print as "67%".
            Results = Results & g.Summary_Line("Avg. Progress", sProgress.ToString("#0") & "%", False)

            Return Results
        End Get
    End Property

    ''' <summary>
    ''' Adds AgeInDays over all deals, divides by the deal count and rounds to Integer. With no
    ''' deals, 0 / 0 is NaN, the Integer conversion throws, and the Catch returns 0.
    ''' </summary>
    Public ReadOnly Property Average_Age() As Integer
        Get
            ' Average the age of list
            Average_Age = 0
            Dim sKey As DictionaryEntry
            For Each sKey In Opportunities

                ' Get object
                myLocalOpp = sKey.Value
                Average_Age += myLocalOpp.AgeInDays
            Next
            Try : Average_Age = Average_Age / Opportunities.Count : Catch : Average_Age = 0 : End Try
        End Get
    End Property

#Region "Count List of Opportunities by Category ..."

    ''' <summary>
    ''' Averages only the deals whose IsVisible_In_Category is True. Visible ages of 10 and 21 give
    ''' 15.5, which is stored as 16 under round-half-to-even. With none visible, the Catch returns
    ''' 0.
    ''' </summary>
    Public ReadOnly Property Category_Average_Age() As Integer
        Get
            ' Average the age of list
            Category_Average_Age = 0
            Dim iIncInAverage As Integer = 0
            Dim sKey As DictionaryEntry
            For Each sKey In Opportunities

                ' Get object
                myLocalOpp = sKey.Value
                If myLocalOpp.IsVisible_In_Category Then
                    Category_Average_Age += myLocalOpp.AgeInDays
                    iIncInAverage += 1
                End If
            Next
            Try : Category_Average_Age = Category_Average_Age / iIncInAverage : Catch : Category_Average_Age = 0 : End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts deals with IsVisible_In_Category set, using the same test as the other category
    ''' properties so their figures agree.
    ''' </summary>
    Public ReadOnly Property Category_Count() As Integer
        Get
            Category_Count = 0
            Dim sKey As DictionaryEntry
            For Each sKey In Opportunities

                ' Get object
                myLocalOpp = sKey.Value
                If myLocalOpp.IsVisible_In_Category Then Category_Count += 1
            Next
        End Get
    End Property

    ''' <summary>
    ''' Sums Revenue over the visible deals only.
    ''' </summary>
    Public ReadOnly Property Category_Revenue(AmountIndex As Integer, QuantityIndex As Integer, DiscountIndex As Integer) As Decimal
        Get
            Category_Revenue = 0
            Dim sKey As DictionaryEntry
            For Each sKey In Opportunities

                ' Get object
                myLocalOpp = sKey.Value
                If myLocalOpp.IsVisible_In_Category Then
                    Category_Revenue += myLocalOpp.Revenue
                End If
            Next
        End Get
    End Property

    Public ReadOnly Property Category_RevenueAverage(AmountIndex As Integer, QuantityIndex As Integer, DiscountIndex As Integer) As Decimal
        Get
            Category_RevenueAverage = 0
            ' This is a Decimal division by Category_Count, so with no visible deals it throws
            ' DivideByZeroException and the Catch gives 0. Visible revenues of 400 and 500 give
            ' 900 / 2 = 450. The two properties each walk the whole table, so the average takes
            ' two passes.
            Try : Category_RevenueAverage = Category_Revenue(AmountIndex, QuantityIndex, DiscountIndex) / Category_Count : Catch : Category_RevenueAverage = 0 : End Try
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Counts deals whose IsPastDue is True. DealsOverdue and the Past view state use the same
    ''' test, so their list lengths equal this count.
    ''' </summary>
    Public ReadOnly Property OverDueCount() As Integer
        Get
            ' Count the overdue items
            OverDueCount = 0
            Dim sKey As DictionaryEntry
            For Each sKey In Opportunities

                ' Get object
                myLocalOpp = sKey.Value
                If myLocalOpp.IsPastDue Then OverDueCount += 1
            Next
        End Get
    End Property

    ''' <summary>
    ''' Both constructors call this. Calling it again later gives the pipeline a new ID, while items
    ''' merged earlier keep the Pipeline_ID they were stamped with.
    ''' </summary>
    Public Sub NewPipelineID()
        ' Purpose: Create/Update a unique identifier for the pipeline

        ' Generate a pipeline especially designed ID
        PipelineID = Guid.NewGuid.ToString
    End Sub

    Public ReadOnly Property ErrorStatus() As Boolean
        ' Returns status of operations on the pipeline

        ' *** Return ***
        Get
            Return myError
        End Get
    End Property

    Public ReadOnly Property ErrorMessage() As String
        Get
            ' *** Return ***
            Return myErrorMessage
        End Get
    End Property

    ''' <summary>
    ''' Setting Location also resets the window caption to the file name without folder or
    ''' extension, so "C:\Data\Q3.pipeline" gives "Q3". The parameterless constructor assigns ""
    ''' here and then writes its own caption, because this setter would otherwise leave the caption
    ''' empty.
    ''' </summary>
    Public Property Location() As String
        ' Returns a pipeline's storage path

        ' *** Return ***
        Get
            Return myLocation
        End Get

        ' ********************
        ' *** Set location ***
        Set(ByVal Value As String)
            myLocation = Value

            ' *** Update windows name ***
            myWindowName = Path.GetFileNameWithoutExtension(Value)
        End Set
    End Property

    ''' <summary>
    ''' True when ".pipeline" appears anywhere in the path, not only at its end, so "x.pipeline.bak"
    ''' also counts. InStr returns 0 for Nothing, so an unset location gives False.
    ''' </summary>
    Public ReadOnly Property LocationIsFile() As Boolean
        Get
            If InStr(myLocation, ".pipeline") > 0 Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the caption set by the Location setter or by the parameterless constructor.
    ''' </summary>
    Public ReadOnly Property WindowName() As String
        Get
            ' Purpose: Pipelines internal window name (used mainly when Pipeline.vb is called from the Notebook directly

            ' *** Local variables ***
            Dim s_Changes As String = ""

            ' *** Return ***
            Return myWindowName & s_Changes
        End Get
    End Property

    ''' <summary>
    ''' Turns a Nothing node path into "" so callers can use string members on the result.
    ''' </summary>
    Public ReadOnly Property NodeLabel() As String
        Get
            ' Purpose: Return a calling node's full path
            If IsNothing(myNodeStr) Then myNodeStr = ""
            Return myNodeStr
        End Get
    End Property

    ''' <summary>
    ''' Plain Decimal sum of every deal's Revenue. Nothing is filtered, unlike Category_Revenue.
    ''' </summary>
    Public ReadOnly Property Revenue() As Decimal
        Get
            ' Purpose: Caluculate total Revenue
            Dim iRevenue As Decimal = 0
            Dim iKey As DictionaryEntry
            For Each iKey In Opportunities
                ' get object
                myLocalOpp = iKey.Value
                iRevenue += myLocalOpp.Revenue
            Next
            Return iRevenue
        End Get
    End Property

    Public ReadOnly Property RevenueAverage() As Decimal
        Get
            ' Purpose: Find average revenue
            ' Accumulate list for averaging
            Dim iRevenue As Decimal = 0
            ' This Decimal division throws when there are no deals, and the Catch then returns 0.
            ' Revenues of 100, 200 and 600 give 300.
            Try : iRevenue = Revenue / Opportunities.Count : Catch : iRevenue = 0 : End Try
            Return iRevenue
        End Get
    End Property

#Region "~~~~~ ..."

    ''' <summary>
    ''' Returns deal IDs with the most recently modified first. A Limit of 0 or less returns them
    ''' all.
    ''' </summary>
    Public Function DealsRecentlyModified(Optional Limit As Integer = 0) As ArrayList
        Dim mylist As New ArrayList
        If Opportunities.Count > 0 Then
            ' Create a sorted list based on the kay, assemble the Date + ID
            Dim the_list As New SortedList
            For Each m_dick In Opportunities
                myLocalOpp = m_dick.Value
                ' The "u" format (yyyy-MM-dd HH:mm:ssZ) sorts as text in time order. The ID suffix
                ' keeps keys unique when two deals share the same second, since SortedList.Add
                ' throws on an equal key.
                the_list.Add(myLocalOpp.LastModified.ToString("u") & myLocalOpp.ID, myLocalOpp.ID)
            Next

            ' reverse sort, reclaiming the ids
            Dim vals As System.Collections.ICollection = the_list.Values
            ' Walking the ascending values backwards gives the newest first. With Limit 3 and ten
            ' deals, the three latest IDs are returned.
            For i As Integer = vals.Count - 1 To 0 Step -1
                mylist.Add(vals(i))
                If Limit > 0 Then
                    If mylist.Count >= Limit Then Exit For
                End If
            Next

        End If
        Return mylist
    End Function

    ''' <summary>
    ''' Uses &gt;= against the mean, so deals of 100, 200 and 300 (mean 200) return the 200 and 300
    ''' deals. When all revenues are equal, every deal is returned.
    ''' </summary>
    Public Function DealsAboveAverageRevenue() As ArrayList
        DealsAboveAverageRevenue = New ArrayList
        If Opportunities.Count > 0 Then

            ' Get current avate age
            Dim Average_Revenue As Decimal = Me.RevenueAverage

            ' *** Loop ***
            For Each m_dick In Opportunities
                myLocalOpp = m_dick.Value
                If myLocalOpp.Revenue >= Average_Revenue Then DealsAboveAverageRevenue.Add(myLocalOpp.ID)
            Next
        End If
    End Function

    Public Function DealsBetweenExpectedDates(StartDate As Date, EndDate As Date) As ArrayList

        ' *** Return ***
        DealsBetweenExpectedDates = New ArrayList
        ' Both bounds are widened to whole days, so the range is inclusive. A StartDate of 3 March
        ' 14:00 becomes 3 March 00:00, and an EndDate of 5 March becomes 5 March 23:59:59.
        StartDate = New Date(StartDate.Year, StartDate.Month, StartDate.Day, 0, 0, 0)
        EndDate = New Date(EndDate.Year, EndDate.Month, EndDate.Day, 23, 59, 59)
        If Opportunities.Count > 0 Then

            ' *** Loop ***
            For Each m_dick In Opportunities

                ' *** Get object ***
                myLocalOpp = m_dick.Value

                ' *** Is it between? ***
                If myLocalOpp.ExpectedDate >= StartDate Then
                    If myLocalOpp.ExpectedDate <= EndDate Then
                        DealsBetweenExpectedDates.Add(myLocalOpp.ID)
                    End If
                End If
            Next
        End If
    End Function
#End Region

    ''' <summary>
    ''' Selects deals by their own IsPastDue test. The end-of-day value built below is not used in
    ''' that test.
    ''' </summary>
    Public Function DealsOverdue() As ArrayList
        DealsOverdue = New ArrayList
        If Opportunities.Count > 0 Then
            ' Get current avate age
            Dim ed As Date = New Date(Now().Year, Now().Month, Now().Day, 23, 59, 59)

            ' *** Loop ***
            For Each m_dick In Opportunities
                myLocalOpp = m_dick.Value
                If myLocalOpp.IsPastDue Then DealsOverdue.Add(myLocalOpp.ID)
            Next
        End If
    End Function

    ''' <summary>
    ''' Ordered by DateModified, latest first, using the same timestamp-plus-ID key as
    ''' DealsRecentlyModified.
    ''' </summary>
    Public Function ContactsRecentlyModified(Optional Limit As Integer = 0) As ArrayList
        ContactsRecentlyModified = New ArrayList
        If Contacts.Count > 0 Then
            ' Create a sorted list based on the kay, assemble the Date + ID
            Dim the_list As New SortedList
            For Each m_dick In Contacts
                m_Contact = m_dick.Value
                the_list.Add(m_Contact.DateModified.ToString("u") & m_Contact.ID, m_Contact.ID)
            Next

            ' reverse sort, reclaiming the ids
            Dim vals As System.Collections.ICollection = the_list.Values
            For i As Integer = vals.Count - 1 To 0 Step -1
                ContactsRecentlyModified.Add(vals(i))
                If Limit > 0 Then
                    If ContactsRecentlyModified.Count >= Limit Then Exit For
                End If
            Next

        End If
    End Function

    ''' <summary>
    ''' A contact is listed once it has a next date on or before 23:59:59 today, so a step due later
    ''' today already counts. ContactsStepIsOverdue applies exactly the same test. Contacts without
    ''' a next date are skipped.
    ''' </summary>
    Public Function ContactsOverdue() As ArrayList
        ContactsOverdue = New ArrayList
        If Contacts.Count > 0 Then
            ' Get current avate age
            Dim ed As Date = New Date(Now().Year, Now().Month, Now().Day, 23, 59, 59)

            ' *** Loop ***
            For Each m_dick In Contacts
                m_Contact = m_dick.Value
                If m_Contact.HasNextDate = True Then
                    If m_Contact.NextDate <= ed Then ContactsOverdue.Add(m_Contact.ID)
                End If
            Next
        End If
    End Function

    Public Function ContactsBetweenNextStepDates(StartDate As Date, EndDate As Date) As ArrayList

        ' *** Return ***
        ContactsBetweenNextStepDates = New ArrayList
        ' Same whole-day widening as DealsBetweenExpectedDates, applied to NextDate. Contacts
        ' without a next date never match.
        StartDate = New Date(StartDate.Year, StartDate.Month, StartDate.Day, 0, 0, 0)
        EndDate = New Date(EndDate.Year, EndDate.Month, EndDate.Day, 23, 59, 59)
        If Contacts.Count > 0 Then

            ' *** Loop ***
            For Each m_dick In Contacts

                ' *** Get object ***
                m_Contact = m_dick.Value

                ' *** Is it between? ***
                If m_Contact.HasNextDate = True Then
                    If m_Contact.NextDate >= StartDate Then
                        If m_Contact.NextDate <= EndDate Then
                            ContactsBetweenNextStepDates.Add(m_Contact.ID)
                        End If
                    End If
                End If
            Next
        End If
    End Function

    Public Function ContactsStepIsOverdue() As ArrayList
        ContactsStepIsOverdue = New ArrayList
        If Contacts.Count > 0 Then
            ' Get current avate age
            Dim ed As Date = New Date(Now().Year, Now().Month, Now().Day, 23, 59, 59)

            ' *** Loop ***
            For Each m_dick In Contacts
                m_Contact = m_dick.Value
                If m_Contact.HasNextDate = True Then
                    If m_Contact.NextDate <= ed Then ContactsStepIsOverdue.Add(m_Contact.ID)
                End If
            Next
        End If
    End Function

#Region "Logging functions ..."

    ''' <summary>
    ''' Builds a log record for this pipeline, stamped with the current time. The comment holds the
    ''' contact and deal counts under the template labels, followed by the path and the file size
    ''' when the file exists.
    ''' </summary>
    Public Function LogEntry(TheActivity As String) As cls_LogRecord
        ' This is the pipeline log record

        ' *** Local variables ***
        LogEntry = New cls_LogRecord

        ' *** Put in function expected return values ***
        With LogEntry
            .Activity = TheActivity ' Location of output

            .SourceID = PipelineID
            .EntryName = WindowName
            .EntryDate = Now()

            .EntryComment = g.Contact_Template.LabelForContacts & ": " & FormatNumber(Contacts.Count, 0)
            .EntryComment &= "/ " & g.Deal_Template.LabelForDeals & ": " & FormatNumber(Opportunities.Count, 0)

            ' Location must not be Nothing here. Both constructors make it "" or a loaded path,
            ' and Load only ever assigns a path.
            If Location.Length > 0 Then
                .EntryComment &= " " & Location
                If File.Exists(Location) Then
                    Dim s_Comment As String = ""
                    Dim lineKB As Long = 0
                    Dim finfo As New FileInfo(Location)
                    ' The byte count divided by 1024 is rounded into the Long. 1536 bytes give 1.5
                    ' and show as 2KB, while 2560 bytes give 2.5 and also show as 2KB, because
                    ' halves round to even. A file under 512 bytes shows 0KB.
                    If finfo.Length > 0 Then lineKB = finfo.Length / 1024
                    .EntryComment &= " - " & FormatNumber(lineKB, 0) & "KB"
                End If
            End If
        End With
    End Function
#End Region

    Public Function DealListOfWon() As ArrayList
        DealListOfWon = New ArrayList
        If Opportunities.Count > 0 Then

            ' *** Loop ***
            For Each m_dick In Opportunities
                myLocalOpp = m_dick.Value
                ' IDs of deals whose Won flag is set, in Hashtable order, which is not sorted.
                If myLocalOpp.Won Then DealListOfWon.Add(myLocalOpp.ID)
            Next
        End If
    End Function

    Public Function DealListOfLost() As ArrayList
        DealListOfLost = New ArrayList
        If Opportunities.Count > 0 Then

            ' *** Loop ***
            For Each m_dick In Opportunities
                myLocalOpp = m_dick.Value
                If myLocalOpp.Lost Then DealListOfLost.Add(myLocalOpp.ID)
            Next
        End If
    End Function

    ''' <summary>
    ''' Sorts every contact by the field at Index.
    ''' </summary>
    Public Function SortedContactList(ByVal Index As Integer) As ArrayList
        Return SortedContactList(Index, KeyList(False, True))
    End Function

    ''' <summary>
    ''' Returns the IDs from List ordered by each contact's DataKey(Index). Both arrays are sized to
    ''' List, so an empty List gives an empty result.
    ''' </summary>
    Public Function SortedContactList(ByVal Index As Integer, List As ArrayList) As ArrayList
        If Contacts.Count = 0 Then Return New ArrayList

        ' Sort by dataname
        Dim ID(List.Count - 1) As String
        Dim IntIndex(List.Count - 1) As String
        Dim TheID As String
        Dim i As Integer = 0

        For Each TheID In List
            ' IDs that are not contacts get the key "0" and a blank ID, so they still take part in
            ' the sort. They are then dropped when the result is built.
            If Contacts.Contains(TheID) Then
                m_Contact = Contacts.Item(TheID)
                IntIndex(i) = m_Contact.DataKey(Index)
                ID(i) = m_Contact.ID
            Else
                IntIndex(i) = "0"
                ID(i) = ""
            End If
            i += 1
        Next

        ' Array.Sort reorders ID alongside the string keys. Because the keys compare as text, "10"
        ' sorts before "9" unless DataKey returns values of equal width.
        Array.Sort(IntIndex, ID)

        ' Deliver final results
        Dim aList As New ArrayList
        For i = 0 To ID.Length - 1
            If ID(i).Length > 0 Then aList.Add(ID(i))
        Next
        Return aList
    End Function

    Public Function SortedDealList(ByVal Index As Integer) As ArrayList
        Return SortedDealList(Index, KeyList(True, False))
    End Function

    ''' <summary>
    ''' Same parallel-array sort as SortedContactList, using the deal's DataKey(Index).
    ''' </summary>
    Public Function SortedDealList(ByVal Index As Integer, List As ArrayList) As ArrayList
        If Opportunities.Count = 0 Then Return New ArrayList

        ' Sort by dataname
        Dim ID(List.Count - 1) As String
        Dim IntIndex(List.Count - 1) As String
        Dim TheID As String
        Dim i As Integer = 0

        For Each TheID In List
            If Opportunities.ContainsKey(TheID) Then
                myLocalOpp = Opportunities.Item(TheID)
                IntIndex(i) = myLocalOpp.DataKey(Index)
                ID(i) = myLocalOpp.ID
            Else
                IntIndex(i) = "0"
                ID(i) = ""
            End If
            i += 1
        Next

        Array.Sort(IntIndex, ID)

        ' Deliver final results
        Dim aList As New ArrayList
        For i = 0 To ID.Length - 1
            If ID(i).Length > 0 Then aList.Add(ID(i))
        Next
        Return aList
    End Function

    ''' <summary>
    ''' Counts how many of the given keys are deals and/or contacts whose Owner field equals the
    ''' current user name from settings. It returns 0 for a Nothing or empty list and when no user
    ''' name is set.
    ''' </summary>
    Public Function HowManyDoIOwn(KeyList As ArrayList, CountDeals As Boolean, CountContacts As Boolean) As Integer
        ' Purpose: How many of the Pipeline Items does <uWorkName> own
        If IsNothing(KeyList) Then Return 0
        If KeyList.Count = 0 Then Return 0
        Dim w_Name As String = g.Settings.UserInfo.Name
        If w_Name.Length = 0 Then Return 0

        ' *** Local Variables ***
        Dim uCount As Integer = 0
        Dim Index As String

        ' *** For Opportunities ***
        If CountDeals And Opportunities.Count > 0 Then
            For Each Index In KeyList
                If Opportunities.Contains(Index) Then
                    myLocalOpp = Opportunities.Item(Index)

                    ' *** is current Opportunity owned by <uWorkName>? ***
                    If myLocalOpp.myFields(cls_ItemList.cls_Field.Properties_Deal.Owner) = w_Name Then uCount += 1
                End If
            Next Index
        End If

        '*** For Contacts ***
        If CountContacts And Contacts.Count > 0 Then
            For Each Index In KeyList
                If Contacts.Contains(Index) Then
                    m_Contact = Contacts.Item(Index)

                    ' *** is current Contact owned by <uWorkName>? ***
                    If m_Contact.myFields(cls_ItemList.cls_Field.Properties_Contact.Owner) = w_Name Then uCount += 1
                End If
            Next Index
        End If

        ' *** Return ***
        Return uCount
    End Function

    ''' <summary>
    ''' The parameter named Contacts hides the field of that name, which is why the contact loop
    ''' below goes through Me.Contacts. Deal IDs come first, then contact IDs.
    ''' </summary>
    Public Function KeyList(Deals As Boolean, Contacts As Boolean) As ArrayList
        KeyList = New ArrayList
        If Deals Then
            ' *** Loop ***
            For Each m_dick In Opportunities

                ' *** Get object ***
                myLocalOpp = m_dick.Value
                KeyList.Add(myLocalOpp.ID)
            Next
        End If
        If Contacts Then
            ' *** Loop ***
            For Each m_dick In Me.Contacts

                ' *** Get object ***
                m_Contact = m_dick.Value
                KeyList.Add(m_Contact.ID)
            Next
        End If
    End Function

    ' New approach (maybe permantent, maybe not)
    Public Function ViewState(TheViewState As interface_Item_Control.ViewState, BookingDateIndex As Integer) As ArrayList
        Dim myList As New ArrayList
        If Me.Opportunities Is Nothing Then Return myList
        If Me.Opportunities.Count = 0 Then Return myList
        ' Past maps to the overdue list, and any view state not listed falls back to all deals
        ' sorted by name. Nothing is returned for contacts. An empty Opportunities table already
        ' returned an empty list above.
        Select Case TheViewState
            Case interface_Item_Control.ViewState.Newest
                myList = _ViewState_Newest()
            Case interface_Item_Control.ViewState.Today
                myList = _ViewState_Today(BookingDateIndex)
            Case interface_Item_Control.ViewState.ThisWeek
                myList = _ViewState_ThisWeek(BookingDateIndex)
            Case interface_Item_Control.ViewState.ThisMonth
                myList = _ViewState_ThisMonth(BookingDateIndex)
            Case interface_Item_Control.ViewState.MostRecent
                myList = _ViewState_MostRecent()
            Case interface_Item_Control.ViewState.Past
                myList = _ViewState_Overdue(BookingDateIndex)
            Case Else
                myList = _ViewState_All()
        End Select

        Return myList
    End Function

    ''' <summary>
    ''' Selects deals by the deal's own IsDueToday test. The week and month helpers follow the same
    ''' pattern with their own tests.
    ''' </summary>
    Private Function _ViewState_Today(BookingDateIndex As Object) As ArrayList
        Dim myList As New ArrayList
        Dim oEntry As DictionaryEntry
        For Each oEntry In Me.Opportunities
            myLocalOpp = oEntry.Value
            If myLocalOpp.IsDueToday Then myList.Add(myLocalOpp.ID)
        Next
        Return myList
    End Function

    Private Function _ViewState_Overdue(BookingDateIndex As Object) As ArrayList
        Dim myList As New ArrayList
        Dim oEntry As DictionaryEntry
        For Each oEntry In Me.Opportunities
            myLocalOpp = oEntry.Value
            If myLocalOpp.IsPastDue Then myList.Add(myLocalOpp.ID)
        Next
        Return myList
    End Function

    Private Function _ViewState_ThisWeek(BookingDateIndex As Object) As ArrayList
        Dim myList As New ArrayList
        Dim oEntry As DictionaryEntry
        For Each oEntry In Me.Opportunities
            myLocalOpp = oEntry.Value
            If myLocalOpp.IsDueThisWeek Then myList.Add(myLocalOpp.ID)
        Next
        Return myList
    End Function

    Private Function _ViewState_ThisMonth(BookingDateIndex As Object) As ArrayList
        Dim myList As New ArrayList
        Dim oEntry As DictionaryEntry
        For Each oEntry In Me.Opportunities
            myLocalOpp = oEntry.Value
            If myLocalOpp.IsDueThisMonth Then myList.Add(myLocalOpp.ID)
        Next
        Return myList
    End Function

    ''' <summary>
    ''' Sorts every deal ID by its Name, compared as text.
    ''' </summary>
    Private Function _ViewState_All() As ArrayList
        Dim ID(Me.Opportunities.Count - 1) As String
        Dim IntIndex(Me.Opportunities.Count - 1) As String

        Dim i As Integer = 0
        Dim oEntry As DictionaryEntry
        For Each oEntry In Me.Opportunities
            myLocalOpp = oEntry.Value
            ID(i) = myLocalOpp.ID
            IntIndex(i) = myLocalOpp.Name
            i += 1
        Next

        Array.Sort(IntIndex, ID)

        Dim aList As New ArrayList
        For i = 0 To Me.Opportunities.Count - 1
            aList.Add(ID(i))
        Next
        Return aList
    End Function

    ''' <summary>
    ''' Sorts by DateCreated ascending and then reads the arrays backwards, so the newest deal comes
    ''' first. Deals created on the 1st, 5th and 3rd come out in the order 5th, 3rd, 1st.
    ''' </summary>
    Private Function _ViewState_Newest() As ArrayList
        ' Purpose: Show the latest date created

        ' *** Local Variables ***
        Dim KeyList(Opportunities.Count - 1) As String
        Dim IntIndex(Opportunities.Count - 1) As Date

        ' *** Loop through database ***
        Dim iRec As Integer = 0
        Dim oEntry As DictionaryEntry
        For Each oEntry In Opportunities
            ' *** Get object ***
            myLocalOpp = oEntry.Value
            ' *** Gather next sort set ***
            KeyList(iRec) = myLocalOpp.ID
            IntIndex(iRec) = myLocalOpp.DateCreated
            ' *** Increment counter ***
            iRec += 1
        Next

        ' *** Sort the set ***
        Array.Sort(IntIndex, KeyList)

        ' *** Build return data ***
        _ViewState_Newest = New ArrayList
        For iRec = Opportunities.Count - 1 To 0 Step -1
            If KeyList(iRec).Length > 0 Then _ViewState_Newest.Add(KeyList(iRec))
        Next

    End Function

    ''' <summary>
    ''' Same backward read as _ViewState_Newest, but keyed on LastModified.
    ''' </summary>
    Private Function _ViewState_MostRecent() As ArrayList
        Dim KeyList(Opportunities.Count - 1) As String
        Dim IntIndex(Opportunities.Count - 1) As Date

        Dim iRec As Integer = 0
        Dim oEntry As DictionaryEntry
        For Each oEntry In Opportunities
            myLocalOpp = oEntry.Value
            KeyList(iRec) = myLocalOpp.ID
            IntIndex(iRec) = myLocalOpp.LastModified
            iRec += 1
        Next

        Array.Sort(IntIndex, KeyList)

        _ViewState_MostRecent = New ArrayList
        For iRec = Opportunities.Count - 1 To 0 Step -1
            If KeyList(iRec).Length > 0 Then _ViewState_MostRecent.Add(KeyList(iRec))
        Next
    End Function

    ''' <summary>
    ''' Moves the listed deals to g.Clipboard, replacing whatever the clipboard held before. A
    ''' Nothing or empty list exits with 0 and leaves the clipboard untouched.
    ''' </summary>
    Public Function CutDeals(ByVal theKeyArray As ArrayList) As Integer
        '   Return how many items were removed from the temporary record
        If theKeyArray Is Nothing Then Exit Function
        If theKeyArray.Count = 0 Then Exit Function

        ' *** Reset clipboard location ***
        g.Clipboard.Opportunities = New Hashtable

        For i As Integer = 0 To theKeyArray.Count - 1
            ' An unknown key makes the Hashtable return Nothing, and reading its ID then throws.
            ' The Catch skips that key, so only existing deals are moved.
            Try
                ' *** Update value ***
                myLocalOpp = Me.Opportunities.Item(theKeyArray.Item(i))

                ' *** Add to list ***
                g.Clipboard.Opportunities.Add(myLocalOpp.ID, myLocalOpp)

                ' *** Remove from this Pipeline ***
                Opportunities.Remove(theKeyArray.Item(i))
                Dirty = True
            Catch ex As Exception

            End Try
        Next

        ' The clipboard was emptied above, so its count equals the number of deals cut.
        Return g.Clipboard.Opportunities.Count
    End Function

    ''' <summary>
    ''' Same as CutDeals, but for contacts. Keys are checked first, and each contact is added
    ''' through the clipboard's ContactAdd.
    ''' </summary>
    Public Function CutContacts(ByVal theKeyArray As ArrayList) As Integer
        '   Return how many items were removed from the temporary record
        If theKeyArray Is Nothing Then Exit Function
        If theKeyArray.Count = 0 Then Exit Function

        ' *** Reset clipboard location ***
        g.Clipboard.Contacts = New Hashtable

        For i As Integer = 0 To theKeyArray.Count - 1

            ' *** Exists? ***
            If ContainsContact(theKeyArray.Item(i)) Then

                ' *** Update value ***
                m_Contact = Me.Contacts.Item(theKeyArray.Item(i))

                ' *** Add to list ***
                g.Clipboard.ContactAdd(m_Contact)

                ' *** Remove from this Pipeline ***
                Contacts.Remove(theKeyArray.Item(i))
                Dirty = True
            End If
        Next

        Return g.Clipboard.Contacts.Count
    End Function

    ''' <summary>
    ''' Copies the listed deals to the clipboard without removing them. Each copy is a clone with a
    ''' new ID, so pasting it back cannot collide with the original.
    ''' </summary>
    Public Function Copy(ByVal theKeyArray As ArrayList) As Integer
        '   Return how many items were copied to the temporary record
        If theKeyArray Is Nothing Then Exit Function
        If theKeyArray.Count = 0 Then Exit Function

        ' *** Reset clipboard location ***
        g.Clipboard.Opportunities = New Hashtable

        For i As Integer = 0 To theKeyArray.Count - 1
            Try
                ' *** Update value ***
                myLocalOpp = Me.Opportunities.Item(theKeyArray.Item(i))

                ' *** New ID to avoid duplications ***
                myLocalOpp = myLocalOpp.Clone
                myLocalOpp.NewID()

                ' *** Add to list ***
                g.Clipboard.Opportunities.Add(myLocalOpp.ID, myLocalOpp)
                Dirty = True
            Catch ex As Exception

            End Try
        Next

        Return g.Clipboard.Opportunities.Count
    End Function

    ''' <summary>
    ''' Contact counterpart of Copy, which also clones each contact and gives the clone a new ID.
    ''' </summary>
    Public Function CopyContacts(ByVal theKeyArray As ArrayList) As Integer
        '   Return how many items were copied to the temporary record
        If theKeyArray Is Nothing Then Exit Function
        If theKeyArray.Count = 0 Then Exit Function

        ' *** Reset clipboard location ***
        g.Clipboard.Contacts = New Hashtable

        For i As Integer = 0 To theKeyArray.Count - 1
            Try
                ' *** Update value ***
                m_Contact = Me.Contacts.Item(theKeyArray.Item(i))

                ' *** New ID to avoid duplications ***
                m_Contact = m_Contact.Clone
                m_Contact.NewID()

                ' *** Add to list ***
                g.Clipboard.ContactAdd(m_Contact)
                Dirty = True
            Catch ex As Exception

            End Try
        Next

        Return g.Clipboard.Contacts.Count
    End Function

    ''' <summary>
    ''' A plain flag with no side effects. Save_Exit, Save_AutoSave and State read it, and Save and
    ''' Load clear it.
    ''' </summary>
    Public Property Dirty() As Boolean
        ' *** Return value ***
        Get
            Return myDirty
        End Get
        Set(ByVal Value As Boolean)
            myDirty = Value
        End Set
    End Property

    ''' <summary>
    ''' Adds the other pipeline's deals to this one and returns how many were added. Each incoming
    ''' deal is stamped with this PipelineID. Unless keepSalesOwner is True, its SalesOwner is set
    ''' to the current user name.
    ''' </summary>
    Public Function MergeOpportunities(ByVal thePipeline As cls_Pipeline, ByVal addDuplicates As Boolean, ByVal keepSalesOwner As Boolean) As Integer
        ' Purpose: Merge a given Notebook into <uPipeline>

        ' *** Local variables ***
        Dim uCount As Integer = 0
        Me.MergeUpdateCount = 0
        For Each m_dick In thePipeline.Opportunities
            myLocalOpp = m_dick.Value ' Get next Notebook entry

            ' Adjustments for local pipeline
            If keepSalesOwner = False Then myLocalOpp.SalesOwner = g.Settings.UserInfo.Name
            myLocalOpp.Pipeline_ID = PipelineID ' Assign to this pipeline

            Dim uID As String = myLocalOpp.ID ' unique Notebook entry's ID or TaskID
            Dim uOld As cls_Opportunity = New cls_Opportunity

            ' On an ID collision, addDuplicates gives the incoming deal a new ID and adds it.
            ' Otherwise the incoming deal replaces the stored one only when its LastModified is
            ' later, and equal times keep the stored deal.
            If Opportunities.ContainsKey(uID) = True Then
                If addDuplicates Then
                    myLocalOpp.NewID() ' in case of collision
                    Opportunities.Add(myLocalOpp.ID, myLocalOpp)
                    uCount += 1 ' accumulate
                Else
                    ' *** compare dates of orginal and copy ***
                    uOld = Opportunities.Item(uID)
                    Dim tOld As Date = uOld.LastModified
                    Dim tNew As Date = myLocalOpp.LastModified
                    If tNew > tOld Then
                        Opportunities.Remove(uID)
                        Opportunities.Add(uID, myLocalOpp)
                        Dirty = True
                        ' *** log records ***
                        Me.MergeUpdateCount += 1
                    End If
                End If
            Else
                ' *** Deal is not neccissarily here ***
                Opportunities.Add(uID, myLocalOpp) ' Add record after updates
                uCount += 1 ' accumulate count on successful migration
            End If
        Next

        ' Replacements set Dirty inside the loop and do not add to the returned count. Only
        ' additions are counted, and MergeUpdateCount records the replacements.
        If uCount > 0 Then Dirty = True
        Return uCount
    End Function

    ''' <summary>
    ''' Contact counterpart of MergeOpportunities, using DateModified for the newer-wins test. It
    ''' resets MergeUpdateCount again, so the deal merge's count is lost once this runs.
    ''' </summary>
    Public Function MergeContacts(ByVal thePipeline As cls_Pipeline, ByVal addDuplicates As Boolean, ByVal keepSalesOwner As Boolean) As Integer
        ' Purpose: Merge a given Notebook into <uPipeline>

        ' *** Local variables ***
        Dim uCount As Integer = 0
        Me.MergeUpdateCount = 0
        Dim myitem As DictionaryEntry
        For Each myitem In thePipeline.Contacts
            m_Contact = myitem.Value ' Get next Notebook entry

            ' Adjustments for local pipeline
            If keepSalesOwner = False Then m_Contact.SalesOwner = g.Settings.UserInfo.Name
            m_Contact.Pipeline_ID = PipelineID ' Assign to this pipeline

            Dim uID As String = m_Contact.ID ' unique Notebook entry's ID or TaskID
            Dim uOld As cls_Contact

            If ContainsContact(uID) = True Then
                If addDuplicates Then
                    m_Contact.NewID() ' in case of collision
                    ContactAdd(m_Contact)
                    uCount += 1 ' accumulate
                Else
                    ' *** compare dates of orginal and copy ***
                    uOld = ContactFind(uID)
                    ' ContactAdd also sets Dirty, so a replacement marks the pipeline dirty even
                    ' though uCount is unchanged.
                    If m_Contact.DateModified > uOld.DateModified Then
                        Contacts.Remove(uID)
                        ContactAdd(m_Contact)
                        ' *** log records ***
                        Me.MergeUpdateCount += 1
                    End If
                End If
            Else
                ' *** Deal is not neccissarily here ***
                ContactAdd(m_Contact) ' Add record after updates
                uCount += 1 ' accumulate count on successful migration
            End If
        Next

        If uCount > 0 Then Dirty = True
        Return uCount
    End Function

    ''' <summary>
    ''' Replace-or-add for a deal, keyed by its ID. On failure it returns False, sets myError, and
    ''' stores a fixed message instead of the exception text.
    ''' </summary>
    Public Function Update(theOpportunity As cls_Opportunity) As Boolean
        Try
            If Opportunities.ContainsKey(theOpportunity.ID) Then
                Opportunities.Remove(theOpportunity.ID)
            End If
            Opportunities.Add(theOpportunity.ID, theOpportunity)
            Dirty = True ' Flag for saving
            Return True
        Catch ex As Exception
            Update = False
            myError = True
            myErrorMessage = "Unable to update"
        End Try
    End Function

    ''' <summary>
    ''' Replace-or-add for a contact through ContactAdd. A failure sets myError and a fixed message.
    ''' </summary>
    Public Function ContactUpdate(ByVal TheContact As cls_Contact) As Boolean
        Try

            ' Add to list
            If Contacts.ContainsKey(TheContact.ID) Then Contacts.Remove(TheContact.ID)
            ContactAdd(TheContact)
            ContactUpdate = True
            Dirty = True ' Flag for saving
        Catch ex As Exception
            ContactUpdate = False
            myError = True
            myErrorMessage = "Unable to update"
        End Try
    End Function

#Region "Fields Change, Delete, Load ..."

    '   This version of update only updates the passed datapointer
    Public Sub ContactsChangeField(ByVal Itemlist As ArrayList, ByVal FieldIndex As Integer, ByVal NewValue As String)

        ' *** Reset error status ***
        myError = False
        myErrorMessage = ""

        ' *** Has any Notebook items been selected? ***
        If Itemlist.Count > 0 Then

            ' *** Loop through the selected items ***
            For Each key As String In Itemlist
                ' Keys that are not contacts are skipped. FieldIndex uses the same index scheme as
                ' Data, which is also what ToString writes. Each changed contact is re-stored
                ' through ContactUpdate, and that marks the pipeline dirty.
                If Contacts.ContainsKey(key) Then

                    ' *** Get object ***
                    m_Contact = Contacts.Item(key)

                    ' *** Add changed/unchanged value ***
                    m_Contact.Data(FieldIndex) = NewValue

                    ' *** Update object in database ***
                    ContactUpdate(m_Contact)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads an item list, clears the tables as requested, builds deals and contacts from the item
    ''' records, then writes each field record onto the object with the matching ID. It returns
    ''' False only for Nothing input or a file that cannot be read. On success Dirty ends False.
    ''' </summary>
    Public Function Load(FileNamePath_or_XMLString As String, Optional ClearDeals As Boolean = True, Optional ClearContacts As Boolean = True) As Boolean
        ' Purpose: Loads a pipeline object from a previously saved XML file

        ' *** Local Variables ***
        Dim fLoadPipeline As Boolean = False ' Returned success/failure indicator
        Dim na_List As cls_ItemList ' Item list used in reading/writing this item
        myErrorMessage = ""
        If IsNothing(FileNamePath_or_XMLString) Then
            myErrorMessage = "No information was supplied"
            Return False
        End If

        '   Log in autosave
        AutoSaveDelcined4ThisPipeline = False

        ' *** Make a new list ***
        na_List = New cls_ItemList

        ' *** Read file data ***
        If InStr(FileNamePath_or_XMLString, ".pipeline") = 0 Then
            ' Any argument without ".pipeline" in it is read as item-list text, including a file
            ' path with another extension. On this branch Location is left unchanged.
            na_List.FromString(FileNamePath_or_XMLString, True)
        Else
            If na_List.FromFile(FileNamePath_or_XMLString) = False Then
                myErrorMessage = na_List.ErrorMessage
                Return False
            Else
                ' Location is updated only after the file was read, so the caption changes only on
                ' success.
                Me.Location = FileNamePath_or_XMLString
            End If
        End If

        ' *** Clear Pipeline *** (only once the file was read, so a failed open keeps what is open)
        If ClearDeals = True Then Opportunities = New Hashtable

        If ClearContacts = True Then Contacts = New Hashtable

        ' *** Read status - did it work? ***
        fLoadPipeline = True

        ' *** Grab header data ***
        If na_List.Items.Count > 0 Then
            Dim na_Item As cls_ItemList.cls_Item
            For Each na_Item In na_List.Items

                ' *** Reset local variables ***
                If na_Item.Type = cls_ItemList.cls_Item.ItemType.Contact Then
                    ' Each item record becomes a new object. When an object with that ID is
                    ' already stored, for example because ClearContacts was False, the stored
                    ' object is kept and the new one is dropped. The loaded event fires in both
                    ' cases.
                    m_Contact = New cls_Contact
                    m_Contact.Item("") = na_Item
                    If ContainsContact(m_Contact.ID) = False Then ContactAdd(m_Contact)
                    RaiseEvent ContactLoaded(na_Item.Name, m_Contact.ID)
                ElseIf na_Item.Type = cls_ItemList.cls_Item.ItemType.Deal Then
                    myLocalOpp = New cls_Opportunity
                    myLocalOpp.Item("") = na_Item
                    If Opportunities.Contains(myLocalOpp.ID) = False Then Opportunities.Add(myLocalOpp.ID, myLocalOpp)
                    RaiseEvent DealLoaded(na_Item.Name, myLocalOpp.ID)
                End If
            Next na_Item

            ' Field records are applied only after every item exists, and each is matched by IID
            ' against deals first, then contacts. With a table not cleared, a field for a kept
            ' object overwrites that object's value. Fields whose IID matches neither table are
            ' ignored.
            If na_List.Fields.Count > 0 Then
                Dim na_Field As cls_ItemList.cls_Field
                For Each na_Field In na_List.Fields

                    Dim key As String = na_Field.IID.ToString

                    If Opportunities.ContainsKey(key) Then
                        myLocalOpp = Opportunities.Item(key)
                        myLocalOpp.Data(na_Field.I) = na_Field.GetString
                    ElseIf ContainsContact(key) Then
                        m_Contact = Contacts.Item(key)
                        m_Contact.Data(na_Field.I) = na_Field.GetString
                    End If
                Next na_Field
            End If
        End If

        ' A failure to write the log is ignored, so opening still succeeds.
        Try : g.Storage.LogDisplay.Add(LogEntry("Pipeline Opened"), True) : Catch ex As Exception : End Try

        ' ContactAdd set Dirty while the file was loading. It is cleared here because a freshly
        ' loaded pipeline has nothing unsaved.
        Dirty = False

        Return fLoadPipeline
    End Function

    ''' <summary>
    ''' Serializes every contact and every deal. This is the text Save writes and Load reads back
    ''' through cls_ItemList.
    ''' </summary>
    Public Overloads Function ToString() As String


        Dim Contact_Keys As New ArrayList
        If Contacts.Count > 0 Then
            For Each key As String In Contacts.Keys
                Contact_Keys.Add(key)
            Next
        End If

        Dim Deal_Keys As New ArrayList
        If Opportunities.Count > 0 Then
            For Each key As String In Opportunities.Keys
                Deal_Keys.Add(key)
            Next
        End If
        Return Me.ToString(Contact_Keys, Deal_Keys)
    End Function

    ''' <summary>
    ''' The pipeline's state: its summary (name, counts, owner, file) and whether it has changes
    ''' that are not saved.
    ''' </summary>
    Public Function State(ByVal IsFirstLine As Boolean) As String
        Dim Results As String = Summary(IsFirstLine)
        Results &= g.Summary_Line("Changes", IIf(Dirty, "Not saved", "Saved"), False)
        Return Results
    End Function

    ''' <summary>
    ''' Returns the readable state text, not the item-list text. Save uses the parameterless
    ''' overload instead.
    ''' </summary>
    Public Overloads Function ToString(ByVal IsFirstLine As Boolean) As String
        Return State(IsFirstLine)
    End Function

    ''' <summary>
    ''' Adds one field of an item to a field list: the item's IID, the field index and the value
    ''' that Data(Index) gives. An empty value is left out, as the item-list file leaves it out.
    ''' </summary>
    Private Sub _addField(ByVal TheFields As Collection, ByVal TheContact As cls_Contact, ByVal Index As Integer)
        ' New Guid(ID) throws FormatException unless the ID is a GUID string, so serialization
        ' requires GUID-form IDs.
        _addField(TheFields, New Guid(TheContact.ID), Index, TheContact.Data(Index))
    End Sub

    Private Sub _addField(ByVal TheFields As Collection, ByVal TheDeal As cls_Opportunity, ByVal Index As Integer)
        _addField(TheFields, New Guid(TheDeal.ID), Index, TheDeal.Data(Index))
    End Sub

    Private Sub _addField(ByVal TheFields As Collection, ByVal IID As Guid, ByVal Index As Integer, ByVal Value As String)
        ' Empty values are not written at all. When the file is loaded again, such a field simply
        ' keeps whatever value a new object starts with.
        If String.IsNullOrEmpty(Value) Then Exit Sub
        Dim NewField As New cls_ItemList.cls_Field(Index, Value)
        NewField.IID = IID
        TheFields.Add(NewField)
    End Sub

    ''' <summary>
    ''' Adds the links field built from the item's Links collection, unless the list already holds
    ''' that field for the item.
    ''' </summary>
    Private Sub _addFieldFromLinks(ByVal TheFields As Collection, ByVal TheContact As cls_Contact, ByVal Index As Integer)
        ' ToString adds the Links field through _addField just before this call. So this adds
        ' Links_To_String only when Data(Links) was empty: a deal whose Data(Links) is "x" keeps
        ' "x", while one with empty Data but a filled Links collection gets the built string.
        If Not _hasField(TheFields, New Guid(TheContact.ID), Index) Then _addField(TheFields, New Guid(TheContact.ID), Index, TheContact.Links_To_String)
    End Sub

    Private Sub _addFieldFromLinks(ByVal TheFields As Collection, ByVal TheDeal As cls_Opportunity, ByVal Index As Integer)
        If Not _hasField(TheFields, New Guid(TheDeal.ID), Index) Then _addField(TheFields, New Guid(TheDeal.ID), Index, TheDeal.Links_To_String)
    End Sub

    ''' <summary>
    ''' Scans the whole field list, so each call costs time in proportion to the fields already
    ''' added. And evaluates both comparisons.
    ''' </summary>
    Private Function _hasField(ByVal TheFields As Collection, ByVal IID As Guid, ByVal Index As Integer) As Boolean
        For Each TheField As cls_ItemList.cls_Field In TheFields
            If TheField.IID = IID And TheField.I = Index Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Serializes the listed deals and then the listed contacts into one cls_ItemList. Each item
    ''' gets one record plus one field record per non-empty field. Keys that are not stored are
    ''' skipped.
    ''' </summary>
    Public Overloads Function ToString(TheContactKeys As ArrayList, TheDealKeys As ArrayList) As String
        Dim l_List As New cls_ItemList
        Dim Deal_had As Boolean = False

        If IsNothing(TheDealKeys) = False Then
            If TheDealKeys.Count > 0 Then
                For Each ID As String In TheDealKeys
                    ' Lets the UI process messages between deals, so a long save does not freeze
                    ' the window. Event handlers may run at this point.
                    System.Windows.Forms.Application.DoEvents()
                    If Opportunities.ContainsKey(ID) Then
                        myLocalOpp = Opportunities.Item(ID)
                        Dim item As cls_ItemList.cls_Item = myLocalOpp.Item("")
                        ' Items are keyed by IID, so each ID may appear only once in the key
                        ' lists. The Collection throws on a repeated key.
                        l_List.Items.Add(item, item.IID.ToString)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Percent)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Description)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.DateCreated)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.DateModified)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.ContactName)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Company)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Links)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Amount)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Name)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.SalesOwner)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Stage)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.LikelyHood)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.IsClosed)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Status)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.ExpectedCloseDate)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Keywords)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Notes)
                        _addField(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.WebUrl)

                        _addFieldFromLinks(l_List.Fields, myLocalOpp, cls_Opportunity.DealField.Links)

                        ' *** Add all user defined fields to <na_List> ***
                        For idx As Integer = 201 To 300 ' User defined fields have a range of 200-300
                            ' Each index from 201 through 300 is tried. Empty user fields are
                            ' dropped by _addField, so only filled ones reach the file.
                            _addField(l_List.Fields, myLocalOpp, idx)
                        Next
                    End If
                Next
            End If
        End If

        If IsNothing(TheContactKeys) = False Then
            If TheContactKeys.Count > 0 Then
                Dim itemID As String
                For Each itemID In TheContactKeys
                    If Contacts.ContainsKey(itemID) Then
                        m_Contact = Contacts.Item(itemID)

                        ' items
                        Dim item As cls_ItemList.cls_Item = m_Contact.Item("")
                        l_List.Items.Add(item, item.IID.ToString)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Journal)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Tags)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameSalutation)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.JournalDate)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Notes)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Email2)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneWorkFax)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameLast)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneHome)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.JournalFirstHalf)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneOther)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhonePager)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Title)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneEMail)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.DateCreated)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.DateModified)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Links)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameFirst)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneCell)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.RatingImgURL)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameFirstLast)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NextDate)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.JournalFirst10)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NextDateTxt)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.SalesOwner)

                        ' Addresses
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressStreet)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressStreet2)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressCity)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressCountry)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Email1)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.PhoneWork)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressZipCode)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.AddressState)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameSuffix)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Keywords)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.NameMiddle)
                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.Company)

                        _addField(l_List.Fields, m_Contact, cls_Contact.ContactField.WebUrl)

                        _addFieldFromLinks(l_List.Fields, m_Contact, cls_Contact.ContactField.Links)

                        ' *** Add all user defined fields to <na_List> ***
                        For xr As Integer = 201 To 300 ' User defined fields have a range of 200-300
                            ' Same user-field sweep as for deals, covering indices 201 through
                            ' 300.
                            _addField(l_List.Fields, m_Contact, xr)
                        Next xr
                    End If
                Next itemID
            End If
        End If

        ' The assembled list's text form is what Save writes to disk.
        Return l_List.ToString
    End Function

    ''' <summary>
    ''' Saves only when there are unsaved changes. It writes to the current pipeline's file when one
    ''' is set, and otherwise goes through Save_AutoSave, which may prompt. Finally the path is
    ''' stored in settings so the same file can be reopened.
    ''' </summary>
    Public Overloads Sub Save_Exit(ByVal ParentForm As System.Windows.Forms.Form)
        ' Purpose: If at all possible, save data
        If Dirty Then
            If Current_Pipeline.Location.Length > 0 Then
                Save()
            Else
                ' Apparently no file defined, try to autosave
                Save_AutoSave(ParentForm)
            End If
        End If

        ' Tell the system program what file we were editing
        If Location.Length > 0 Then g.Settings.PipelinePath = Current_Pipeline.Location
    End Sub

    Public Sub Save_AutoSave(ByVal ParentForm As System.Windows.Forms.Form)

        myError = False
        myErrorMessage = ""

        ' Limit approach to new pipelines
        If AutoSaveDelcined4ThisPipeline Then Exit Sub

        ' Runs only for a dirty pipeline holding at least one deal or contact. A pipeline with a
        ' location is saved there without asking. One without a location gets a prompt and then a
        ' file dialog.
        If Dirty And (Opportunities.Count > 0 Or Contacts.Count > 0) Then
            ' Purpose: Autosave the pipeline
            ' To avoit aggrevation, do not propt another datasaveing once user has rejected an autosave
            If Not String.IsNullOrEmpty(Me.Location) Then

                ' Apparently an automated save already so let it go
                Save(Me.Location)
            Else
                ' We have a local user.policy to be applied if Not File is nbotingnew.pipeline
                Dim result = TaskDialog.Show("Save...",
                                             CType(16, eTaskDialogIcon),
                                             "Save this new pipeline to your computer?",
                                             "Press Yes if you wish to save this pipeline as a file on your computer.",
                                             eTaskDialogButton.Yes Or eTaskDialogButton.No)
                ' When the answer matches the compared result, the refusal is remembered in
                ' AutoSaveDelcined4ThisPipeline and later autosaves return at once. Any other
                ' answer continues to the file dialog.
                If result = CType(3, eTaskDialogResult) Then
                    AutoSaveDelcined4ThisPipeline = True
                    Exit Sub
                Else
                    ' Item was a new pipeline but not saved to a file, thus: save file
                    Dim ShowFD As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
                    ShowFD.Title = "Save Pipeline As..."
                    ShowFD.Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
                    ShowFD.DefaultExt = ".pipeline"
                    ' Cancelling the file dialog does not set the decline flag, so the next
                    ' autosave asks again.
                    If (ShowFD.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
                        Exit Sub
                    Else
                        ' After a successful save, the path is written to settings and the
                        ' settings are saved at once, so a restart reopens this file.
                        If Save(ShowFD.FileName) Then
                            ' *** Save file path in case the program is restarted ***
                            g.Settings.PipelinePath = ShowFD.FileName
                            g.Settings.SaveSettings()

                            ' *** Update log ***
                            Try
                                g.Storage.LogDisplay.Add(LogEntry("Pipeline automatically saved"), True)
                            Catch ex As Exception
                            End Try
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        ' *** Update log ***
        ' Tell the system program what file we were editing
        If Current_Pipeline.Location.Length > 0 Then g.Settings.PipelinePath = Current_Pipeline.Location
    End Sub

    ''' <summary>
    ''' Writes the full serialized pipeline to FilePath, or to Location when no path is given, and
    ''' returns False with a message when neither exists. Location is set to the target before
    ''' writing.
    ''' </summary>
    Public Overloads Function Save(Optional ByVal FilePath As String = "") As Boolean
        ' Returns true on successful save
        myErrorMessage = ""

        ' Purpose: Write data to a file name
        If String.IsNullOrEmpty(FilePath) Then
            ' *** No file path ***
            If String.IsNullOrEmpty(Me.Location) Then
                myErrorMessage = "No filename."
                Return False
            Else
                FilePath = Me.Location
            End If
        End If

        ' *** Update file path ***
        Me.Location = FilePath

        ' File is in <filepath>
        Dim sOut As String = ToString()

        ' Save to disk
        Try
            ' *** Save notebook ***
            Using Data_File As New StreamWriter(FilePath)
                ' The StreamWriter creates or overwrites the file. Dirty is cleared only after the
                ' write returns, so a failed write leaves the pipeline marked unsaved. Location
                ' was already updated above, so the caption shows the new name even when the write
                ' fails.
                Data_File.Write(sOut)
                Data_File.Close()
            End Using

            ' *** Reset dirty flag ***
            Dirty = False
            Try
                g.Storage.LogDisplay.Add(LogEntry("Pipeline Saved"), True)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            myErrorMessage = ex.Message
            Return False
        End Try
        Return True
    End Function

#End Region

#Region "Export ..."

    ''' <summary>
    ''' Writes the listed deals as delimited text: a header row of labels, then one row per deal. A
    ''' fresh deal template supplies the labels. Only indices 1 to 300 that have a label become
    ''' columns, and "^" inside values is replaced by " &amp; ".
    ''' </summary>
    Public Function ExportDeals(ByVal theFileName As String, ByVal Delimiter As String, ByVal DealKeys As ArrayList) As Boolean
        ' Purpose: Export Notebook to a spreadsheet format

        ' *** Local Variables ***
        Dim i As Integer
        Dim outstr As String = ""

        ' *** Open export file destination ***
        Dim pnum As Integer = FreeFile()
        Try
        FileOpen(pnum, theFileName, Microsoft.VisualBasic.OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

        ' *** Prepare header line ***
        Dim myLabels As String = ""
        Dim myTemplate As New cls_Template
        myTemplate.SetDealFieldProperties()
        For Each myfieldProperty As cls_FieldProperty In myTemplate.FieldProperties
            If myfieldProperty.Label.Length > 0 Then myLabels = g.BuildDelimitedString(myLabels, Delimiter, myfieldProperty.Label)
        Next

        ' Right with Length - 1 drops the first character of the assembled line. Every row below
        ' is trimmed the same way.
        outstr = Right(myLabels, myLabels.Length - 1)

        ' *** Send header labels ***
        PrintLine(pnum, outstr)

        ' *** Print records ***
        Dim sKey As String
        For Each sKey In DealKeys

            ' *** Load record ***
            If Opportunities.Contains(sKey) Then
                myLocalOpp = Opportunities.Item(sKey)
                ' *** Build output line ***
                '   Spaces required by CRM.CSV - Microsoft Works
                '   Canot use embedded comas or return characters
                outstr = ""
                ' A row gets a column only where the template has a label. With labels only at 1,
                ' 2 and 5, a deal contributes Data(1), Data(2) and Data(5).
                For i = 1 To 300
                    Dim ll As String = myTemplate.Label(i)
                    If ll.Length > 0 Then ' Only export data that has a label
                        ' *** Assemble delimited export string ***
                        outstr = g.BuildDelimitedString(outstr, Delimiter, myLocalOpp.Data(i)).Replace("^", " & ")
                    End If
                Next

                outstr = Right(outstr, outstr.Length - 1)

                ' *** Send record line ***
                PrintLine(pnum, outstr)

            End If

        Next

        ' *** Done, now close file ***
        FileClose(pnum)

        ' *** Return value ***
        ExportDeals = True
        Finally
            FileClose(pnum)
        End Try
    End Function

    ''' <summary>
    ''' Writes a mailing list: the header takes the labels of the template's mail field indices, and
    ''' each listed contact gives one row of those fields. It returns False when any step throws.
    ''' </summary>
    Public Function ExportContactMailList(ByVal theFileName As String, ByVal Delimiter As String, ByVal ContactKeys As ArrayList) As Boolean
        Dim pnum As Integer = FreeFile()

        ' *** Local Variables ***
        '   create temporary variables for looping
        Try
            ' The same index list drives both the header and every row, so the columns line up.
            Dim MailList As ArrayList = g.Contact_Template.ContactMailFields ' list of what fields are mailing related
            Dim outstr As String = ""
            Dim i As Integer

            ' *** Open export file destination ***
            FileOpen(pnum, theFileName, Microsoft.VisualBasic.OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

            ' *** Get current contact list ***
            '       from naContact.ContactMailFields , where we defined the 
            '       fields required by mail merge in MS-WORD
            ' *** Prepare header line ***

            outstr = ""

            ' *** Loop through header ***
            For Each i In MailList
                outstr = g.BuildDelimitedString(outstr, Delimiter, g.Contact_Template.Label(i))
            Next
            outstr = Right(outstr, outstr.Length - 1)

            ' *** Send header labels ***
            PrintLine(pnum, outstr)

            ' *** Loop through contacts ***
            For Each sname As String In ContactKeys

                ' *** Reset ***
                If Contacts.Contains(sname) Then
                    outstr = ""

                    ' *** Reset temporary variables to current record ***
                    m_Contact = Contacts.Item(sname)

                    ' *** Loop through mailing fields ***
                    For Each i In MailList

                        ' *** Build output line ***
                        outstr = g.BuildDelimitedString(outstr, Delimiter, m_Contact.Data(i)).Replace("^", " & ")
                    Next i

                    ' *** Send record line ***
                    outstr = Right(outstr, outstr.Length - 1)
                    PrintLine(pnum, outstr)
                End If
            Next sname

            ' *** Done, now close file ***
            FileClose(pnum)

            ' *** Return value ***
            ExportContactMailList = True
        Catch ex As Exception
            ExportContactMailList = False
        End Try
        FileClose(pnum)
    End Function

    ''' <summary>
    ''' Writes one .vContact file per listed contact into FolderPath and returns how many writes
    ''' succeeded. Keys that are not contacts are skipped.
    ''' </summary>
    Public Function ExportvContacts(ByVal FolderPath As String, ByVal ContactKeys As ArrayList) As Integer
        myError = False
        myErrorMessage = ""

        ExportvContacts = 0
        For Each key As String In ContactKeys
            If Contacts.ContainsKey(key) Then
                m_Contact = Contacts.Item(key)
                Dim filetoSave As String = FolderPath & "\" & m_Contact.Name_Sortable & ".vContact"
                Dim fileNum As Integer = 0

                ' Existing files are never overwritten. If "Smith.vContact" exists, the next
                ' numbered name is tried, such as "Smith(1).vContact" and then
                ' "Smith(2).vContact", until a free one is found.
                Do While File.Exists(filetoSave)
                    fileNum += 1
                    filetoSave = FolderPath & "\" & m_Contact.Name_Sortable & "(" & fileNum.ToString & ")" & ".vContact"
                Loop

                If m_Contact.vContactWrite(filetoSave) Then ExportvContacts += 1
            End If
        Next
    End Function

#Region "Export to Ascii, custom ..."

    ''' <summary>
    ''' Writes every labelled contact field for the listed contacts as delimited text, with a header
    ''' of labels. It returns False with the exception text in myErrorMessage on any failure.
    ''' </summary>
    Public Function ExportContacts(ByVal theFileName As String, ByVal Delimiter As String, ByVal ContactKeys As ArrayList) As Boolean

        ' *** Reset error flag ***
        myError = False
        myErrorMessage = ""

        Dim pnum As Integer = FreeFile()

        Try
            ' *** Local Variables ***
            Dim outstr As String = ""
            Dim i As Integer
            Dim sKey As String

            ' *** Open export file destination ***
            FileOpen(pnum, theFileName, Microsoft.VisualBasic.OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

            ' *** Prepare header line ***
            For i = 1 To 300
                ' Header and rows both walk indices 1 to 300 and test the same labels, so each
                ' value sits under its label.
                If Not String.IsNullOrEmpty(g.Contact_Template.Label(i)) Then ' Only export data that has a label
                    ' *** Build output line ***
                    outstr = g.BuildDelimitedString(outstr, Delimiter, g.Contact_Template.Label(i))
                End If
            Next

            outstr = Right(outstr, outstr.Length - 1)

            ' *** Send header labels ***
            PrintLine(pnum, outstr)

            ' *** Print records ***
            For Each sKey In ContactKeys

                ' *** Load record ***
                If Me.Contacts.Contains(sKey) Then

                    ' *** Reset record ***
                    outstr = ""

                    ' *** Reset pointer variable ***
                    m_Contact = Contacts.Item(sKey)

                    ' *** *** Add data ***
                    For i = 1 To 300
                        Dim uLabel As String = g.Contact_Template.Label(i)
                        If uLabel.Length > 0 Then ' Only export data that has a label
                            ' *** Build output line ***

                            outstr = g.BuildDelimitedString(outstr, Delimiter, m_Contact.Data(i)).Replace("^", " & ")
                        End If
                    Next i

                    ' *** Send record line ***
                    outstr = Right(outstr, outstr.Length - 1)
                    PrintLine(pnum, outstr)
                End If
            Next sKey

            ' *** Done, now close file ***
            FileClose(pnum)

            ' *** Return value ***
            ExportContacts = True

        Catch ex As Exception
            myErrorMessage = ex.Message
            ExportContacts = False
        End Try

        FileClose(pnum)
    End Function

#End Region

#End Region

    ''' <summary>
    ''' Removes the given deal keys and returns a count message. Hashtable.Remove does not throw for
    ''' an absent key, so every key counts as deleted. Only a Nothing key throws, which increments
    ''' the not-deleted count and sets myError.
    ''' </summary>
    Public Function Delete(ByVal oppKey() As String) As String
        ' Delete the given item

        ' *** Clear error message ***
        Dim i_Deleted As Integer = 0
        Dim i_NotDeleted As Integer = 0
        myError = False
        myErrorMessage = ""

        ' *** Loop through information array ***
        For i As Integer = 0 To oppKey.Length - 1
            Try
                ' *** Kill item ***
                Opportunities.Remove(oppKey(i))
                i_Deleted += 1

                ' *** Flag need to save ***
                Dirty = True
            Catch ex As Exception
                ' *** Multiple notifications no op ***
                i_NotDeleted += 1
                myError = True
                myErrorMessage = " " & i_NotDeleted & " items(s) were not deleted."
            End Try
        Next
        ' One removal gives "One item was deleted", and any other count, including 0, gives "<n>
        ' items were deleted".
        If i_Deleted = 1 Then
            Return "One item was deleted"
        End If
        Return i_Deleted & " items were deleted"
    End Function

    ''' <summary>
    ''' Contact counterpart of Delete, with the same counting and messages.
    ''' </summary>
    Public Function DeleteContact(ByVal ContactKey() As String) As String
        ' Delete the given item

        ' *** Clear error message ***
        Dim i_Deleted As Integer = 0
        Dim i_NotDeleted As Integer = 0
        myError = False
        myErrorMessage = ""

        ' *** Loop through information array ***
        For i As Integer = 0 To ContactKey.Length - 1
            Try
                ' *** Kill item ***
                Contacts.Remove(ContactKey(i))
                i_Deleted += 1

                ' *** Flag need to save ***
                Dirty = True
            Catch ex As Exception
                ' *** Multiple notifications no op ***
                i_NotDeleted += 1
                myError = True
                myErrorMessage = " " & i_NotDeleted & " items(s) were not deleted."
            End Try
        Next
        If i_Deleted = 1 Then
            Return "One item was deleted"
        End If
        Return i_Deleted & " items were deleted"
    End Function

    ''' <summary>
    ''' The values start at 1, so a variable of this type left at its default of 0 matches none of
    ''' the named members.
    ''' </summary>
    Public Enum OpportunityDateType
        Created = 1
        Modified = 2
        Booking_and_Closed = 3
        Overdue = 4
    End Enum

    ''' <summary>
    ''' Builds an empty, clean pipeline with a new ID. Assigning "" to Location first resets the
    ''' caption through its setter, and only then is the "New [time]" caption written, so the
    ''' caption is the one set here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NewPipelineID()
        myDirty = False

        ' *** Toolbar settings ***
        Location = "" ' Dont want to muddle with this
        myWindowName = "New [" & Now.ToString & "]"
        AutoSaveDelcined4ThisPipeline = False

    End Sub

    ''' <summary>
    ''' Builds a pipeline with a new ID and fills it through Load. A failed load is not reported as
    ''' an exception, so callers should check ErrorMessage afterwards.
    ''' </summary>
    Public Sub New(ByVal FilePath As String)
        MyBase.New()
        NewPipelineID()

        ' *** Toolbar settings ***
        AutoSaveDelcined4ThisPipeline = False
        Load(FilePath)

    End Sub

    ''' <summary>
    ''' Raised by Load once for each contact or deal item read, including items whose ID was already
    ''' stored. When Load runs inside New(FilePath), the events fire before the caller can attach
    ''' handlers.
    ''' </summary>
    Public Event ContactLoaded(ByVal Name As String, ByVal ID As String)
    Public Event DealLoaded(ByVal Name As String, ByVal ID As String)
End Class
End Namespace
