' Connects a contact list view to the current pipeline held in Current_Pipeline. Each row's Tag
' holds a contact ID, and each column's Tag holds a field index into the contact's Data and into
' Contact_Template. RecordIndex tracks the current row as a 1-based position, with 0 meaning none;
' the methods that add, delete or sort rows keep it in step. Button handlers route list actions
' (edit, delete, cut, copy, paste, sort, show or hide) and pipeline actions (new, open, save,
' merge, export, close) to pipeline methods. Results are reported through ShowMessage as HTML
' summaries.
Namespace Library
Partial Public Class control_Contact_Display
	Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' Joins HTML summary fragments passed to ShowMessage, since the messages are built from HTML
	''' snippets.
	''' </summary>
	Private Const NewLine As String = "<br></br>"

    Friend WithEvents chk_Display_GroupSort As DevComponents.DotNetBar.CheckBoxItem

    Public Event TemplateLoaded As TemplateLoadedEventHandler

	Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

		' An empty selection returns before RecordIndex or ItemClicked are touched, because the
		' code after the branches reads SelectedItems(0).
		If Me.ListView_Items.SelectedItems.Count = 0 Then
			Exit Sub
		ElseIf Me.ListView_Items.SelectedItems.Count > 1 Then
			' With several rows selected, only keys that resolve in Current_Pipeline.Contacts are
			' kept, because a failed lookup jumps to the Catch before the key is added to
			' Selected_Keys.
			Dim sub_Collection As New Collection
			Dim Key As ListViewItem
			Dim e1 As Exception

			Me.Selected_Keys = New ArrayList
			For Each Key In Me.ListView_Items.SelectedItems
				Try
					Call sub_Collection.Add(Current_Pipeline.Contacts.Item(Key.Tag))
					Call Me.Selected_Keys.Add(Key.Tag)
				Catch e1
					'Just skip missing keys
				End Try
			Next Key

			' The multi-selection summary is built from the collected keys, not from
			' sub_Collection, which is only filled and then released.
			ShowMessage("Selcted Items", Current_Pipeline.SummaryContacts(Me.Selected_Keys, True))

			sub_Collection = Nothing
			System.GC.Collect()

		Else
			If Me.ListView_Items.SelectedItems.Item(0) Is Nothing Then Exit Sub
			' A single selection also becomes m_Kontact, so later single-item actions work on this
			' contact.
			Me.m_Kontact = CType(Current_Pipeline.Contacts.Item(Me.ListView_Items.SelectedItems.Item(0).Tag), cls_Contact)
            ShowMessage(Me.m_Kontact.Name, Me.m_Kontact.Summary_Html, Me.m_Kontact.Journal)

			Me.Selected_Keys = New ArrayList
            Me.Selected_Keys.Add(Me.ListView_Items.SelectedItems(0).Tag)
        End If

        ' RecordIndex is 1-based: clicking the row at Index 0 stores 1.
        Me.RecordIndex = Me.ListView_Items.SelectedItems(0).Index + 1
        RaiseEvent ItemClicked(Me.Selected_Keys)
	End Sub

	Private Sub rbtn_Action_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Edit.Click, cbtn_Listview_Edit.Click
		' An edit with one row selected edits that contact and ignores any lookup or edit failure;
		' several rows go to Items_Edit with SelectedItemKeys.
		If Me.ActiveControl Is Nothing Then
			ShowMessage("Edit item...", g.Summary_Warning("Nothing selected"))
		ElseIf Me.ListView_Items.SelectedItems.Count = 0 Then
            ShowMessage("Edit item...", g.Summary_Warning("Nothing selected"))
        ElseIf Me.ListView_Items.SelectedItems.Count = 1 Then
            Try
                Me.m_Kontact = CType(Current_Pipeline.Contacts.Item(Me.ListView_Items.SelectedItems.Item(0).Tag), cls_Contact)
				Call Me._Contact_Edit(Me.m_Kontact)
			Catch e1 As Exception
			End Try
        Else
            Call Me.Items_Edit(Me.SelectedItemKeys)
        End If
    End Sub

	Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
		Me.ParentForm.Cursor = Cursors.WaitCursor
		' Each header click flips the direction stored in m_SortOrder, so the first click after an
		' ascending sort gives a descending one, whatever column was sorted before.
		If Me.m_SortOrder = ColumnSorting.Ascending Then
			Call SortManager(e.Column, Status.ColumnSorting.Descending)
		Else
			SortManager(e.Column, Status.ColumnSorting.Ascending)
		End If

		' Grouping by the clicked column is only rebuilt when the group-sort check box is on and
		' isRunningXPOrLater is True; otherwise any existing groups are removed.
		If Me.chk_Display_GroupSort.Checked And Me.isRunningXPOrLater = True Then
			Call _SetGroups(e.Column)
		Else
			Me.ListView_Items.Groups.Clear()
		End If

		Call _ListColorize(False)

		Me.ParentForm.Cursor = Cursors.Default
	End Sub

	''' <summary>
	''' Installs a Descend or Ascend comparer for the column, then moves RecordIndex to wherever the
	''' previously current row landed after sorting.
	''' </summary>
	Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As Status.ColumnSorting)
		Dim CurrentItemKeyRecordIndex As String = ""
		Dim theLabel As String

		Try
			' The current row's contact ID is captured before sorting, because the row positions
			' change once the comparer is assigned; a stale RecordIndex is caught and leaves the
			' ID empty.
			If Me.RecordIndex > 0 Then CurrentItemKeyRecordIndex = CStr(Me.ListView_Items.Items.Item(Me.RecordIndex - 1).Tag)
		Catch
		End Try

		' The column's Tag gives the contact field index the comparer sorts on and the template
		' label shown in the message.
		Dim theIndex As Integer = CInt(Me.ListView_Items.Columns(theColumn).Tag)

        theLabel = g.Summary_Line("Column", Me.Contact_Template.Label(theIndex), True)

		' ColumnSorting.None is treated as descending.
		If sort = Status.ColumnSorting.Descending Or sort = Status.ColumnSorting.None Then
			theLabel &= g.Summary_Line("Sort", "Descending", False)

			Dim lvwColumnSorter As New Descend(theColumn)
			lvwColumnSorter.Contacts = Current_Pipeline.Contacts
			lvwColumnSorter.FieldIndex = theIndex
			' Assigning ListViewItemSorter is what triggers the re-sort of the list view's items.
			Me.ListView_Items.ListViewItemSorter = lvwColumnSorter
            Me.m_SortOrder = ColumnSorting.Descending
            lvwColumnSorter = Nothing

        ElseIf sort = Status.ColumnSorting.Ascending Then
            theLabel &= g.Summary_Line("Sort", "Ascending", False)

            Dim lvwColumnSorter As New Ascend(theColumn)
            lvwColumnSorter.Contacts = Current_Pipeline.Contacts
            lvwColumnSorter.FieldIndex = theIndex
            Me.ListView_Items.ListViewItemSorter = lvwColumnSorter
            Me.m_SortOrder = ColumnSorting.Ascending
            lvwColumnSorter = Nothing
        End If

        ' Example: with RecordIndex 3, the ID of the row at Index 2 is saved; if that row sorts to
        ' Index 5, RecordIndex becomes 6. The Tag comparison is a late-bound subtraction, so any
        ' Tag that cannot be treated as a number throws, and RecordIndex is reset to 0.
        If CurrentItemKeyRecordIndex.Length > 0 Then
            Try
                Dim ctr As ListViewItem
                For Each ctr In Me.ListView_Items.Items
                    If (ctr.Tag - CurrentItemKeyRecordIndex) = 0 Then
                        Me.RecordIndex = ctr.Index + 1
                    End If
                Next ctr
            Catch
                Me.RecordIndex = 0
            End Try
        End If

        ShowMessage("Sort...", theLabel & NewLine & Current_Pipeline.SummaryContacts(False))
    End Sub

    Private Sub rbtn_Action_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_New.Click, cbtn_Listview_New.Click
        Call _Contact_New()
    End Sub


    Private Sub rbtn_Action_Merge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Multiselect lets several pipeline files be chosen and passed together to Pipeline_Merge.
        With Me.OpenFileDialog1
            .Filter = "Sales Pipeline (*.XML)|*.xml"
            .Title = "O p e n  S a l e s  P i p e l i n e s ..."
            .AddExtension = True
            .DefaultExt = ".xml"
            .Multiselect = True
            .CheckFileExists = True
        End With

        If Me.OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

        Call Me.Pipeline_Merge(Me.OpenFileDialog1.FileNames)

    End Sub

    Private Sub rbtn_Actio_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        With Me.SaveFileDialog1
            .Filter = "Sales Pipeline (*.XML)|*.xml"
            .Title = "S a v e  View As S a l e s  P i p e l i n e ..."
            .AddExtension = True
            .DefaultExt = ".xml"
            .CheckPathExists = True
            .OverwritePrompt = True
            .FileName = ""
        End With

        Dim theMessage As String
        If Me.SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Passing False saves in the pipeline's own format; the export handler passes True for
        ' delimited text. On failure, the pipeline's ErrorMessage is shown instead of the summary.
        If Current_Pipeline.Save(Me.SaveFileDialog1.FileName, False) = False Then
            ShowMessage("Save", g.Summary_Warning(Current_Pipeline.ErrorMessage))
        Else
            theMessage = g.Summary_Line("Saved as", Current_Pipeline.Location, True)
            theMessage &= Current_Pipeline.SummaryContacts(False)
            ShowMessage("Save as...", theMessage)
        End If

    End Sub

    Private Sub rbtn_Action_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.SaveFileDialog1.Filter = "Comma Delimited Text (*.CSV)|*.csv|Tab Delimited Text (*.TXT)|*.txt"
        Me.SaveFileDialog1.Title = "E x p o r t  C o n t a c t s..."
        Me.SaveFileDialog1.AddExtension = True
        Me.SaveFileDialog1.DefaultExt = ".csv"
        ' FilterIndex is 1-based, so 2 preselects the tab-delimited entry even though DefaultExt
        ' is .csv.
        Me.SaveFileDialog1.FilterIndex = 2
        Me.SaveFileDialog1.CheckPathExists = True
        Me.SaveFileDialog1.OverwritePrompt = True

        If Me.SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

        If Current_Pipeline.Save(Me.SaveFileDialog1.FileName, True) = False Then
            ShowMessage("Export", g.Summary_Warning(Current_Pipeline.ErrorMessage))

        Else
            Dim theMessage As String

            ' The count reported is the pipeline's whole contact collection, not just the rows
            ' visible in the list.
            theMessage = g.Summary_Line("Items exported", Current_Pipeline.Contacts.Count.ToString, True)
            theMessage &= Current_Pipeline.SummaryContacts(False)
            ShowMessage("Export...", theMessage)
        End If

    End Sub

    Private Sub rbtn_Action_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Delete.Click, cbtn_Listview_Delete.Click
        ' Deletion is refused only when no control on this user control has focus; an empty
        ' SelectedItemKeys is passed through to _Contact_Delete.
        If Me.ActiveControl Is Nothing Then
            ShowMessage("Delete items...", g.Summary_Warning("Nothing selected"))

        Else
            Call Me._Contact_Delete(Me.SelectedItemKeys)
        End If

    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.ListView_Items.SelectedItems Is Nothing Then
            Exit Sub

        ElseIf Me.ListView_Items.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Me.m_Kontact = CType(Current_Pipeline.Contacts.Item(Me.ListView_Items.SelectedItems.Item(0).Tag), cls_Contact)
        Call Me._Contact_Edit(Me.m_Kontact)
    End Sub

    Private Sub cbtn_Listview_ShowSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtn_Listview_ShowSelected.Click
        Call Me.Show_Selected()
    End Sub

    Private Sub cbtn_Listview_HideSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtn_Listview_HideSelected.Click
        Call Me.Hide_Selected()
    End Sub

    Private Sub cbtn_Listview_ShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtn_Listview_ShowAll.Click
        ' Resets every contact's visibility in the pipeline, then rebuilds the list from the full
        ' collection.
        Call Current_Pipeline.VisibilityContacts_Reset(True)
        Call Me.Display_Items()
    End Sub

    Private Sub rbtn_Action_Cut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Cut.Click
        Me.ParentForm.Cursor = Cursors.WaitCursor

        ' Cut changes the pipeline, so the list is rebuilt; the message reports the count returned
        ' by CutContacts and then summarizes g.Clipboard.
        Dim Result As Integer = Current_Pipeline.CutContacts(Me.SelectedItemKeys)
        Me.Display_Items()

        Dim theMessage As String = g.Summary_Line("Cut", Result.ToString, True)
        theMessage &= NewLine & g.Clipboard.SummaryContacts(False)
        ShowMessage("Cut...", theMessage)

        Me.ParentForm.Cursor = Cursors.Default
    End Sub

    Private Sub rbtn_Action_Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Copy.Click
        Me.ParentForm.Cursor = Cursors.WaitCursor

        ' Copy leaves the pipeline unchanged, so no redisplay follows.
        Dim Result As Integer = Current_Pipeline.CopyContacts(Me.SelectedItemKeys)

        Dim theMessage As String = g.Summary_Line("Copy", Result.ToString, True)
        theMessage &= NewLine & g.Clipboard.SummaryContacts(False)
        ShowMessage("Copy...", theMessage)

        Me.ParentForm.Cursor = Cursors.Default
    End Sub

    Private Sub rbtn_Action_Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Paste.Click
        Me.ParentForm.Cursor = Cursors.WaitCursor

        ' Paste merges g.Clipboard into the current pipeline and then rebuilds the list from the
        ' pipeline.
        Dim Result As Integer = Current_Pipeline.MergeContacts(g.Clipboard, True, True)
        Me.Display_Items()

        Dim theMessage As String = g.Summary_Line("Paste", Result.ToString, True)
        theMessage &= NewLine & Current_Pipeline.SummaryContacts(False)
        ShowMessage("Paste...", theMessage)

        Me.ParentForm.Cursor = Cursors.Default
    End Sub

    Private Sub rbtn_Pipeline_New_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call Me.Pipeline_New()

    End Sub

    Private Sub rbtn_Pipeline_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call Me.Pipeline_Open("", True)

    End Sub

    Private Sub rbtn_Pipeline_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call Me.Pipeline_Save(Current_Pipeline)

    End Sub

    Private Sub rbtn_Pipeline_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call Me.Pipeline_Import()

    End Sub

    Private Sub rbtn_Pipeline_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call Me.PipelineClose()

    End Sub

    Public Property Current_View() As interface_Item_Control.ViewState
        Get
        End Get
        Set(ByVal value As interface_Item_Control.ViewState)
        End Set
    End Property

    ''' <summary>
    ''' Finds the row whose Tag equals the contact's ID, makes it current, and rewrites its text,
    ''' colour, image and subitems from the contact's data.
    ''' </summary>
    Public Sub Display_Change_Item(ByVal TheItem As cls_Contact)
        Dim theListItem As ListViewItem = Nothing
        Dim ctr As Integer
        Dim isFound As Boolean
        Dim lvItem As ListViewItem
        Dim theKey As String
        Dim theIndex As Integer
        Dim theText As String

        If Me.ListView_Items.Columns.Count = 0 Then Exit Sub
        If TheItem Is Nothing Then Exit Sub

        isFound = False
        theKey = TheItem.ID
        For Each lvItem In Me.ListView_Items.Items
            If theKey = lvItem.Tag Then
                theListItem = lvItem
                Me.RecordIndex = theListItem.Index + 1
                isFound = True
                Exit For
            End If
        Next lvItem

        If Not isFound Then Exit Sub
        If theListItem Is Nothing Then Exit Sub

        ' The subitems are cleared and rebuilt, so the row takes on the current column layout.
        theListItem.SubItems.Clear()
        theIndex = CInt(Me.ListView_Items.Columns(0).Tag)
        theListItem.Text = TheItem.Data(theIndex)
        ' When column 0's field index is 0, the row keeps only its first-column text and none of
        ' the styling or other columns.
        If theIndex = 0 Then Exit Sub

        theListItem.ForeColor = g.FontNormalColor
        theListItem.UseItemStyleForSubItems = True
        theListItem.ImageIndex = TheItem.RatingValue
        theListItem.Tag = TheItem.ID
        ' Red marks a contact past its next-step date, unless myIsClosed is set. The locked colour
        ' is applied after it, so it wins when both hold.
        If TheItem.PastNextStepDate(Me.Contact_Template.BookDateIndex) And Not Me.myIsClosed Then theListItem.ForeColor = Color.Red
        If TheItem.Locked Then theListItem.ForeColor = g.FontLockedColor

        For ctr = 1 To Me.ListView_Items.Columns.Count - 1
            theIndex = CInt(Me.ListView_Items.Columns(ctr).Tag)
            ' Caret separators become ", " and line breaks become spaces, so each cell stays on
            ' one line.
            theText = Replace(TheItem.Data(theIndex), "^", ", ")
            theText = Replace(theText, vbCrLf, " ")
            theListItem.SubItems.Add(theText)
        Next ctr

        theListItem = Nothing
    End Sub

    ''' <summary>
    ''' Removes the row for each key, searching from the end of the list and stopping at the first
    ''' match. Keys with no row are skipped.
    ''' </summary>
    Public Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList)
        Dim ctr As Integer
        Dim deletedCount As Integer
        Dim theKey As String
        Dim lvItem As ListViewItem

        If TheItemKeys Is Nothing Then Exit Sub
        If TheItemKeys.Count = 0 Then Exit Sub

        deletedCount = 0
        For Each theKey In TheItemKeys
            For ctr = Me.ListView_Items.Items.Count - 1 To 0 Step -1
                lvItem = Me.ListView_Items.Items(ctr)
                If lvItem.Tag = theKey Then
                    lvItem.Remove()
                    deletedCount += 1
                    ' Removing a row above the current one shifts RecordIndex down so it still
                    ' points at the same contact. Example: RecordIndex 5 (Index 4) and a removal
                    ' at Index 1 gives 2 < 5, so RecordIndex becomes 4. Removing the current row
                    ' itself leaves 5, which now names the row that followed it.
                    If ctr + 1 < Me.RecordIndex And Me.RecordIndex > 0 Then Me.RecordIndex -= 1
                    Exit For
                End If
            Next ctr
        Next theKey

        ' Lets pending UI messages run before rows are recoloured and the deleted count is
        ' reported.
        Application.DoEvents()
        Call _ListColorize(False)
        ShowMessage("Deleted", g.Summary_Line("Items Deleted", deletedCount.ToString, True) & NewLine & Current_Pipeline.SummaryContacts(True))
    End Sub

    ''' <summary>
    ''' Builds one row from a contact and either appends it or inserts it right after the current
    ''' record. Either way, RecordIndex then points at the new row.
    ''' </summary>
    Public Sub Display_Item(ByVal TheItem As cls_Contact, Optional ByVal AfterCurrentRecord As Boolean = False)
        Dim ctr As Integer
        Dim lvItem As New ListViewItem
        Dim theIndex As Integer = CInt(Me.ListView_Items.Columns(0).Tag)
        Dim theText As String

        ' No row is built when column 0's field index is 0.
        If theIndex = 0 Then Exit Sub

        lvItem.Text = TheItem.Data(theIndex)
        lvItem.UseItemStyleForSubItems = True
        lvItem.ImageIndex = TheItem.RatingValue
        lvItem.Tag = TheItem.ID
        If TheItem.PastNextStepDate(Me.Contact_Template.BookDateIndex) And Not Me.myIsClosed Then lvItem.ForeColor = Color.Red
        If TheItem.Locked Then lvItem.ForeColor = g.FontLockedColor

        For ctr = 1 To Me.ListView_Items.Columns.Count - 1
            theIndex = CInt(Me.ListView_Items.Columns(ctr).Tag)
            theText = TheItem.Data(theIndex)
            ' Unlike Display_Change_Item, caret replacement here applies only to the field at
            ' index 20; line breaks are flattened for every column.
            If theIndex = 20 Then theText = Replace(theText, "^", ", ")
            theText = Replace(theText, vbCrLf, " ")
            lvItem.SubItems.Add(theText)
        Next ctr

        ' Example: with RecordIndex 2, the row is inserted at Index 2, directly after the current
        ' row at Index 1, and RecordIndex becomes 3. When RecordIndex is at or beyond the item
        ' count, the row is appended instead.
        If AfterCurrentRecord And Me.RecordIndex < Me.ListView_Items.Items.Count Then
            Me.ListView_Items.Items.Insert(Me.RecordIndex, lvItem)
            Me.RecordIndex += 1
        Else
            Me.ListView_Items.Items.Add(lvItem)
            Me.RecordIndex = lvItem.Index + 1
        End If

        lvItem = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from Current_Pipeline.Contacts in the collection's enumeration
    ''' order, then reports counts and raises ListRefreshed.
    ''' </summary>
    Public Sub Display_Items()
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Me.ListView_Items.BeginUpdate()
        Me.ListView_Items.Items.Clear()

        Dim nextRefresh As Date
        Dim theEntry As DictionaryEntry
        Dim failedCount As Integer = 0
        Dim loadError As String = ""

        ' Groups are kept while group sorting is on. The sorter is removed so rows stay in
        ' insertion order and are not re-sorted as each one is added.
        If Not Me.chk_Display_GroupSort.Checked Then Me.ListView_Items.Groups.Clear()
        Me.ListView_Items.ListViewItemSorter = Nothing
        Me.ListView_Items.Sorting = SortOrder.None
        ' Columns are created on first display only; later refreshes reuse the existing layout.
        If Me.ListView_Items.Columns.Count = 0 Then Call _Setup_ListColumns(Me.ListView_Items)

        ' Every three seconds pending UI messages are processed, so a long load does not freeze
        ' the window.
        nextRefresh = DateAdd("S", 3, Now)
        Try
            Me.m_Kontact = New cls_Contact
            For Each theEntry In Current_Pipeline.Contacts
                Try
                    Me.m_Kontact = CType(theEntry.Value, cls_Contact)
                    Call Me.Display_Item(Me.m_Kontact, False)
                Catch
                    ' A contact that fails to cast or display is counted and skipped rather than
                    ' ending the load.
                    failedCount += 1
                End Try
                If Now > nextRefresh Then
                    nextRefresh = DateAdd("S", 3, Now)
                    Application.DoEvents()
                End If
            Next theEntry
        Catch ex As Exception
            ' A failure in the enumeration itself stops the load; its message is shown above the
            ' summary with the rows added so far.
            loadError = ex.Message
        End Try

        Call _ListColorize(False)
        Me.ListView_Items.EndUpdate()
        Application.DoEvents()

        Try
            Dim theMessage As String = Current_Pipeline.SummaryContacts(False)
            ' Warnings are prepended, so the load error, if any, appears first, then the skipped
            ' count, then the summary.
            If failedCount > 0 Then theMessage = g.Summary_Warning("Items not shown: " & failedCount.ToString) & NewLine & theMessage
            If loadError.Length > 0 Then theMessage = g.Summary_Warning(loadError) & NewLine & theMessage
            ShowMessage(Current_Pipeline.WindowName, theMessage)
        Catch e1 As Exception
        End Try

        Me.ParentForm.Cursor = Cursors.Default
        RaiseEvent ListRefreshed()
    End Sub

    ''' <summary>
    ''' Shows only the contacts whose keys are listed. The list must not be Nothing, and unlike the
    ''' full refresh, a failed lookup or display is not caught here.
    ''' </summary>
    Public Sub Display_Items(ByVal DisplayList As ArrayList)
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Me.ListView_Items.BeginUpdate()
        Me.ListView_Items.Items.Clear()

        Dim theKey As String
        Dim nextRefresh As Date

        ' The current sorter is left in place here, so rows may be re-sorted as they are added.
        If Not Me.chk_Display_GroupSort.Checked Then Me.ListView_Items.Groups.Clear()
        If Me.ListView_Items.Columns.Count = 0 Then Call _Setup_ListColumns(Me.ListView_Items)

        nextRefresh = DateAdd("S", 3, Now)
        Me.m_Kontact = New cls_Contact
        For Each theKey In DisplayList
            Me.m_Kontact = CType(Current_Pipeline.Contacts.Item(theKey), cls_Contact)
            Call Me.Display_Item(Me.m_Kontact, False)
            If Now > nextRefresh Then
                nextRefresh = DateAdd("S", 3, Now)
                Application.DoEvents()
            End If
        Next theKey

        Call _ListColorize(False)
        Me.ListView_Items.EndUpdate()

        Try
            ShowMessage(Current_Pipeline.WindowName, Current_Pipeline.SummaryContacts(False))
        Catch e1 As Exception
        End Try

        Me.ParentForm.Cursor = Cursors.Default
        RaiseEvent ListRefreshed()
    End Sub

    Public Sub Item_Delete(ByVal ItemKeys As ArrayList)
        Call Me._Contact_Delete(ItemKeys)
    End Sub

    Public Sub Item_Edit(ByVal ItemKey As String)
        Try
            Me.m_Kontact = CType(Current_Pipeline.Contacts.Item(ItemKey), cls_Contact)
            Call Me._Contact_Edit(Me.m_Kontact)
        Catch e1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the change form without waiting for it to close. The form gets the template and a
    ''' reference back to this control, and focus returns to the list.
    ''' </summary>
    Public Sub Items_Edit(ByVal KeyList As ArrayList)
        Dim changeForm As form_Contact_Change

        If IsNothing(KeyList) Then
            ShowMessage("Change...", "There are no items selected.")
        ElseIf KeyList.Count = 0 Then
            ShowMessage("Change...", "There are no items selected.")
        Else
            changeForm = New form_Contact_Change
            changeForm.Contact_Template = Me.Contact_Template
            changeForm.Contact_Display_Control = Me
            changeForm.Show()
            Me.ListView_Items.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Declining to save still closes the pipeline and discards the changes; a failed save keeps it open.
    ''' </summary>
    Public Sub PipelineClose()
        If Current_Pipeline.Dirty Then
            If DevComponents.DotNetBar.MessageBoxEx.Show("Save your changes?", "Save...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If Not Current_Pipeline.Save() Then
                    DevComponents.DotNetBar.MessageBoxEx.Show(Current_Pipeline.ErrorMessage, "Error saving pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        End If

        ' The filter is reset before the pipeline object is replaced, so the reset runs against
        ' the pipeline being closed.
        Call _Filter_Reset(False)
        Current_Pipeline = New cls_Pipeline
        Me.ListView_Items.Items.Clear()
        ' A blank title and body replace any summary from the closed pipeline.
        ShowMessage("", "")
        RaiseEvent PipelineClosed()
    End Sub

    Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline)
    End Sub

End Class
End Namespace
