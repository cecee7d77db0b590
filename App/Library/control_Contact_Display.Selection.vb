' Bulk editing, selection, grouping, filter reset, import and save handling for the contact list
' shown in ListView_Items. Each list item's Tag is the key into common.Current_Pipeline.Contacts,
' and every method goes through that lookup to reach the contact behind a row. The SetSelected_
' methods change the rows the user has selected, mark the pipeline Dirty and report a summary with
' ShowMessage. The Select_By_ methods only change which rows are selected. Grouping rebuilds one
' hashtable of ListViewGroup objects per column from the current rows, so _BuildGroups must run
' before a column's groups are applied.
Namespace Library
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ListView_Items As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents chk_Filter_Status_Unknown As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Lead As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Engaged As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents Chk_Filter_Status_Customer As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Hold As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Completed As DevComponents.DotNetBar.CheckBoxItem


#Region "Enums..."

#End Region


    ''' <summary>
    ''' One Hashtable per column index, each mapping a cell's exact text to its ListViewGroup;
    ''' filled by _BuildGroups and read by _SetGroups.
    ''' </summary>
    Private groupTables() As Hashtable

#Region "Declarations..."

    ''' <summary>
    ''' Working variable that each loop in this file overwrites with the contact behind the current
    ''' row, so after a loop it holds the last contact touched.
    ''' </summary>
    Public m_Kontact As cls_Contact
    Public Contact_Template As cls_Template

#End Region


    ''' <summary>
    ''' Raised after an import replaces or merges into the current pipeline, with the resulting
    ''' common.Current_Pipeline as its argument.
    ''' </summary>
    Public Event PipelineOpened As PipelineOpenedEventHandler

