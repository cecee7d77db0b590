' Selection and bulk-edit part of the contact list control, working on the rows of ListView_Items,
' where each row's Tag holds a contact key looked up in Current_Pipeline. The read-only properties
' turn the current selection into key lists, a "^"-joined link string or linked deal keys, and the
' Select_By methods add rows to the selection by date or progress. The SetSelected methods write
' one value onto every selected contact, stamp DateModified, redraw rows only when a matching
' column is shown, and mark the pipeline Dirty. The Task, Document and Appointment methods hand
' the selected keys to new forms and relay their events. Most methods use the shared m_Kontact
' field as scratch and overwrite it.
Imports DevComponents.DotNetBar

Namespace MinoNix
Partial Public Class control_Contact_Display : Inherits UserControl

#Region "Form Properties - Select items"

    ''' <summary>
    ''' Collects the Location of every Deal-type link on the selected contacts, without duplicates
    ''' and in first-seen order. For example, two selected contacts both linked to deal D1, one also
    ''' linked to D2, give [D1, D2]. An empty selection gives an empty list.
    ''' </summary>
    Public ReadOnly Property SelectemItemsLinkedDealKeys() As ArrayList
        Get
            Dim LiPhone As ListViewItem
            SelectemItemsLinkedDealKeys = New ArrayList
            If ListView_Items.SelectedItems.Count > 0 Then
                Dim m_Link As cls_Link
                For Each LiPhone In ListView_Items.SelectedItems
                    ' Selected rows whose Tag is not a contact in the pipeline are skipped rather
                    ' than looked up.
                    If Current_Pipeline.ContainsContact(LiPhone.Tag) Then
                        m_Kontact = Current_Pipeline.ContactFind(LiPhone.Tag)
                        If m_Kontact.Links.Count > 0 Then
                            For Each m_Link In m_Kontact.Links
                                If m_Link.Type = MinoNix.cls_Link.LinkType.Deal Then
                                    If Not SelectemItemsLinkedDealKeys.Contains(m_Link.Location) Then
                                        SelectemItemsLinkedDealKeys.Add(m_Link.Location)
                                    End If
                                End If
                            Next
                        End If
                    End If

                Next
            End If
        End Get
    End Property
    ''' <summary>
    ''' Builds one Verified Contact link per selected row, with the description from Name_Sortable
    ''' and the location from the row Tag. Each link is exported with Export2String, and the results
    ''' are joined with "^", as in "A^B^C" for three rows. Unlike the deal-key property, this calls
    ''' ContactFind for every selected Tag with no ContainsContact check.
    ''' </summary>
    Public ReadOnly Property SelectedItemsLinks() As String
        Get
            SelectedItemsLinks = ""
            If ListView_Items.SelectedItems.Count = 0 Then
                Exit Property
            End If

            Dim LiAddressee As ListViewItem
            For Each LiAddressee In ListView_Items.SelectedItems
                m_Kontact = Current_Pipeline.ContactFind(LiAddressee.Tag)
                Dim m_Link As cls_Link
                m_Link = New cls_Link
                m_Link.Description = m_Kontact.Name_Sortable
                m_Link.Location = LiAddressee.Tag
                m_Link.State = MinoNix.cls_Link.StateType.Verified
                m_Link.Type = MinoNix.cls_Link.LinkType.Contact
                ' The "^" separator is added only once the string already holds text, so the
                ' result has no leading separator.
                SelectedItemsLinks &= IIf(SelectedItemsLinks.Length > 0, "^" & m_Link.Export2String, m_Link.Export2String)
            Next

        End Get
    End Property
    ''' <summary>
    ''' Returns a new list on every call, holding the selected rows' Tags in SelectedItems order, so
    ''' callers may change it freely.
    ''' </summary>
    Public ReadOnly Property SelectedItemKeys() As ArrayList
        Get
            Dim LiAddressee As ListViewItem
            Dim aResults As ArrayList
            aResults = New ArrayList
            If ListView_Items.SelectedItems.Count = 0 Then
                Return aResults
            End If

            For Each LiAddressee In ListView_Items.SelectedItems
                aResults.Add(LiAddressee.Tag)
            Next
            Return aResults
        End Get
    End Property
    ''' <summary>
    ''' Tags of every displayed row, selected or not, in list order.
    ''' </summary>
    Public ReadOnly Property ItemKeys() As ArrayList
        Get
            Dim LiAddressee As ListViewItem
            Dim aResults As ArrayList
            aResults = New ArrayList
            If ListView_Items.Items.Count = 0 Then
                Return aResults
            End If

            For Each LiAddressee In ListView_Items.Items
                aResults.Add(LiAddressee.Tag)
            Next
            Return aResults
        End Get
    End Property
    ''' <summary>
    ''' The complement of SelectedItemKeys within ItemKeys: together the two lists hold every
    ''' displayed row's Tag exactly once.
    ''' </summary>
    Public ReadOnly Property UnSelectedItemKeys() As ArrayList
        Get
            Dim LiAddressee As ListViewItem
            Dim aResults As ArrayList
            aResults = New ArrayList
            If ListView_Items.Items.Count = 0 Then
                Return aResults
            End If

            For Each LiAddressee In ListView_Items.Items
                If Not LiAddressee.Selected Then
                    aResults.Add(LiAddressee.Tag)
                End If
            Next
            Return aResults
        End Get
    End Property
    Public ReadOnly Property MergeAutoSizeHeight() As Integer
        Get
            MergeAutoSizeHeight = RibbonBar_Contacts.GetAutoSizeHeight()
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The result is midnight on day 1 of Dt's month. Dt is passed ByRef but never changed.
    ''' </summary>
    Private Function getfirstOfMonth(ByRef Dt As Date) As Date
        'returns first day of month
        getfirstOfMonth = New Date(Dt.Date.Year, Dt.Date.Month, 1, 0, 0, 0)
    End Function
    ''' <summary>
    ''' 23:59:59 of the current local day, built from the Year, Month and Day parts of Now.
    ''' </summary>
    Private Function getEndOfToday() As Date
        getEndOfToday = New Date(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, 23, 59, 59)
    End Function
    ''' <summary>
    ''' Midnight at the start of the current local day, built the same way.
    ''' </summary>
    Private Function getStartOfToday() As Date
        getStartOfToday = New Date(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, 0, 0, 0)
    End Function
    ''' <summary>
    ''' Starts from day 1 at 23:59:59, adds one month, then steps back one day, so the time of day
    ''' is kept. In a leap-year February, March 1 minus one day gives February 29 at 23:59:59.
    ''' </summary>
    Private Function getlastOfMonth(ByRef Dt As Date) As Date
        'returns last day of month
        Dim aResults As New Date
        aResults = New Date(Dt.Date.Year, Dt.Date.Month, 1, 23, 59, 59)
        getlastOfMonth = aResults.AddMonths(1).AddDays(-1)

    End Function
    Private Function getfirstOfWeek(ByRef Dt As Date) As Date
        ' DayOfWeek counts Sunday as 0, so the result is the preceding Sunday at midnight. A
        ' Thursday (4) steps back 4 days, and a Sunday returns itself.
        getfirstOfWeek = Dt.Date.AddDays(-CInt(Dt.Date.DayOfWeek))
    End Function
    ''' <summary>
    ''' Returns the default Date value unless Dt is later than it. Otherwise the result is the
    ''' week-ending day at 23:59:59.
    ''' </summary>
    Private Function getlastOfWeek(ByRef Dt As Date) As Date
        getlastOfWeek = New Date
        If Dt > New Date() Then
            Dim aResults As Date

            aResults = New Date
            ' DayOfWeek counts from Sunday = 0, so a Wednesday (3) moves forward 3 days and a
            ' Saturday (6) moves forward 0. The result is the Saturday ending Dt's week, which
            ' may be Dt itself.
            aResults = Dt.AddDays(6 - Dt.DayOfWeek)
            getlastOfWeek = New Date(aResults.Year, aResults.Month, aResults.Day, 23, 59, 59)
        End If

    End Function

    ''' <summary>
    ''' Runs after the contact template changes. It relabels the ribbon from the template,
    ''' redisplays the rows, rebuilds the edit fields and then repaints.
    ''' </summary>
    Public Sub TemplateChangedReset()
        RibbonBar_Contacts.Text = g.Contact_Template.LabelForContacts
        Display_Items(True)
        contactEdit.BuildFields()
        Refresh()
    End Sub


#Region "Form Methods - Select items"
    Public Sub SelectItems(ByVal KeyList As ArrayList)
        ' The selection is cleared first, so afterwards exactly the rows whose Tag is in KeyList
        ' are selected. Keys with no displayed row are ignored.
        ListView_Items.SelectedItems.Clear()
        For Each LiFound As ListViewItem In ListView_Items.Items
            If KeyList.Contains(LiFound.Tag) Then LiFound.Selected = True
        Next
    End Sub
    ''' <summary>
    ''' Only adds rows to the current selection and never deselects any. Both bounds are inclusive.
    ''' The start bound is ignored when StartDate equals the "12:00:00 AM" value, and the end bound
    ''' when EndDate is the default Date.
    ''' </summary>
    Public Sub Select_By_DateModified(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim LiFound As ListViewItem
        Dim da As Boolean
        Dim db As Boolean
        For Each LiFound In ListView_Items.Items
            ' Uses the Contacts indexer directly rather than ContactFind.
            m_Kontact = Current_Pipeline.Contacts(LiFound.Tag)
            da = True
            If StartDate <> "12:00:00 AM" Then ' don't sub out the start date
                If m_Kontact.DateModified < StartDate Then da = False
            End If
            db = True
            If EndDate <> Nothing Then ' don't sub in the end date
                If m_Kontact.DateModified > EndDate Then db = False
            End If
            If da And db Then LiFound.Selected = True
        Next
        ' Focus is moved to the list so the new selection is shown as active.
        ListView_Items.Focus()
    End Sub
    ''' <summary>
    ''' Same rules as Select_By_DateModified, applied to DateCreated.
    ''' </summary>
    Public Sub Select_By_DateCreated(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim LiFound As ListViewItem
        Dim da As Boolean
        Dim db As Boolean
        For Each LiFound In ListView_Items.Items
            m_Kontact = Current_Pipeline.Contacts(LiFound.Tag)
            da = True
            If StartDate <> "12:00:00 AM" Then ' don't sub out the start date
                If m_Kontact.DateCreated < StartDate Then da = False
            End If
            db = True
            If EndDate <> Nothing Then ' don't sub in the end date
                If m_Kontact.DateCreated > EndDate Then db = False
            End If
            If da And db Then LiFound.Selected = True
        Next
        ListView_Items.Focus()
    End Sub
    ''' <summary>
    ''' The first column with an ImageIndex above 0 counts as the sorted one. An ImageIndex of 0 or
    ''' -1 counts as unsorted, and -1 is returned when no column qualifies.
    ''' </summary>
    Private Function _CurrentSortColumn() As Integer
        'returns the currently sorted column
        For Each ch As ColumnHeader In ListView_Items.Columns
            If Not ch.ImageIndex <= 0 Then
                _CurrentSortColumn = ch.Index
                Exit Function
            End If
        Next
        _CurrentSortColumn = -1
    End Function

#End Region

#Region "Form Methods - Mainform pass-throughs - Appointment Calendar"

    Public Sub InformationVisible(ByVal Visible As Boolean)
        panel_Information.Visible = Visible
        Refresh()
    End Sub
    Public Sub InformationExpanded(ByVal Expanded As Boolean)
        panel_Information.Expanded = Expanded
        Refresh()
    End Sub

#End Region

#Region "Form Methods - Mail Merge"

    ''' <summary>
    ''' Concatenates the pipeline state, the contact summary, this list's counts and the template
    ''' summary (left out when there is no template), then passes the text to the two-argument
    ''' ShowMessage overload.
    ''' </summary>
    Public Sub ShowMessage()
        Dim Message As String = Current_Pipeline.State(True)
        Message &= Current_Pipeline.SummaryContacts(False)
        Message &= _DisplaySummary(False)
        If Not IsNothing(g.Contact_Template) Then Message &= g.Contact_Template.Summary_html(False, False)
        ShowMessage("Information...", Message)
    End Sub
    ''' <summary>
    ''' Only the heading line receives IsFirstLine; the count lines always pass False. Hidden is the
    ''' pipeline total minus the displayed rows, so 120 contacts with 100 shown report Hidden 20.
    ''' </summary>
    Private Function _DisplaySummary(Optional ByVal IsFirstLine As Boolean = True) As String 'return the information string
        Dim HiddenCount As Integer
        _DisplaySummary = g.Summary_Line(g.Contact_Template.LabelForContacts & " Showing", IsFirstLine)
        _DisplaySummary &= g.Summary_Line("Showing", ListView_Items.Items.Count.ToString, False)
        _DisplaySummary &= g.Summary_Line("Selected", ListView_Items.SelectedItems.Count.ToString, False)
        HiddenCount = Current_Pipeline.ContactCount - ListView_Items.Items.Count
        _DisplaySummary &= g.Summary_Line("Hidden", HiddenCount.ToString, False)
        _DisplaySummary &= g.Summary_Line("Total", Current_Pipeline.ContactCount.ToString, False)
    End Function

    Public Sub Task_Create_New(Optional ByVal CallType As String = "")

        Dim aResults As ArrayList
        aResults = New ArrayList
        aResults = SelectedItemKeys

        ' Passes the selection as it is now. Later selection changes do not affect the task form.
        Task_Create_New(aResults, CallType)

    End Sub
    ''' <summary>
    ''' Opens a non-modal task form owned by ParentForm. The handlers are attached before Show so
    ''' the form's events reach this control. CallType prefills the task type, and the form builds
    ''' contact and deal links from ContactList.
    ''' </summary>
    Public Sub Task_Create_New(ByVal ContactList As ArrayList, Optional ByVal CallType As String = "")

        Dim form_New As form_Task
        form_New = New form_Task
        AddHandler form_New.NewTask, AddressOf _NewTask_Handler
        AddHandler form_New.OpenLink, AddressOf _OpenLink_handler


        form_New.cbo_TaskType.Text = CallType


        form_New.Create_Contact_and_Deal_Links(ContactList)
        form_New.Show(ParentForm)

    End Sub
    ''' <summary>
    ''' Re-raises the form's NewTask as this control's Task_New event.
    ''' </summary>
    Private Sub _NewTask_Handler(ByVal TaskID As String)
        RaiseEvent Task_New(TaskID)
    End Sub
    Public Sub Document_New()
        Dim aResults As ArrayList
        aResults = New ArrayList
        aResults = SelectedItemKeys
        Document_New(aResults)
    End Sub
    ''' <summary>
    ''' Shows the document form modally, so Dispose runs only after it closes. Any exception while
    ''' creating, loading or showing the form is logged with its message and not rethrown.
    ''' </summary>
    Public Sub Document_New(ByVal ContactList As ArrayList)
        Try
            Dim form_New As form_DocumentHTML
            form_New = New form_DocumentHTML
            form_New.LoadRecipients(ContactList)
            form_New.ShowDialog(ParentForm)
            form_New.Dispose()
        Catch ex As Exception
            g.Storage.LogDisplay.Add("Contact", "Error creating document form", ex.Message)
        End Try

    End Sub

    Public Sub Appointment_Create_New()
        Dim aResults As ArrayList
        aResults = New ArrayList
        aResults = SelectedItemKeys
        Appointment_Create_New(aResults)

    End Sub
    ''' <summary>
    ''' Builds a new appointment with one Verified Contact link per key that exists in the pipeline,
    ''' added to Links keyed by the contact key. Unknown keys are skipped, and a Nothing or empty
    ''' list gives an appointment with no links. The form opens non-modally with the appointment
    ''' already filled in.
    ''' </summary>
    Public Sub Appointment_Create_New(ByVal ContactList As ArrayList)
        Dim form_New As form_Appointment
        form_New = New form_Appointment
        AddHandler form_New.AppointmentCreated, AddressOf _AppointmentCreated_Handler
        AddHandler form_New.OpenLink, AddressOf _OpenLink_handler


        Dim Appointment As cls_Appointment
        Appointment = New cls_Appointment
        If Not ContactList Is Nothing Then
            If ContactList.Count > 0 Then
                For Each nContact As String In ContactList
                    If Current_Pipeline.ContainsContact(nContact) Then
                        m_Kontact = Current_Pipeline.ContactFind(nContact)
                        Dim m_Link As cls_Link
                        m_Link = New cls_Link
                        m_Link.Type = cls_Link.LinkType.Contact
                        m_Link.Location = nContact
                        m_Link.Description = m_Kontact.Name_Sortable
                        m_Link.State = MinoNix.cls_Link.StateType.Verified
                        Appointment.Links.Add(m_Link, m_Link.Location)
                    End If

                Next
            End If
        End If

        ' The start is Now passed through HalfHourRoundUp. The end is always 30 minutes after the
        ' start, so a 10:30 start gives an 11:00 end.
        Appointment.Start = Appointment.HalfHourRoundUp(Now, True)
        Appointment.EndTime = DateAdd(DateInterval.Minute, 30, Appointment.Start)
        form_New.Appointment_Display(Appointment)

        form_New.Show(ParentForm)
    End Sub
    ''' <summary>
    ''' A failed Add shows the error text and ends the handler.
    ''' </summary>
    Private Sub _AppointmentCreated_Handler(ByVal Appointment As cls_Appointment)
        If Appointment Is Nothing Then Exit Sub
        ' Journal entries and the Appointment_New event below run only when Add succeeded.
        If Not Appointment.Add Then
            MessageBoxEx.Show("Error while saving an appointment...", "There was an error while saving your appointment on this system: " & Appointment.ErrorMessage)
            Exit Sub
        Else
            ShowMessage("New Appointment...", Appointment.Summary(False))
        End If
        ' When journal logging is on, each Contact link writes to that contact's journal and each
        ' Deal link to that opportunity's journal (index 0), stamped with the appointment start. A
        ' link whose key no longer exists writes nothing, and the pipeline is marked Dirty only
        ' when an entry is written.
        If g.Settings.Journal_LogEnabled Then
            If Appointment.Links.Count > 0 Then
                For Each m_Link As cls_Link In Appointment.Links
                    If m_Link.Type = cls_Link.LinkType.Contact Then
                        If Current_Pipeline.ContainsContact(m_Link.Location) Then
                            m_Kontact = Current_Pipeline.ContactFind(m_Link.Location)
                            m_Kontact.Journal_Add_Entry("Appt.", Appointment.Summary(True), Appointment.Start, 0)
                            Current_Pipeline.Dirty = True
                        End If
                    ElseIf m_Link.Type = cls_Link.LinkType.Deal Then
                        If Current_Pipeline.Opportunities.Contains(m_Link.Location) Then
                            Dim m_opportunity As cls_Opportunity
                            m_opportunity = Current_Pipeline.Opportunities.Item(m_Link.Location)
                            m_opportunity.Journal_Add_Entry("Appt.", Appointment.Summary(True), Appointment.Start, 0)
                            Current_Pipeline.Dirty = True
                        End If
                    End If
                Next
            End If
        End If

        ' Raised whether or not journal logging is on.
        RaiseEvent Appointment_New(Appointment)
    End Sub

#End Region

    ''' <summary>
    ''' Exits quietly when there is no pipeline, no contacts or no selection. Rows are redrawn only
    ''' if a column tagged 30 is shown, and BeginUpdate/EndUpdate batch that redraw. Each selected
    ''' contact gets the rating and a DateModified of Now, and the summary reports how many rows
    ''' were updated.
    ''' </summary>
    Friend Sub SetSelected_Rating(ByVal TheRating As Integer)

        'set value
        If IsNothing(TheRating) Then Exit Sub
        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Dim TheLabel As String
        Dim LiFound As ListViewItem
        Dim DisplayFieldChanged = False
        For Fld As Integer = 0 To ListView_Items.Columns.Count - 1

            If ListView_Items.Columns(Fld).Tag = 30 Then

                DisplayFieldChanged = True
                Exit For
            End If
        Next

        ListView_Items.BeginUpdate()
        For Each LiFound In ListView_Items.SelectedItems
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            m_Kontact.Rating = TheRating
            m_Kontact.DateModified = Now
            If DisplayFieldChanged Then Display_Change_Item(m_Kontact)

        Next
        ListView_Items.EndUpdate()
        Current_Pipeline.Dirty = True

        TheLabel = g.Summary_Line("Change", "Rating", True)
        TheLabel &= g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        TheLabel &= g.Summary_Line("Rating is now", TheRating.ToString, False)
        ShowMessage("Change...", TheLabel)

    End Sub
    ''' <summary>
    ''' Same steps as SetSelected_Rating, for Progress, with the column tag 31. The message appends
    ''' "%", so 40 shows as "40%".
    ''' </summary>
    Friend Sub SetSelected_Progress(ByVal TheProgress As Integer)

        'set value
        If IsNothing(TheProgress) Then Exit Sub
        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Dim TheLabel As String
        Dim LiFound As ListViewItem
        Dim DisplayFieldChanged = False
        For Fld As Integer = 0 To ListView_Items.Columns.Count - 1

            If ListView_Items.Columns(Fld).Tag = 31 Then

                DisplayFieldChanged = True
                Exit For
            End If
        Next

        ListView_Items.BeginUpdate()
        For Each LiFound In ListView_Items.SelectedItems
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            m_Kontact.Progress = TheProgress
            m_Kontact.DateModified = Now
            If DisplayFieldChanged Then Display_Change_Item(m_Kontact)

        Next
        ListView_Items.EndUpdate()
        Current_Pipeline.Dirty = True

        TheLabel = g.Summary_Line("Change", "Progress", True)
        TheLabel &= g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        TheLabel &= g.Summary_Line("Progress is now", TheProgress.ToString & "%", False)
        ShowMessage("Change...", TheLabel)

    End Sub
    ''' <summary>
    ''' Same steps for SalesOwner, with the column tag 29. A Nothing owner exits, but an empty
    ''' string is written to every selected contact.
    ''' </summary>
    Friend Sub SetSelected_Owner(ByVal TheOwner As String)

        'set value
        If IsNothing(TheOwner) Then Exit Sub
        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Dim TheLabel As String
        Dim LiFound As ListViewItem
        Dim DisplayFieldChanged = False
        For Fld As Integer = 0 To ListView_Items.Columns.Count - 1

            If ListView_Items.Columns(Fld).Tag = 29 Then

                DisplayFieldChanged = True
                Exit For
            End If
        Next

        ListView_Items.BeginUpdate()
        For Each LiFound In ListView_Items.SelectedItems
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            m_Kontact.SalesOwner = TheOwner
            m_Kontact.DateModified = Now
            If DisplayFieldChanged Then Display_Change_Item(m_Kontact)

        Next
        ListView_Items.EndUpdate()
        Current_Pipeline.Dirty = True

        TheLabel = g.Summary_Line("Change", "Owner", True)
        TheLabel &= g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        TheLabel &= g.Summary_Line("Owner is now", TheOwner, False)
        ShowMessage("Change...", TheLabel)

    End Sub

    ''' <summary>
    ''' Field indexes outside 1 to 300 exit silently. Rows are redrawn only when a column's Tag
    ''' equals TheFieldIndex. Unlike the other setters, this one shows no summary message.
    ''' </summary>
    Friend Sub SetSelectedFieldValue(ByVal TheFieldIndex As Integer, ByVal NewString As String)

        'set value
        If IsNothing(NewString) Then Exit Sub
        If IsNothing(TheFieldIndex) Then Exit Sub
        If (TheFieldIndex < 1) Or (TheFieldIndex > 300) Then Exit Sub

        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub


        Dim DisplayFieldChanged = False
        For Fld As Integer = 0 To ListView_Items.Columns.Count - 1

            If ListView_Items.Columns(Fld).Tag = TheFieldIndex Then

                DisplayFieldChanged = True
                Exit For
            End If
        Next
        Dim LiFound As ListViewItem
        ListView_Items.BeginUpdate()
        For Each LiFound In ListView_Items.SelectedItems
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            m_Kontact.Data(TheFieldIndex) = NewString
            m_Kontact.DateModified = Now
            If DisplayFieldChanged Then Display_Change_Item(m_Kontact)

        Next
        ListView_Items.EndUpdate()
        Current_Pipeline.Dirty = True


    End Sub

    ''' <summary>
    ''' Accepts journal indexes 0 to 300. Each entry is added without BeginUpdate, because rows are
    ''' never redrawn here.
    ''' </summary>
    Friend Sub SetSelected_JournalEntry(ByVal TheJournalIndex As Integer, ByVal NewEntry As String)
        If IsNothing(NewEntry) Then Exit Sub
        If IsNothing(TheJournalIndex) Then Exit Sub
        If (TheJournalIndex < 0) Or (TheJournalIndex > 300) Then Exit Sub
        If Current_Pipeline Is Nothing Then Exit Sub
        If Not Current_Pipeline.HasContacts Then Exit Sub
        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Dim LiFound As ListViewItem

        For Each LiFound In ListView_Items.SelectedItems
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            ' Each selected contact gets its own "Note" entry stamped with the current time, in the
            ' journal whose field index is TheJournalIndex (130 and 131 are the second and third
            ' journals, any other the first). Rows are not redrawn, because no column is checked.
            m_Kontact.Journal_Add_Entry("Note", NewEntry, Now, IIf(TheJournalIndex = 130, 1, IIf(TheJournalIndex = 131, 2, 0)))
            m_Kontact.DateModified = Now
        Next

        Current_Pipeline.Dirty = True

    End Sub


    ''' <summary>
    ''' Both ends are inclusive, so 25 to 75 selects progress 25, 50 and 75 but not 80. Matches are
    ''' added to the existing selection, and every displayed Tag is passed to ContactFind with no
    ''' existence check.
    ''' </summary>
    Friend Sub Select_By_Progress(ByVal LowEnd As Integer, ByVal HighEnd As Integer)
        Dim LiFound As ListViewItem
        For Each LiFound In ListView_Items.Items
            m_Kontact = Current_Pipeline.ContactFind(LiFound.Tag)
            If m_Kontact.Progress >= LowEnd And m_Kontact.Progress <= HighEnd Then LiFound.Selected = True
        Next
        ' Reports the selected count, the displayed count and the pipeline's total contact count,
        ' then shows the full information summary.
        common.Alert(Me, g.Contact_Template.LabelForContacts, g.Contact_Template.LabelForContacts & " selected: " & ListView_Items.SelectedItems.Count.ToString & "<br/>Contacts displayed: " & ListView_Items.Items.Count.ToString & "<br/>Contacts: " & Current_Pipeline.Contacts.Count.ToString)
        ShowMessage()
        ListView_Items.Focus()

    End Sub

End Class
End Namespace
