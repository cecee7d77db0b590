' Shows the current pipeline's contacts in a list view and runs pipeline-level actions on them.
' Selection helpers walk the displayed items and resolve each item's Tag to a contact through
' Current_Pipeline. Record navigation keeps RecordIndex as a one-based position in the list, with
' 0 meaning no record; the first, last, current and increment helpers all work through
' Record_By_Index. Grouping builds one hashtable of ListViewGroup per column before assigning
' items to groups. The open, new, save, import and merge routines replace or change
' Current_Pipeline, refresh the list and raise PipelineOpened so listeners can react.
Imports DevComponents.DotNetBar
Imports System.ComponentModel
Imports System.IO
Imports DevComponents.Instrumentation
Imports Vcard

Namespace MinoNix
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Read once when the control is created; _BuildGroups checks it and leaves groupTables
    ''' untouched when visual themes are not present.
    ''' </summary>
    Private isRunningXPOrLater As Boolean = System.Windows.Forms.OSFeature.Feature.IsPresent(System.Windows.Forms.OSFeature.Themes)

    Public Selected_Keys As New ArrayList
    Private myIsClosed As Boolean = False
    ''' <summary>
    ''' A single edit form is reused by both NewLinkedContact overloads and _Contact_Edit; each one
    ''' assigns Contact before showing it, so the form always holds the contact that was set most
    ''' recently.
    ''' </summary>
    Public WithEvents contactEdit As New form_Contact

    ''' <summary>
    ''' One-based position of the current record in ListView_Items, with 0 meaning no record; for
    ''' example, Record_By_Index(2) sets it to 3.
    ''' </summary>
    Public RecordIndex As Integer = 0

    Private m_DateRangeDescription As String = ""

    Public Sub New()
        InitializeComponent()
        ' With no sort order set, _SetGroups clears the groups and exits, so the list stays
        ' ungrouped until a sort order is chosen.
        m_CategoryIndex = 0
        m_SortOrder = ColumnSorting.None
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's components container is released only on explicit disposal, because a
        ' finalizer pass must not touch other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Selects every displayed item whose contact's Rating lies within LowEnd..HighEnd, both ends
    ''' included; for example, 3..5 selects ratings 3, 4 and 5. Items that were already selected
    ''' stay selected, so the result adds to the existing selection. m_Kontact is left holding the
    ''' last contact examined.
    ''' </summary>
    Friend Sub Select_By_Rating(ByVal LowEnd As Integer, ByVal HighEnd As Integer)
        For Each TheItem As System.Windows.Forms.ListViewItem In Me.ListView_Items.Items
            Me.m_Kontact = Current_Pipeline.ContactFind(TheItem.Tag)
            If Me.m_Kontact.Rating >= LowEnd And Me.m_Kontact.Rating <= HighEnd Then
                TheItem.Selected = True
            End If
        Next

        ' Reports three counts that can differ: selected rows, displayed rows (possibly a filtered
        ' subset) and all contacts in the pipeline.
        Alert(Me, g.Contact_Template.LabelForContacts, "" & g.Contact_Template.LabelForContacts & " selected: " & Me.ListView_Items.SelectedItems.Count.ToString & "<br/>Contacts displayed: " & Me.ListView_Items.Items.Count.ToString & "<br/>Contacts: " & Current_Pipeline.Contacts.Count.ToString)
        ShowMessage()
        Me.ListView_Items.Focus()
    End Sub

    ''' <summary>
    ''' Works like Select_By_Rating but matches on the contact's own Search of the text, and also
    ''' adds to the existing selection. A Nothing text returns right after the panel refresh, with
    ''' no alert.
    ''' </summary>
    Friend Sub Select_By_Text(ByVal Text2Find As String)
        ShowMessage()
        If IsNothing(Text2Find) Then Return

        'Step through the displayed contacts...
        For Each TheItem As System.Windows.Forms.ListViewItem In Me.ListView_Items.Items
            'Search the displayed contact against the passed search text...
            Me.m_Kontact = Current_Pipeline.Contacts.Item(TheItem.Tag)
            If Me.m_Kontact.Search(Text2Find) Then
                'If it's a match, then select the record...
                TheItem.Selected = True
            End If
        Next

        Alert(Me, g.Contact_Template.LabelForContacts, "" & g.Contact_Template.LabelForContacts & " selected: " & Me.ListView_Items.SelectedItems.Count.ToString & "<br/>Contacts displayed: " & Me.ListView_Items.Items.Count.ToString & "<br/>Contacts: " & Current_Pipeline.Contacts.Count.ToString)
        ShowMessage()
        Me.ListView_Items.Focus()
    End Sub

    ''' <summary>
    ''' Clears the groups and, if a sort order is set, rebuilds every column's group table, takes
    ''' this column's table, sorts its groups by m_SortOrder and then puts each item into the group
    ''' that matches its cell text.
    ''' </summary>
    Private Sub _SetGroups(ByVal column As Integer)
        Me.ListView_Items.Groups.Clear()
        If m_SortOrder = ColumnSorting.None Then Exit Sub
        _BuildGroups()
        ' Storing the grouped column in settings is best effort; a failure is swallowed so that
        ' grouping still goes ahead.
        Try
            My.Settings.Task_GroupColumn = column
        Catch ex As Exception

        End Try

        ' Relies on _BuildGroups having just filled groupTables for every column.
        Dim groups As Hashtable = groupTables(column)
        ' The VB upper bound Count - 1 gives an array of exactly Count slots; an empty table gives
        ' a zero-length array.
        Dim groupList(groups.Count - 1) As ListViewGroup
        groups.Values.CopyTo(groupList, 0)
        Array.Sort(groupList, New ListViewGroupSorter(m_SortOrder))

        Me.ListView_Items.Groups.AddRange(groupList)

        Dim lvItem As ListViewItem
        Dim groupName As String
        For Each lvItem In Me.ListView_Items.Items
            groupName = lvItem.SubItems(column).Text
            ' The key must be derived exactly as CreateGroupsTable derives it, or the hashtable
            ' lookup misses and the item's Group becomes Nothing. Column 0 groups by its
            ' uppercased first letter, so "adams" and "Allen" both fall under "A".
            If column = 0 And Not String.IsNullOrEmpty(groupName) Then groupName = groupName.Substring(0, 1).ToUpper()
            lvItem.Group = CType(groups.Item(groupName), ListViewGroup)
        Next
    End Sub

    ''' <summary>
    ''' ReDim with Columns.Count as the upper bound makes Count + 1 slots; with 4 columns, indices 0
    ''' to 3 are filled and index 4 stays Nothing.
    ''' </summary>
    Public Sub _BuildGroups()
        ' Groups are only available on XP or later
        If Not isRunningXPOrLater Then Exit Sub


        ' Set the array to the number of columns we have
        ReDim groupTables(Me.ListView_Items.Columns.Count)

        ' Loop through each column, building its group table
        Dim index As Integer
        For index = 0 To Me.ListView_Items.Columns.Count - 1
            groupTables(index) = CreateGroupsTable(index)
        Next

    End Sub

    ''' <summary>
    ''' Walks the items once, and the first occurrence of each distinct key creates a left-aligned
    ''' group whose key and header are that key. Later duplicates are skipped. An empty cell gives a
    ''' group keyed by the empty string, because only non-empty text is cut to a letter.
    ''' </summary>
    Private Function CreateGroupsTable(ByVal column As Integer) As Hashtable

        ' Creates a HashTable keyed by group name with a value of a ListViewGroup
        Dim groups As New Hashtable()
        Dim lvItem As ListViewItem
        Dim groupName As String
        For Each lvItem In Me.ListView_Items.Items
            ' Get the name for this item's group
            groupName = lvItem.SubItems(column).Text
            If column = 0 And Not String.IsNullOrEmpty(groupName) Then groupName = groupName.Substring(0, 1).ToUpper()

            ' If we've already created this group then skip it
            If groups.Contains(groupName) Then
                Continue For
            End If

            ' Create a new group and add it to the table
            groups.Add(groupName, New ListViewGroup(groupName, HorizontalAlignment.Left))
        Next lvItem

        Return groups
    End Function


    ''' <summary>
    ''' Opens the import form modally. Its PipelineUpdated event is wired to Display_Items so that
    ''' the list refreshes while the dialog is open, and the form is disposed once it closes.
    ''' </summary>
    Public Sub Pipeline_Import()
        'Imports another pipeline file into the current pipeline...

        Dim myform As New form_Contact_Import
        AddHandler myform.PipelineUpdated, AddressOf Display_Items
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    ''' <summary>
    ''' Replaces the current pipeline with the imported one. If there are unsaved changes, Yes saves
    ''' first and No discards them. The new pipeline is then marked Dirty so it counts as unsaved
    ''' before the list refresh and the PipelineOpened event.
    ''' </summary>
    Public Sub ImportNewPipeEvent(ByVal ThePipeline As cls_Pipeline)
        'Saves the current and opens a new pipeline...
        If Current_Pipeline.Dirty Then
            Dim myform As New DevComponents.DotNetBar.MessageBoxEx
            Select Case DevComponents.DotNetBar.MessageBoxEx.Show("Save the changes to " & Current_Pipeline.WindowName, "Import new pipeline...", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    Pipeline_Save()
                    ' If the pipeline is still dirty after Pipeline_Save, the save is taken to
                    ' have failed or been cancelled, so the replacement is abandoned.
                    If Current_Pipeline.Dirty Then Exit Sub
            End Select
        End If

        Current_Pipeline = ThePipeline
        Current_Pipeline.Dirty = True
        Display_Items()
        RaiseEvent PipelineOpened(False)
    End Sub

    ''' <summary>
    ''' Merges the given pipeline's contacts into the current one instead of replacing it, then
    ''' refreshes the list and notifies listeners as a replacement would.
    ''' </summary>
    Public Sub ImportMergePipeEvent(ByVal ThePipeline As cls_Pipeline)
        'Imports another pipeline file into the current pipeline...
        Current_Pipeline.MergeContacts(ThePipeline, True, True)
        Display_Items()
        RaiseEvent PipelineOpened(False)
    End Sub



    ''' <summary>
    ''' A pipeline with no Location goes to Pipeline_SaveAs. Otherwise Save("") writes to the
    ''' existing location; success shows a summary in the panel and an alert, and failure shows
    ''' ErrorMessage in a task dialog.
    ''' </summary>
    Public Sub Pipeline_Save()
        'Saves the current pipeline...

        If Current_Pipeline.Location = "" Then
            Pipeline_SaveAs(Current_Pipeline)
        Else
            If Current_Pipeline.Save("") Then
                Dim msg As String = g.Summary_Line("Pipeline Saved", True)
                msg &= g.Summary_Line("Path", Current_Pipeline.Location, False)
                msg &= Current_Pipeline.Summary(False)
                ShowMessage("Information", msg)
                Alert(Me, "Your pipeline file has been saved.", "Your pipeline file has been saved as " & Current_Pipeline.Location)
            Else
                TaskDialog.Show("Save...", eTaskDialogIcon.Information, "There was a problem saving this pipeline.", Current_Pipeline.ErrorMessage & "<br/><br/><br/>", eTaskDialogButton.Ok)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ID change and the save act on Current_Pipeline, while the error text and summary come
    ''' from ThePipeline; Pipeline_Save passes Current_Pipeline, so on that path they are the same
    ''' object.
    ''' </summary>
    Public Sub Pipeline_SaveAs(ByVal ThePipeline As cls_Pipeline)
        Dim mysaveFileDialog As New SaveFileDialog

        With mysaveFileDialog
            .Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
            ' Cancelling leaves the pipeline exactly as it was, including its ID.
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                .Dispose()
                Exit Sub
            End If
        End With

        ' A new pipeline ID is assigned before writing so the copy under the new name gets its own
        ' identity, and the old ID is kept here to restore if the write fails.
        Dim TmpPllID As String = Current_Pipeline.PipelineID
        Current_Pipeline.NewPipelineID()
        If Current_Pipeline.Save(mysaveFileDialog.FileName) = False Then
            'There was a problem so assign the original ID...
            Current_Pipeline.PipelineID = TmpPllID
            ShowMessage("Save pipeline...", g.Summary_Warning(ThePipeline.ErrorMessage))
            mysaveFileDialog.Dispose()
            Exit Sub
        End If

        'Saved successfully so display the summary...
        mysaveFileDialog.Dispose()
        Dim msg As String = g.Summary_Line("Pipeline Saved As..", True)
        msg &= g.Summary_Line("Path", ThePipeline.Location, False)
        msg &= ThePipeline.Summary(False)
        ShowMessage("Information", msg)
        Alert(Me, "The pipeline has been saved", Current_Pipeline.Location)

        ' Raised so listeners pick up the new file location.
        RaiseEvent PipelineOpened(False)
    End Sub

    ''' <summary>
    ''' Offers Yes/No/Cancel when there are unsaved changes. Cancel aborts, Yes saves and aborts if
    ''' still dirty, and No discards. Then a fresh pipeline is created, the stored PipelinePath is
    ''' cleared, PipelineClosed is raised before PipelineOpened, and RecordIndex goes back to 0.
    ''' </summary>
    Public Sub Pipeline_New()
        Dim myresult As System.Windows.Forms.DialogResult

        If Current_Pipeline.Dirty Then
            Dim mymessage As String = "You have unsaved changes in the current pipeline. Do you wish to save them?"
            myresult = DevComponents.DotNetBar.MessageBoxEx.Show(mymessage, "N e w   p i p e l i n e...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If myresult = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            If myresult = System.Windows.Forms.DialogResult.Yes Then
                Pipeline_Save()
                If Current_Pipeline.Dirty Then Exit Sub
            End If
        End If

        Current_Pipeline = New cls_Pipeline
        g.Settings.PipelinePath = ""
        RaiseEvent PipelineClosed()
        RecordIndex = 0
        Display_Items()
        RaiseEvent PipelineOpened(False)
    End Sub

    ''' <summary>
    ''' Stores the contact, marks the pipeline dirty, shows it and raises Item_Created. An exception
    ''' at any step shows a warning, and the steps already done stay done; for example, a display
    ''' failure leaves the contact stored and Dirty set.
    ''' </summary>
    Private Sub Item_Added(ByVal TheContact As cls_Contact)
        Try
            Current_Pipeline.ContactUpdate(TheContact)
            Current_Pipeline.Dirty = True
            ShowMessage("Added item...", TheContact.Summary_Html)
            Display_Item(TheContact, False)
            RaiseEvent Item_Created(TheContact)
        Catch ex As Exception
            ShowMessage("Adding Item", g.Summary_Warning(ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Whether the list already has a row keyed by the contact's ID decides between updating that
    ''' row and raising Item_Changed, or adding a row and raising Item_Created.
    ''' </summary>
    Private Sub Item_Edited(ByVal TheContact As cls_Contact)
        If Me.ListView_Items.Items.ContainsKey(TheContact.ID) Then
            Display_Change_Item(TheContact)
            ShowMessage("Edit", TheContact.Summary_Html)
            Alert(Me, "Edited Contact: " & TheContact.Name_FullName, TheContact.Summary(False))
            RaiseEvent Item_Changed(TheContact)
        Else
            Display_Item(TheContact, False)
            ShowMessage("New", TheContact.Summary_Html)
            Alert(Me, "New Contact: " & TheContact.Name_FullName, TheContact.Summary(False))
            RaiseEvent Item_Created(TheContact)
        End If
    End Sub


    ''' <summary>
    ''' Errors while updating the panel are swallowed so that showing a message never interrupts the
    ''' caller.
    ''' </summary>
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String)
        Try
            panel_Information.TitleText = Title
            panel_Information.Text = Message
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The detail lines are added only when DetailMessage is non-empty. A Nothing DetailMessage
    ''' throws on Length inside the Try, so the title is updated but the text keeps its old value.
    ''' </summary>
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String, ByVal DetailTitle As String, ByVal DetailMessage As String)
        Try
            panel_Information.TitleText = Title
            Dim msg As String = Message
            If DetailMessage.Length > 0 Then
                msg &= g.Summary_Line(DetailTitle, False)
                msg &= g.Summary_Line(DetailMessage, "", True)
            End If
            panel_Information.Text = msg
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the selection, selects only the given row, looks up its Tag with ContactFind, stores
    ''' the result in m_Kontact and sets RecordIndex to the index plus 1; for example, index 2 gives
    ''' 3. An out-of-range index throws inside the Try, which resets RecordIndex to 0 and returns
    ''' Nothing.
    ''' </summary>
    Public Function Record_By_Index(ByVal ListViewIndex As Integer) As cls_Contact
        If ListView_Items.Items.Count = 0 Then
            RecordIndex = 0
            Return Nothing
        End If

        Try
            Me.ListView_Items.SelectedItems.Clear()
            Me.ListView_Items.Items.Item(ListViewIndex).Selected = True
            Dim MyKey As String = ListView_Items.Items(ListViewIndex).Tag
            m_Kontact = Current_Pipeline.ContactFind(MyKey)
            RecordIndex = ListViewIndex + 1
            Return m_Kontact
        Catch ex As System.Exception
            RecordIndex = 0
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Uses the first selected row without changing the selection. With nothing selected it falls
    ''' back to the first row; the False argument matters, because True would call straight back
    ''' here.
    ''' </summary>
    Public Function Record_First_Selected() As cls_Contact
        If Me.ListView_Items.SelectedItems.Count = 0 Then Return Record_First(False)
        Try
            Dim MyKey As String = ListView_Items.SelectedItems.Item(0).Tag
            m_Kontact = Current_Pipeline.ContactFind(MyKey)
            RecordIndex = ListView_Items.SelectedItems.Item(0).Index + 1
            Return m_Kontact
        Catch ex As Exception
            RecordIndex = 0
            Return Nothing
        End Try
    End Function

    Public Function Record_First(Optional ByVal FirstSelected As Boolean = False) As cls_Contact
        If Me.ListView_Items.Items.Count = 0 Then
            RecordIndex = 0
            Return Nothing
        Else
            ' Record_First_Selected falls back to this method with False, so the two cannot call
            ' each other forever.
            If FirstSelected Then Return Record_First_Selected()
            Return Record_By_Index(0)
        End If
    End Function

    Public Function Record_Current() As cls_Contact
        If ListView_Items.Items.Count = 0 Then
            RecordIndex = 0
            Return Nothing
        End If

        ' Clamps the stored position and reselects that row. For example, 0 maps to row 0, 7 in a
        ' 5-row list maps to the last row, and 3 maps to row 2.
        Select Case RecordIndex
            Case Is < 1
                Return Record_By_Index(0)
            Case Is > ListView_Items.Items.Count
                Return Record_By_Index(ListView_Items.Items.Count - 1)
            Case Else
                Return Record_By_Index(RecordIndex - 1)
        End Select
    End Function

    Public Function Record_Last() As cls_Contact
        If ListView_Items.Items.Count = 0 Then
            RecordIndex = 0
            Return Nothing
        Else
            Return Record_By_Index(ListView_Items.Items.Count - 1)
        End If
    End Function

    ''' <summary>
    ''' Moves relative to RecordIndex and clamps at both ends rather than wrapping. For example, at
    ''' RecordIndex 5 in a 5-row list, +1 gives 6, which stays on the last row; at RecordIndex 1, -1
    ''' gives 0, which goes to row 0.
    ''' </summary>
    Public Function Record_By_Increment(ByVal Increment As Integer) As cls_Contact
        If ListView_Items.Items.Count = 0 Then
            RecordIndex = 0
            Return Nothing
        End If

        Dim LVIndex As Integer = RecordIndex + Increment
        Select Case LVIndex
            Case Is < 1
                Return Record_By_Index(0)
            Case Is > ListView_Items.Items.Count
                Return Record_By_Index(ListView_Items.Items.Count - 1)
            Case Else
                Return Record_By_Index(LVIndex - 1)
        End Select
    End Function

    ''' <summary>
    ''' Shows only the selected rows; it does nothing when nothing is selected, so this route never
    ''' empties the list.
    ''' </summary>
    Friend Sub Show_Selected()
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Display_Items(Me.SelectedItemKeys)
    End Sub

    ''' <summary>
    ''' Shows only the rows that are not selected.
    ''' </summary>
    Friend Sub Hide_Selected()
        If ListView_Items.Items.Count = 0 Then Exit Sub
        Display_Items(Me.UnSelectedItemKeys)
    End Sub

    ''' <summary>
    ''' Shows all rows again. RecordIndex is forced to 0 only when the list ends up empty; otherwise
    ''' it keeps its value for Record_Current to clamp.
    ''' </summary>
    Public Sub Reset()
        Display_Items()
        If Me.ListView_Items.Items.Count = 0 Then Me.RecordIndex = 0
    End Sub


    Public Function NewLinkedContact(ByVal DealLink As cls_Link) As cls_Link
        'Starts a new contact by doing the following stuff...
        '   Create a new contact
        '   Associate the deal to the contact using the DealID
        '   Open the edit form for the data entry
        '       If Cancel was clicked then nothing is added to the Pipeline nor a summary alert
        '       If "Update" was clicked then add the contact to the pipeline AND return a link to the new contact...

        contactEdit.Contact = New cls_Contact

        'Add this new contact ID to the deal so it is linked.
        contactEdit.Control_Links_Display1.LinkAdd(DealLink)

        ' The parent form owns the dialog. Only Cancel counts as an abort, and any other result
        ' goes on to record the contact.
        If contactEdit.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then Return Nothing

        Try
            Current_Pipeline.Dirty = True
            ShowMessage("Added item...", contactEdit.Contact.Summary_Html)
            Display_Item(contactEdit.Contact, False)
            RaiseEvent Item_Created(contactEdit.Contact)
            Return contactEdit.Contact.Link
        Catch ex As Exception
            ShowMessage("Adding Contact", g.Summary_Warning(ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' IDs that are not in Current_Pipeline.Opportunities are skipped without notice; an empty list
    ''' opens the form with no deal links. Everything else works as in the single-link overload.
    ''' </summary>
    Public Function NewLinkedContact(ByVal DealIDs As ArrayList) As cls_Link
        'Starts a new contact that has links to one or more opportunites.
        '   Create a new contact
        '   Associate the deal to the contact using the DealID
        '   Open the edit form for the data entry
        '       If Cancel was clicked then nothing is added to the Pipeline nor a summary alert
        '       If "Update" was clicked then add the contact to the pipeline AND return a link to the new contact...

        contactEdit.Contact = New cls_Contact

        For Each MyDealID As String In DealIDs
            If Current_Pipeline.Opportunities.ContainsKey(MyDealID) Then
                Dim TheDeal As cls_Opportunity
                TheDeal = Current_Pipeline.Opportunities.Item(MyDealID)
                'Add this new contact ID to the deal so it is linked.
                contactEdit.Control_Links_Display1.LinkAdd(TheDeal.Link)
            End If
        Next

        If contactEdit.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then Return Nothing

        Try
            Current_Pipeline.Dirty = True
            ShowMessage("Added item...", contactEdit.Contact.Summary_Html)
            Display_Item(contactEdit.Contact, False)
            RaiseEvent Item_Created(contactEdit.Contact)
            Return contactEdit.Contact.Link
        Catch ex As Exception
            ShowMessage("Adding Contact", g.Summary_Warning(ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Contact links are opened here through Item_Edit using the link's Location. NotSet links are
    ''' ignored, and every other type is passed on through OpenLink.
    ''' </summary>
    Private Sub _OpenLink_handler(ByVal Link As cls_Link)
        If Link Is Nothing Then Exit Sub
        If Link.Type = cls_Link.LinkType.Contact Then
            Item_Edit(Link.Location)
        ElseIf Not Link.Type = cls_Link.LinkType.NotSet Then
            RaiseEvent OpenLink(Link)
        End If
    End Sub

    ''' <summary>
    ''' Clears LogRecentActivity before loading the contact into the shared form. The form is hidden
    ''' first because ShowDialog throws on a form that is already visible.
    ''' </summary>
    Private Sub _Contact_Edit(ByRef TheContact As cls_Contact)
        If IsNothing(TheContact) Then Exit Sub
        Me.ParentForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        TheContact.LogRecentActivity = ""

        contactEdit.Contact = TheContact

        Me.ParentForm.Cursor = System.Windows.Forms.Cursors.Default
        contactEdit.Visible = False
        contactEdit.ShowDialog(Me.ParentForm)
    End Sub

    ''' <summary>
    ''' Passes the new-task request on as this control's own event.
    ''' </summary>
    Private Sub _Task_New_handler(ByVal TaskID As String)
        RaiseEvent Task_New(TaskID)
    End Sub

    ''' <summary>
    ''' Passes the new appointment on as this control's own event.
    ''' </summary>
    Private Sub _Appointment_New(ByVal TheAppointment As cls_Appointment)
        RaiseEvent Appointment_New(TheAppointment)
    End Sub

    ''' <summary>
    ''' Passes the appointment change on as this control's own event.
    ''' </summary>
    Private Sub _Appointment_Changed(ByVal TheAppointment As cls_Appointment)
        RaiseEvent Appointment_Changed(TheAppointment)
    End Sub

    ''' <summary>
    ''' With no file name, the file chosen in the dialog is loaded into a temporary pipeline, so a
    ''' failed load leaves the current one in place. With a file name, the file is loaded straight
    ''' into Current_Pipeline. On success, RecordIndex is set to 1 so that Record_Current starts at
    ''' the first row.
    ''' </summary>
    Public Sub Pipeline_Open(Optional ByVal FileName As String = "", Optional ByVal IsShared As Boolean = False)
        If FileName.Length = 0 Then
            Dim myOpenFileDialog As OpenFileDialog
            myOpenFileDialog = New OpenFileDialog
            With myOpenFileDialog
                .Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    .Dispose()
                    Exit Sub
                End If
            End With

            Dim TmpPipeline As New cls_Pipeline
            If TmpPipeline.Load(myOpenFileDialog.FileName, True, True) = False Then
                myOpenFileDialog.Dispose()
                ShowMessage("Open", g.Summary_Warning(TmpPipeline.ErrorMessage))
                DevComponents.DotNetBar.MessageBoxEx.Show("Could not open this pipeline. " & TmpPipeline.ErrorMessage, "Open Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Current_Pipeline = TmpPipeline
            myOpenFileDialog.Dispose()
        Else
            If Current_Pipeline.Load(FileName, True, True) = False Then
                ShowMessage("Open", g.Summary_Warning(Current_Pipeline.ErrorMessage))
                DevComponents.DotNetBar.MessageBoxEx.Show("Could not open this pipeline. " & Current_Pipeline.ErrorMessage, "Open Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        RecordIndex = 1
        RaiseEvent PipelineOpened(False)
    End Sub

    ''' <summary>
    ''' Turns the one-based VB Collection into a zero-based array for the array overload; for
    ''' example, items 1..3 become strFile(0..2). Nothing or an empty collection only shows a
    ''' warning.
    ''' </summary>
    Private Sub Pipeline_Merge(ByVal FileNames As Collection)
        'Merges the pipelines whose file names are in the passed collection.

        If FileNames Is Nothing Then
            ShowMessage("Merge...", g.Summary_Warning("No pipelines were selected"))
            Exit Sub
        End If

        If FileNames.Count = 0 Then
            ShowMessage("Merge...", g.Summary_Warning("No pipelines were selected"))
            Exit Sub
        End If

        Dim strFile() As String
        ReDim strFile(FileNames.Count - 1)
        Dim index As Integer
        For index = 1 To FileNames.Count
            strFile(index - 1) = ""
            strFile(index - 1) = FileNames(index)
        Next
        Pipeline_Merge(strFile)
    End Sub

    ''' <summary>
    ''' Loads each file into its own pipeline and gathers the contacts into a temporary pipeline,
    ''' counting files that fail to load. Item_Created is raised for every gathered contact, and
    ''' then all of them are merged into the current pipeline in one step. Nothing or an empty array
    ''' only shows a warning.
    ''' </summary>
    Public Sub Pipeline_Merge(ByVal PipelineFileNames() As String)
        'Opens and merges contacts from each file in the list of pipelines that
        'are passed.

        If PipelineFileNames Is Nothing Then
            ShowMessage("Merge...", g.Summary_Warning("There are no pipelines to merge"))
            Exit Sub
        End If

        If PipelineFileNames.GetLength(0) = 0 Then
            ShowMessage("Merge...", g.Summary_Warning("There are no pipelines to merge"))
            Exit Sub
        End If

        Dim strPipelineFileName As String
        Dim TmpPipeline As New cls_Pipeline
        Dim entry As DictionaryEntry
        Dim tmpContact As cls_Contact
        Dim MergeCount As Integer
        Dim ContactCount As Integer
        ContactCount = 0
        Dim NotMergedCount As Integer
        Dim MyPipeline As cls_Pipeline
        Dim TextResults As String
        Dim PipelineCount As Integer = 0
        Dim PipelineNotMergedCount As Integer = 0

        ' A fresh pipeline for each file means one failed load does not affect the others.
        For Each strPipelineFileName In PipelineFileNames
            MyPipeline = New cls_Pipeline
            PipelineCount += 1
            If MyPipeline.Load(strPipelineFileName, True, True) Then
                ContactCount += MyPipeline.ContactCount
                TmpPipeline.MergeContacts(MyPipeline, False, True)
            Else
                PipelineNotMergedCount += 1
            End If
        Next

        ' When no contacts were gathered, the current pipeline is left untouched.
        If TmpPipeline.HasContacts = False Then
            ShowMessage("Merge...", g.Summary_Warning("There are no items to merge"))
            Exit Sub
        End If

        'Get updated contact from existing pipeline
        For Each entry In TmpPipeline.Contacts
            tmpContact = entry.Value
            RaiseEvent Item_Created(tmpContact)
        Next

        'Merge back the updated contacts...
        MergeCount = Current_Pipeline.MergeContacts(TmpPipeline, False, True)
        Reset()

        TextResults = Current_Pipeline.SummaryContacts(True) & NewLine
        TextResults &= g.Summary_Line("Pipeline merges attempted", PipelineCount.ToString, False)
        TextResults &= g.Summary_Line("Pipelines not merged", PipelineNotMergedCount.ToString, False)
        TextResults &= g.Summary_Line("" & g.Contact_Template.LabelForContacts & " attempted", TmpPipeline.ContactCount.ToString, False)
        TextResults &= g.Summary_Line("" & g.Contact_Template.LabelForContacts & " merged", MergeCount.ToString, False)
        NotMergedCount = TmpPipeline.ContactCount - MergeCount
        TextResults &= g.Summary_Line("" & g.Contact_Template.LabelForContacts & " not merged", NotMergedCount.ToString, False)
        ShowMessage("Merge...", TextResults)
    End Sub

    ''' <summary>
    ''' Rebuilds the columns from the template's SortedColumns and keeps only fields marked
    ''' VisibleAsColumn. Each header's Tag holds the field's Index, which links the column to its
    ''' field whatever order the user drags the columns into.
    ''' </summary>
    Public Sub _setup_ListColumns()
        'Use the Default List Template to create the list columns

        'First, remove the old columns
        Me.ListView_Items.Columns.Clear()

        'Now setup each column
        Dim Cols As ArrayList = g.Contact_Template.SortedColumns
        ' An empty template leaves the list with no columns.
        If Cols.Count = 0 Then Exit Sub
        Dim TmpColumn As ColumnHeader
        For Each TmpField As cls_FieldProperty In Cols
            If TmpField.VisibleAsColumn Then
                TmpColumn = Me.ListView_Items.Columns.Add(TmpField.Label)
                TmpColumn.Tag = TmpField.Index
                TmpColumn.ImageIndex = -1
            End If
        Next

        'Arrange the size of the columns
        Dim ColWidth As Integer
        ' Column width is the list width divided by the number of columns, clamped to 75..200. For
        ' example, 600/4 gives 150, 600/10 gives 60 and is raised to 75, and 1000/3 gives 333 and
        ' is cut to 200.
        If Me.ListView_Items.Columns.Count > 0 Then ColWidth = CInt(Me.ListView_Items.Width / Me.ListView_Items.Columns.Count)
        If ColWidth < 75 Then ColWidth = 75
        If ColWidth > 200 Then ColWidth = 200
        For Each TmpColumn In Me.ListView_Items.Columns
            TmpColumn.Width = ColWidth
        Next

        'Allow user to re-arrange the order of the columns
        Me.ListView_Items.AllowColumnReorder = True
    End Sub
End Class
End Namespace