#Region "Changing Items (Selected or All_..."

    ''' <summary>
    ''' Sets the status on every selected contact. It exits without changes when there is no
    ''' pipeline, no contacts or no selection. The row text is refreshed only when a column whose
    ''' Tag is 32 is present, so hidden values are not redrawn.
    ''' </summary>
    Friend Sub SetSelected_Status(ByVal TheStatus As cls_Contact.ContactStatus)
        If IsNothing(TheStatus) Then Exit Sub
        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        ' The wait cursor is set on the hosting form, so the control must sit on a form when this
        ' runs.
        Me.ParentForm.Cursor = Cursors.WaitCursor

        Dim DisplayChanges As Boolean = False
        ' Stops at the first column with the matching Tag; one match is enough to require
        ' redrawing the changed rows.
        For colcount As Integer = 0 To ListView_Items.Columns.Count - 1
            If ListView_Items.Columns.Item(colcount).Tag = 32 Then
                DisplayChanges = True
                Exit For
            End If
        Next
        ' BeginUpdate and EndUpdate bracket the loop so the list repaints once rather than once
        ' per changed row.
        ListView_Items.BeginUpdate()
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            ' The row's Tag is the key that finds its contact in the pipeline.
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.Status = TheStatus
            m_Kontact.LastModified = Now
            If DisplayChanges = True Then Display_Change_Item(m_Kontact)
        Next
        ListView_Items.EndUpdate()

        ' Marking the pipeline Dirty is what makes ImportNewPipeEvent and Exit_Save offer to save
        ' these edits.
        common.Current_Pipeline.Dirty = True

        ' The summary is built from three lines; only the first call passes True as its last
        ' argument.
        Dim Body As String = common.g.Summary_Line("Change", "Status", True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line("Status is now", TheStatus.ToString, False)
        ShowMessage("Change...", Body)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same flow as SetSelected_Status, applied to RatingValue, with the redraw decided by a column
    ''' whose Tag is 30; the message shows RatingDescription of the new value.
    ''' </summary>
    Friend Sub SetSelected_Rating(ByVal TheRating As Integer)
        If IsNothing(TheRating) Then Exit Sub
        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim DisplayChanges As Boolean = False
        For colcount As Integer = 0 To ListView_Items.Columns.Count - 1
            If ListView_Items.Columns.Item(colcount).Tag = 30 Then
                DisplayChanges = True
                Exit For
            End If
        Next
        ListView_Items.BeginUpdate()
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.RatingValue = TheRating
            m_Kontact.LastModified = Now
            If DisplayChanges = True Then Display_Change_Item(m_Kontact)
        Next
        ListView_Items.EndUpdate()
        common.Current_Pipeline.Dirty = True


        Dim Body As String = common.g.Summary_Line("Change", "Rating", True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line("Rating is now", RatingDescription(TheRating), False)
        ShowMessage("Change...", Body)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same flow as SetSelected_Status, applied to ProgressValue, with the redraw decided by a
    ''' column whose Tag is 31; the message shows the value followed by "%", for example 40 is shown
    ''' as "40%".
    ''' </summary>
    Friend Sub SetSelected_Progress(ByVal TheProgress As Integer)
        If IsNothing(TheProgress) Then Exit Sub
        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim DisplayChanges As Boolean = False
        For colcount As Integer = 0 To ListView_Items.Columns.Count - 1
            If ListView_Items.Columns.Item(colcount).Tag = 31 Then
                DisplayChanges = True
                Exit For
            End If
        Next
        ListView_Items.BeginUpdate()
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.ProgressValue = TheProgress
            m_Kontact.LastModified = Now
            If DisplayChanges = True Then Display_Change_Item(m_Kontact)
        Next
        ListView_Items.EndUpdate()

        common.Current_Pipeline.Dirty = True


        Dim Body As String = common.g.Summary_Line("Change", "Progress", True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line("Progress is now", TheProgress.ToString & "%", False)
        ShowMessage("Change...", Body)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same flow as SetSelected_Status, applied to SalesOwner, with the redraw decided by a column
    ''' whose Tag is 29. A Nothing owner leaves all contacts unchanged.
    ''' </summary>
    Friend Sub SetSelected_Owner(ByVal TheOwner As String)
        If IsNothing(TheOwner) Then Exit Sub
        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim DisplayChanges As Boolean = False
        For colcount As Integer = 0 To ListView_Items.Columns.Count - 1
            If ListView_Items.Columns.Item(colcount).Tag = 29 Then
                DisplayChanges = True
                Exit For
            End If
        Next
        ListView_Items.BeginUpdate()
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.SalesOwner = TheOwner
            m_Kontact.LastModified = Now
            If DisplayChanges = True Then Display_Change_Item(m_Kontact)
        Next
        ListView_Items.EndUpdate()

        common.Current_Pipeline.Dirty = True


        Dim Body As String = common.g.Summary_Line("Change", "Owner", True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line("Owner is now", TheOwner, False)
        ShowMessage("Change...", Body)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes NewString into one numbered data field of every selected contact. FieldName is used
    ''' only in the summary text.
    ''' </summary>
    Friend Sub SetSelected_Field(ByVal TheFieldIndex As Integer, ByVal FieldName As String, ByVal NewString As String)
        If IsNothing(NewString) Then Exit Sub

        If IsNothing(TheFieldIndex) Then Exit Sub
        ' Only indexes 1 to 19 are accepted. Any other index returns before any contact is
        ' touched.
        If TheFieldIndex < 1 Or TheFieldIndex > 19 Then Exit Sub

        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor

        Dim DisplayChanges As Boolean = False
        For colcount As Integer = 0 To ListView_Items.Columns.Count - 1
            ' Here the column Tag is compared with the field index itself. For example, editing
            ' field 5 redraws rows only if some column has Tag 5.
            If ListView_Items.Columns.Item(colcount).Tag = TheFieldIndex Then
                DisplayChanges = True
                Exit For
            End If
        Next
        ListView_Items.BeginUpdate()
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.Data(TheFieldIndex) = NewString
            m_Kontact.LastModified = Now
            If DisplayChanges = True Then Display_Change_Item(m_Kontact)
        Next
        ListView_Items.EndUpdate()

        common.Current_Pipeline.Dirty = True


        Dim Body As String = common.g.Summary_Line("Change", FieldName, True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line(FieldName & " is now", NewString, False)
        ShowMessage("Change...", Body)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Appends NewEntry to one of the three journals (index 0 to 2) of every selected contact,
    ''' timestamped with the current time.
    ''' </summary>
    Friend Sub SetSelected_JournalEntry(ByVal TheJournalIndex As Integer, ByVal JournalName As String, ByVal NewEntry As String)
        If IsNothing(NewEntry) Then Exit Sub

        If IsNothing(TheJournalIndex) Then Exit Sub
        If TheJournalIndex < 0 Or TheJournalIndex > 2 Then Exit Sub

        If common.Current_Pipeline Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts Is Nothing Then Exit Sub
        If common.Current_Pipeline.Contacts.Count = 0 Then Exit Sub

        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor


        ' No column check, BeginUpdate or Display_Change_Item here, so the visible rows are not
        ' redrawn after a journal entry is added.
        For Each ListViewItem As ListViewItem In ListView_Items.SelectedItems
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            m_Kontact.Journal_Add_Entry(NewEntry, True, Now, TheJournalIndex)
            m_Kontact.LastModified = Now
        Next


        common.Current_Pipeline.Dirty = True

        Dim Body As String = common.g.Summary_Line("Journal", JournalName, True)
        Body &= common.g.Summary_Line("Items updated", ListView_Items.SelectedItems.Count.ToString, False)
        Body &= common.g.Summary_Line("Entry added", NewEntry, False)
        ShowMessage("Add journal entry...", Body)
        Me.ParentForm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets Selected on every row whose progress lies within LowEnd to HighEnd, both ends included.
    ''' With 25 and 50, rows at 25, 40 and 50 change and a row at 60 keeps its current selection
    ''' state. Passing False deselects the matching rows instead.
    ''' </summary>
    Friend Sub Select_By_Progress(ByVal LowEnd As Integer, ByVal HighEnd As Integer, ByVal Selected As Boolean)

        Me.ParentForm.Cursor = Cursors.WaitCursor
        For Each ListViewItem As ListViewItem In ListView_Items.Items
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)
            ' Rows outside the range are not touched, so repeated calls add to, or remove from,
            ' the existing selection.
            If m_Kontact.ProgressValue >= LowEnd And m_Kontact.ProgressValue <= HighEnd Then
                ListViewItem.Selected = Selected
            End If
        Next
        ' Focus is returned to the list so the changed selection is shown as active.
        ListView_Items.Focus()
        Me.ParentForm.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Same as Select_By_Progress, tested against RatingValue with both bounds included.
    ''' </summary>
    Friend Sub Select_By_Rating(ByVal LowEnd As Integer, ByVal HighEnd As Integer, ByVal Selected As Boolean)

        Me.ParentForm.Cursor = Cursors.WaitCursor
        For Each ListViewItem As ListViewItem In ListView_Items.Items
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)
            If m_Kontact.RatingValue >= LowEnd And m_Kontact.RatingValue <= HighEnd Then
                ListViewItem.Selected = Selected
            End If
        Next
        ListView_Items.Focus()
        Me.ParentForm.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Selects or deselects every row in the list, regardless of its contact's values.
    ''' </summary>
    Friend Sub Select_By_All(ByVal Selected As Boolean)
        Me.ParentForm.Cursor = Cursors.WaitCursor
        For Each ListViewItem As ListViewItem In ListView_Items.Items
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)
            ListViewItem.Selected = Selected
        Next
        ListView_Items.Focus()
        Me.ParentForm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each flag enables one status. A row changes only when its contact's status matches a flag
    ''' that is True, and rows with other statuses keep their current selection state.
    ''' </summary>
    Friend Sub Select_By_Status(ByVal SetUnknown As Boolean, ByVal SetLead As Boolean, ByVal SetEngaged As Boolean, ByVal SetCustomer As Boolean, ByVal SetHold As Boolean, ByVal SetCompleted As Boolean, Optional ByVal Selected As Boolean = True)
        Me.ParentForm.Cursor = Cursors.WaitCursor
        For Each ListViewItem As ListViewItem In ListView_Items.Items
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)
            Select Case m_Kontact.Status
                Case cls_Contact.ContactStatus.Unknown
                    If SetUnknown = True Then ListViewItem.Selected = Selected
                Case cls_Contact.ContactStatus.Lead
                    If SetLead = True Then ListViewItem.Selected = Selected
                Case cls_Contact.ContactStatus.Engaged
                    If SetEngaged = True Then ListViewItem.Selected = Selected
                Case cls_Contact.ContactStatus.Customer
                    If SetCustomer = True Then ListViewItem.Selected = Selected
                Case cls_Contact.ContactStatus.Hold
                    If SetHold = True Then ListViewItem.Selected = Selected
                Case cls_Contact.ContactStatus.Completed
                    If SetCompleted = True Then ListViewItem.Selected = Selected
            End Select

        Next
        ListView_Items.Focus()
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Selects rows whose chosen field contains Text2Find. Numbers 1 to 20 read the contact's data
    ''' fields and 21 to 23 read its three journals. For example, 22 gives 22 - 21 = 1 and searches
    ''' Journal1.
    ''' </summary>
    Friend Sub Select_By_Text(ByVal FieldNumber As Integer, ByVal Text2Find As String, Optional ByVal Selected As Boolean = True)

        ' find the fields that match

        If IsNothing(Text2Find) Then Exit Sub
        If IsNothing(FieldNumber) Then Exit Sub
        ' An empty search text would match every row, so it is rejected before the loop.
        If Text2Find.Length = 0 Then Exit Sub
        If FieldNumber > 23 Then Exit Sub
        If FieldNumber < 1 Then Exit Sub

        Me.ParentForm.Cursor = Cursors.WaitCursor
        For Each ListViewItem As ListViewItem In ListView_Items.Items
            m_Kontact = common.Current_Pipeline.Contacts.Item(ListViewItem.Tag)

            ' A number below 21 is handled by the first branch. The Select Case only covers 21 to
            ' 23, which the earlier range checks guarantee.
            Dim TheText As String = ""
            If FieldNumber < 21 Then
                TheText = m_Kontact.Data(FieldNumber)
            Else

                Select Case FieldNumber - 21
                    Case 0
                        TheText = m_Kontact.Journal
                    Case 1
                        TheText = m_Kontact.Journal1
                    Case 2
                        TheText = m_Kontact.Journal2
                End Select
            End If
            ' InStr returns the 1-based position of the match, so any value above zero means the
            ' text occurs somewhere in the field.
            If InStr(TheText, Text2Find) > 0 Then
                ListViewItem.Selected = Selected
            End If
        Next
        ListView_Items.Focus()
        Me.ParentForm.Cursor = Cursors.Default
    End Sub


#End Region


#Region "Groups..."


    ''' <summary>
    ''' Regroups every row by the text of the given column. The groups are rebuilt first so they
    ''' reflect the current row texts.
    ''' </summary>
    Private Sub _SetGroups(ByVal column As Integer)

        ' Clear the ListView.Groups collection.
        ListView_Items.Groups.Clear()

        ' Rebuild the lists.
        Me._BuildGroups()

        ' Saving the chosen column to settings is attempted, and any failure there is swallowed so
        ' that grouping still goes ahead.
        Try
            My.Settings.Task_GroupColumn = column
        Catch exp As Exception

        End Try

        ' Obtain the hash table for the selected column.
        Dim groupTable As Hashtable = Me.groupTables(column)

        ' Convert it to an array.
        Dim groups(groupTable.Count - 1) As ListViewGroup
        ' Copies the table's groups into an array sized to the table count so they can be sorted
        ' before being added.
        groupTable.Values.CopyTo(groups, 0)

        ' Sort the new array.
        System.Array.Sort(groups, New ListViewGroupSorter(System.Windows.Forms.SortOrder.Ascending))

        ' Finally, update the ListView. The ListViewItem.Group 
        ' property consults the listView .Groups collection, so it 
        ' requires that all of your lists already be created.
        ListView_Items.Groups.AddRange(groups)

        ' Each row is placed in the group whose key equals its cell text in that column.
        ' CreateGroupsTable created a group for every distinct text, so each lookup finds a group.
        For Each item As ListViewItem In ListView_Items.Items
            ' Add the item to the appropriate list group.
            Dim groupName As String = item.SubItems(column).Text
            ' The Hashtable lookup is by exact string, so texts that differ only in case fall into
            ' separate groups.
            item.Group = groupTable(groupName)
        Next item


    End Sub
    ''' <summary>
    ''' Rebuilds one group table per column from the rows now in the list. It does nothing when
    ''' isRunningXPOrLater is False, and in that case groupTables keeps its previous contents.
    ''' </summary>
    Public Sub _BuildGroups()

        ' No need to do anything if we are under Windows 2000 
        ' (grouping supported here only under WinXP).
        If Me.isRunningXPOrLater = False Then Exit Sub

        ' Create new Hashtables objects for each column, and each 
        ' one contains a collections of ListViewGroup objects for each item in that column.
        ReDim Me.groupTables(ListView_Items.Columns.Count)

        ' Every column is processed, so _SetGroups can later choose any column without another
        ' scan.
        For columnIndex As Integer = 0 To ListView_Items.Columns.Count - 1

            ' Create a hash table of ListViewGroup categories for this column.
            Me.groupTables(columnIndex) = CreateGroupsTable(columnIndex)

        Next columnIndex

    End Sub

    ''' <summary>
    ''' Returns one left-aligned ListViewGroup per distinct cell text in the column. For example,
    ''' rows with "A", "B" and "A" yield two groups keyed "A" and "B".
    ''' </summary>
    Private Function CreateGroupsTable(ByVal column As Integer) As Hashtable

        ' Create and fill a hash table with the unique items in the specified column.
        Dim groupTable As New Hashtable()
        For Each item As ListViewItem In ListView_Items.Items

            Dim groupName As String = item.SubItems(column).Text

            ' Contains prevents a duplicate key error from Add when several rows share the same
            ' text.
            If Not groupTable.Contains(groupName) Then
                groupTable.Add(groupName, New ListViewGroup(groupName, HorizontalAlignment.Left))
            End If

        Next

        Return groupTable

    End Function

#End Region


#Region "Filtering..."


    ''' <summary>
    ''' Clears the date range description, ticks all six status filter checkboxes and resets the
    ''' pipeline's visibility and filter state. The list is redrawn unless the caller passes False,
    ''' for example to batch this with further changes.
    ''' </summary>
    Private Sub _Filter_Reset(Optional ByVal ReDisplay_List As Boolean = True)
        m_DateRangeDescription = ""

        chk_Filter_Status_Engaged.Checked = True
        chk_Filter_Status_Hold.Checked = True
        chk_Filter_Status_Lead.Checked = True
        chk_Filter_Status_Completed.Checked = True
        chk_Filter_Status_Unknown.Checked = True
        Chk_Filter_Status_Customer.Checked = True

        common.Current_Pipeline.VisibilityContacts_Reset(True)
        common.Current_Pipeline.FilterContact_Reset(True)
        If ReDisplay_List = True Then Display_Items()


    End Sub

#End Region

#Region "Import pipeline"

    ''' <summary>
    ''' Opens the import dialog modelessly. The chosen pipeline comes back later through the
    ''' Pipeline_New or Pipeline_Merge event, which are handled by the two methods below.
    ''' </summary>
    Public Sub Pipeline_Import()
        Dim TheDialog As New form_Import

        AddHandler TheDialog.Pipeline_New, AddressOf ImportNewPipeEvent
        AddHandler TheDialog.Pipeline_Merge, AddressOf ImportMergePipeEvent

        ' The dialog receives Contact_Template as its labels and is told it is importing contacts.
        TheDialog.Labels = Contact_Template
        TheDialog.ImportingContacts = True

        TheDialog.Show()


    End Sub

    ''' <summary>
    ''' Replaces the current pipeline with an imported one. If there are unsaved edits, the user is
    ''' offered a save first, and answering No discards them.
    ''' </summary>
    Public Sub ImportNewPipeEvent(ByVal ThePipeline As cls_Pipeline)
        ' save the open pipeline.

        If common.Current_Pipeline.Dirty = True Then
            Dim message As New DevComponents.DotNetBar.MessageBoxEx

            Dim msg As String = "Save the changes to " & common.Current_Pipeline.WindowName
            If DevComponents.DotNetBar.MessageBoxEx.Show(msg, "Import new pipeline...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Pipeline_Save(common.Current_Pipeline)
                ' If the pipeline is still Dirty after Pipeline_Save, the save did not complete,
                ' so the import is abandoned to avoid losing the open pipeline's edits.
                If common.Current_Pipeline.Dirty Then Exit Sub
            End If
        End If

        common.Current_Pipeline = ThePipeline
        ' The imported pipeline is marked Dirty because it has not yet been saved to any location.
        common.Current_Pipeline.Dirty = True

        Display_Items()

        RaiseEvent PipelineOpened(common.Current_Pipeline)


    End Sub
    ''' <summary>
    ''' Merges the imported contacts into the open pipeline rather than replacing it, then redraws
    ''' the list and raises PipelineOpened for the same pipeline object.
    ''' </summary>
    Public Sub ImportMergePipeEvent(ByVal ThePipeline As cls_Pipeline)

        common.Current_Pipeline.MergeContacts(ThePipeline, True, True)
        Display_Items()

        RaiseEvent PipelineOpened(common.Current_Pipeline)


    End Sub

#End Region


#Region "Save..."

    ''' <summary>
    ''' Used on exit. A Dirty pipeline is saved in place when it has a location, and otherwise goes
    ''' through the Save As dialog. Afterwards, a non-empty location is remembered as the pipeline
    ''' path.
    ''' </summary>
    Public Sub Exit_Save()

        If common.Current_Pipeline.Dirty = True Then
            If common.Current_Pipeline.Location.Length > 0 Then
                ' save the open file

                Pipeline_Save(common.Current_Pipeline)
            Else
                ' show the dialog, saving will set the last path
                Pipeline_SaveAs(common.Current_Pipeline, 0, "Save pipeline...")

            End If

        End If

        ' Checked after the save so that a location chosen in the Save As dialog is also the one
        ' remembered.
        If common.Current_Pipeline.Location.Length > 0 Then
            common.g.Settings.PipelinePath = common.Current_Pipeline.Location
        End If

    End Sub

#End Region


End Class
End Namespace
