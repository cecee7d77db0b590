' Shows the current pipeline's contacts as rows in ListView_Items and keeps those rows in step
' with sorting, filtering, edits, deletions and clipboard actions. Each row's Tag and Name hold
' the contact key, and each column's Tag holds the contact field index that Display_Item reads to
' fill that column. RecordIndex is shared state holding the one-based position of the current row,
' with 0 meaning none, and every method that inserts, removes, re-sorts or rebuilds rows adjusts
' it. Toolbar handlers hand the real work to Current_Pipeline or g.Clipboard, rebuild the list
' where needed and report a summary through ShowMessage. Changes are announced to listeners
' through events such as ItemClicked, Latest, Item_Deleted, Item_Created and ListRefreshed.
Imports System.Collections.ObjectModel
Imports DevComponents.DotNetBar
Imports System.Security.Permissions
Imports VB = Microsoft.VisualBasic

Namespace MinoNix
Partial Public Class control_Contact_Display
    Inherits UserControl


#Region "    D e c l a r e s"


#End Region


#Region "    O b j e c t s"

#End Region

    ''' <summary>
    ''' Collects the keys of the selected rows into Selected_Keys. With several rows selected it
    ''' shows a combined summary; with one it shows that contact's summary and journal. It then
    ''' records the first selected row as current and raises ItemClicked with the keys.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView_Items.Click
        If IsNothing(ListView_Items.SelectedItems) Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Dim LV As ListViewItem

        If ListView_Items.SelectedItems.Count > 1 Then 'multiple items selected
            Dim cK As New Microsoft.VisualBasic.Collection
            Selected_Keys = New ArrayList
            For Each LV In ListView_Items.SelectedItems
                ' If ContactFind throws for a row, that row's key is never added, so Selected_Keys
                ' holds only keys whose lookup succeeded.
                Try
                    cK.Add(Current_Pipeline.ContactFind(LV.Tag))
                    Selected_Keys.Add(LV.Tag)
                Catch ex As Exception
                End Try
            Next
            ShowMessage("Selected Items", Current_Pipeline.SummaryContacts(Selected_Keys, True))
            cK = Nothing
        Else
            If ListView_Items.SelectedItems(0) Is Nothing Then Exit Sub
            ' m_Kontact is shared with the edit, paste and display methods, so it now refers to
            ' the clicked contact.
            m_Kontact = Current_Pipeline.ContactFind(ListView_Items.SelectedItems(0).Tag)
            ShowMessage("Information", m_Kontact.Summary_Html, "Journal", m_Kontact.Journal)
            Selected_Keys = New ArrayList
            Selected_Keys.Add(ListView_Items.SelectedItems(0).Tag)
        End If
        ' SelectedItems(0) is the first selected row in list order, stored one-based: a row at
        ' index 4 gives RecordIndex 5.
        RecordIndex = ListView_Items.SelectedItems(0).Index + 1
        RaiseEvent ItemClicked(Selected_Keys)
    End Sub


    ''' <summary>
    ''' A single selection is looked up, announced through Latest and opened in the contact editor.
    ''' Several selected rows go to Items_Edit instead. Any exception from the lookup or the editor
    ''' is swallowed, so the handler simply does nothing.
    ''' </summary>
    Private Sub rbtn_Action_Edit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Action_Edit.Click, cbtn_Listview_Edit.Click
        If ActiveControl Is Nothing Then
            Alert(Me, "Edit item...", "Nothing selected")
            Exit Sub
        End If
        If ListView_Items.SelectedItems.Count = 0 Then
            Alert(Me, "Change Contact...", "Nothing selected")
            Exit Sub
        End If
        If ListView_Items.SelectedItems.Count = 1 Then
            Try
                m_Kontact = Current_Pipeline.ContactFind(ListView_Items.SelectedItems(0).Tag)
                RaiseEvent Latest(m_Kontact)
                _Contact_Edit(m_Kontact)
            Catch ex As Exception

            End Try
        Else
            Items_Edit(SelectedItemKeys)
        End If

    End Sub


    ''' <summary>
    ''' Repeated clicks on one column cycle None, Ascending, Descending, None. Clicking a different
    ''' column first clears the old header glyph and resets the state to None, so the new column
    ''' always starts at Ascending. Example: click column 3 twice, then column 1, and column 3 loses
    ''' its glyph while column 1 sorts ascending.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView_Items.ColumnClick
        Dim lastColumn As Integer = _CurrentSortColumn()
        If (lastColumn > -1) And (lastColumn <> e.Column) Then
            ListView_Items.Columns.Item(lastColumn).ImageIndex = -1
            m_SortOrder = ColumnSorting.None
        End If
        If m_SortOrder = ColumnSorting.Ascending Then
            SortManager(e.Column, Status.ColumnSorting.Descending)
            ' Header image 1 marks ascending, image 2 marks descending, and -1 removes the glyph.
            ListView_Items.Columns.Item(e.Column).ImageIndex = 2
        ElseIf m_SortOrder = ColumnSorting.Descending Then
            SortManager(e.Column, Status.ColumnSorting.None)
            ListView_Items.Columns.Item(e.Column).ImageIndex = -1
        ElseIf m_SortOrder = ColumnSorting.None Then
            SortManager(e.Column, Status.ColumnSorting.Ascending)
            ListView_Items.Columns.Item(e.Column).ImageIndex = 1
        End If
        ' Groups are built only when the first column is sorted on XP or later. Any other case
        ' clears the groups.
        If (isRunningXPOrLater) And (m_SortOrder <> ColumnSorting.None) And (e.Column = 0) Then
            _SetGroups(e.Column)
        Else
            ListView_Items.Groups.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Installs the comparer for the requested order. Descend and Ascend both get the pipeline's
    ''' contacts and the field index taken from the column Tag. For None, the sorter is removed and
    ''' the list is rebuilt from ItemKeys. Because sorting moves rows, the current row's key is
    ''' saved first and found again afterwards to restore RecordIndex.
    ''' </summary>
    Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As Status.ColumnSorting)
        Dim SelectedItemKey As String = ""
        ' A stale RecordIndex makes the lookup throw, which leaves the key empty, so no restore is
        ' attempted.
        Try
            If RecordIndex > 0 Then SelectedItemKey = ListView_Items.Items(RecordIndex - 1).Tag
        Catch
        End Try
        ' theColumn is the visible column position used by the comparer, while logColumn is the
        ' contact field that column shows.
        Dim logColumn As Integer = ListView_Items.Columns(theColumn).Tag
        Dim Log_Text As String = g.Summary_Line("Column", g.Contact_Template.Label(logColumn), True)
        If sort = Status.ColumnSorting.Descending Then
            Log_Text &= g.Summary_Line("Sort", "Descending", False)
            Dim sorting As New Descend(theColumn)
            sorting.Contacts = Current_Pipeline.Contacts
            sorting.FieldIndex = logColumn
            ListView_Items.ListViewItemSorter = sorting
            m_SortOrder = ColumnSorting.Descending
            sorting = Nothing
        ElseIf sort = Status.ColumnSorting.Ascending Then
            Log_Text &= g.Summary_Line("Sort", "Ascending", False)
            Dim sorting As New Ascend(theColumn)
            sorting.Contacts = Current_Pipeline.Contacts
            sorting.FieldIndex = logColumn
            ListView_Items.ListViewItemSorter = sorting
            m_SortOrder = ColumnSorting.Ascending
            sorting = Nothing
        ElseIf sort = Status.ColumnSorting.None Then
            Log_Text &= g.Summary_Line("Sort", "None", False)
            ListView_Items.ListViewItemSorter = Nothing
            ' Removing the sorter does not put rows back in their old order, so the list is
            ' rebuilt in the pipeline's enumeration order.
            Display_Items(ItemKeys)
            m_SortOrder = ColumnSorting.None
        End If
        If SelectedItemKey.Length > 0 Then
            Dim LV As ListViewItem
            Try
                ' If the key is no longer present, RecordIndex keeps its old value. If the scan
                ' throws, the current row is cleared.
                For Each LV In ListView_Items.Items
                    If LV.Tag = SelectedItemKey Then RecordIndex = LV.Index + 1
                Next
            Catch
                RecordIndex = 0
            End Try
        End If
        ShowMessage("Information", Log_Text & NewLine & _DisplaySummary(True) & NewLine & Current_Pipeline.SummaryContacts(False))
    End Sub

    Public Property Current_View As interface_Item_Control.ViewState
        Get
            Return Nothing
        End Get
        Set(ByVal value As interface_Item_Control.ViewState)

        End Set
    End Property

    ''' <summary>
    ''' Several .pipeline files can be chosen at once, and all their paths are passed together to
    ''' Pipeline_Merge. The dialog is disposed on both the cancel and the merge path.
    ''' </summary>
    Private Sub rbtn_Action_Merge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Pipeline_Merge1.Click
        Dim Dlg As New OpenFileDialog
        Dlg.Multiselect = True
        Dlg.Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
        If Dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Dlg.Dispose()
            Exit Sub
        End If
        Pipeline_Merge(Dlg.FileNames)
        Dlg.Dispose()
    End Sub

    Private Sub rbtn_Actio_SaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_pipeline_Save_As.Click
        Pipeline_SaveAs(Current_Pipeline)
    End Sub

    Private Sub rbtn_Action_Export_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_pipeline_Export1.Click
        SaveFileDialog1.Filter = "Comma Delimited Text (*.CSV)|*.csv"
        SaveFileDialog1.Title = "E x p o r t  C o n t a c t s..."
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = ".csv"
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.OverwritePrompt = True
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Exports only the contacts listed in ItemKeys, using a comma as separator. A False result
        ' reports the pipeline's ErrorMessage; success reports the number of keys.
        If Not Current_Pipeline.ExportContacts(SaveFileDialog1.FileName, ",", ItemKeys) Then
            ShowMessage("Export", g.Summary_Warning(Current_Pipeline.ErrorMessage))
        Else
            Dim Report As String = g.Summary_Line("Items exported", ItemKeys.Count.ToString(), True)
            Report &= Current_Pipeline.SummaryContacts(False)
            ShowMessage("Export...", Report)
        End If
    End Sub

    Private Sub rbtn_Action_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Action_Delete.Click, cbtn_Listview_Delete.Click
        Item_Delete(SelectedItemKeys)
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView_Items.DoubleClick
        If ListView_Items.SelectedItems Is Nothing Then Exit Sub
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        m_Kontact = Current_Pipeline.ContactFind(ListView_Items.SelectedItems(0).Tag)
        RaiseEvent Latest(m_Kontact)
        _Contact_Edit(m_Kontact)
    End Sub

    Private Sub cbtn_Listview_ShowSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_filter_ShowSelected.Click, cbtn_Listview_ShowSelected.Click
        Show_Selected()
    End Sub

    Private Sub cbtn_Listview_HideSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_filter_HideSelected.Click, cbtn_Listview_HideSelected.Click
        Hide_Selected()
    End Sub

    Private Sub cbtn_Listview_ShowAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cbtn_Listview_ShowAll.Click
        Display_Items()
    End Sub

    ''' <summary>
    ''' Removes the selected contacts from the pipeline into the clipboard and rebuilds the whole
    ''' list. It raises Item_Deleted with the cut keys so listeners drop them, then reports the
    ''' count and what the clipboard now holds.
    ''' </summary>
    Private Sub rbtn_Action_Cut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Action_Cut1.Click
        Dim Count As Integer
        Dim selectedKeys As New ArrayList
        selectedKeys = SelectedItemKeys()
        Count = Current_Pipeline.CutContacts(selectedKeys)
        Display_Items()
        RaiseEvent Item_Deleted(selectedKeys)
        Dim Report As String = g.Summary_Line("Cut", Count.ToString, True)
        Report &= NewLine & g.Clipboard.SummaryContacts(False)
        ShowMessage("Cut...", Report)
    End Sub

    Private Sub rbtn_Action_Copy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Action_Copy1.Click
        Dim Result As Integer = Current_Pipeline.CopyContacts(SelectedItemKeys)
        Dim Report As String = g.Summary_Line("Copy", Result.ToString, True)
        Report &= NewLine & g.Clipboard.SummaryContacts(False)
        ShowMessage("Copy...", Report)
    End Sub

    ''' <summary>
    ''' Merges the clipboard contacts into the pipeline, rebuilds the list and selects the pasted
    ''' keys. Item_Created is raised for every clipboard contact, whatever Count the merge returned.
    ''' </summary>
    Private Sub rbtn_Action_Paste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Action_Paste1.Click
        Dim Count As Integer = Current_Pipeline.MergeContacts(g.Clipboard, True, True)
        Display_Items()
        SelectItems(g.Clipboard.KeyList(False, True))
        For Each item In g.Clipboard.Contacts
            Dim entry As DictionaryEntry = item
            m_Kontact = entry.Value
            RaiseEvent Item_Created(m_Kontact)
        Next
        Dim Report As String = g.Summary_Line("Paste", Count.ToString, True)
        Report &= NewLine & Current_Pipeline.SummaryContacts(False)
        ShowMessage("Paste...", Report)

    End Sub

    Private Sub rbtn_Pipeline_Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Pipeline_Open1.Click
        Pipeline_Open("", False)
    End Sub

    Private Sub rbtn_Pipeline_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Pipeline_Save1.Click
        Pipeline_Save()
    End Sub

    Private Sub rbtn_Pipeline_Import_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Pipeline_Import1.Click
        Pipeline_Import()
    End Sub


    ''' <summary>
    ''' Rewrites an existing row in place from the contact. Column 0 gets the raw field value and
    ''' the other columns get the formatted value, each chosen through the column Tag. The row
    ''' becomes current, and contacts without a shown row are ignored.
    ''' </summary>
    Public Sub Display_Change_Item(ByVal TheItem As cls_Contact)
        If ListView_Items.Columns.Count = 0 Then Exit Sub
        If TheItem Is Nothing Then Exit Sub
        Dim col As Integer
        Dim Dirty As Boolean = False
        Dim K As String = TheItem.ID
        ' Items.ContainsKey matches the row Name, which Display_Item sets to the contact ID.
        ' Contacts that are filtered out of the list therefore exit here.
        If Not ListView_Items.Items.ContainsKey(TheItem.ID) Then Exit Sub
        Dim LV As ListViewItem = ListView_Items.Items.Item(TheItem.ID)
        RecordIndex = LV.Index + 1
        LV.SubItems.Clear()
        col = ListView_Items.Columns(0).Tag
        LV.Text = TheItem.Data(col)
        LV.Name = K
        LV.UseItemStyleForSubItems = True
        Dim SI As String
        For i = 1 To ListView_Items.Columns.Count - 1
            col = ListView_Items.Columns(i).Tag
            SI = TheItem.DataFormatted(col, False, False)
            LV.SubItems.Add(SI)
        Next
        ShowMessage("Information", TheItem.Summary_Html)
        LV = Nothing
    End Sub

    ''' <summary>
    ''' For each key, the rows are scanned from the end and the first matching row is removed.
    ''' RecordIndex is then moved so it still points at the same row, or clamped to the last row.
    ''' Example: with RecordIndex 5, removing index 1 gives 2 &lt; 5, so RecordIndex becomes 4. With
    ''' 3 rows and RecordIndex 3, removing index 2 leaves RecordIndex at 2.
    ''' </summary>
    Public Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList)
        If TheItemKeys Is Nothing Then Exit Sub
        If TheItemKeys.Count = 0 Then Exit Sub
        Dim i As Integer
        Dim LV As ListViewItem
        Dim LogCounter As Integer = 0

        Me.ListView_Items.SuspendLayout()
        Me.ListView_Items.BeginUpdate()
        ProgressBarX1.Visible = True
        ' The maximum is one more than the key count, and the value advances once per key whether
        ' or not a row matched.
        ProgressBarX1.Maximum = TheItemKeys.Count + 1
        ProgressBarX1.Value = 0
        For Each Key As String In TheItemKeys
            For i = ListView_Items.Items.Count - 1 To 0 Step -1
                LV = ListView_Items.Items.Item(i)
                If LV.Tag = Key Then
                    LV.Remove()
                    LogCounter += 1
                    If (i + 1 < RecordIndex) And (RecordIndex > 0) Then RecordIndex -= 1
                    If RecordIndex < ListView_Items.Items.Count Then Exit For
                    RecordIndex = ListView_Items.Items.Count
                    Exit For
                End If
            Next
            ProgressBarX1.Value += 1
        Next
        ProgressBarX1.Visible = False
        Me.ListView_Items.EndUpdate()
        Me.ListView_Items.ResumeLayout()
        ' Column 0 is resized to fit its content. If that leaves it under 10 pixels, for example
        ' on an empty list, it is set back to 100.
        Me.ListView_Items.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)
        If ListView_Items.Columns.Item(0).Width < 10 Then Me.ListView_Items.Columns.Item(0).Width = 100
        Application.DoEvents()
        Dim Results As String = g.Summary_Line("Deleted", True)
        Results &= g.Summary_Line("Count", LogCounter.ToString, False)
        Results &= Current_Pipeline.Summary(False)
        ShowMessage("Information", Results)
    End Sub

    ''' <summary>
    ''' Builds one row, with the contact ID as Tag and Name, and subitems in column order. Nothing
    ''' is added when the first column's Tag is 0. With AfterCurrentRecord and a current row inside
    ''' the list, the new row goes directly after it and becomes current. Example: RecordIndex 2
    ''' inserts at index 2 and then sets RecordIndex to 3.
    ''' </summary>
    Public Sub Display_Item(ByVal TheItem As cls_Contact, Optional ByVal AfterCurrentRecord As Boolean = False)
        If IsNothing(TheItem) Then Exit Sub
        If IsNothing(ListView_Items.Columns) Then Exit Sub
        If ListView_Items.Columns.Count = 0 Then Exit Sub
        Dim i As Integer
        Dim LV As New ListViewItem
        Dim col As Integer
        col = ListView_Items.Columns(0).Tag
        If col = 0 Then Exit Sub

        LV.Text = TheItem.Data(col)
        LV.UseItemStyleForSubItems = True
        LV.Tag = TheItem.ID
        LV.Name = TheItem.ID
        Dim SI As String
        For i = 1 To ListView_Items.Columns.Count - 1
            col = ListView_Items.Columns(i).Tag
            SI = TheItem.DataFormatted(col, False, False)
            LV.SubItems.Add(SI)
        Next
        If AfterCurrentRecord And RecordIndex < ListView_Items.Items.Count Then
            ListView_Items.Items.Insert(RecordIndex, LV)
            RecordIndex += 1
        Else
            ListView_Items.Items.Add(LV)
            RecordIndex = LV.Index + 1
        End If
        LV = Nothing
    End Sub

    ''' <summary>
    ''' Finds the row whose Tag matches the key. Locking shows image 3 and stops the scan. Unlocking
    ''' clears the image and redraws the row from the pipeline's copy of the contact.
    ''' </summary>
    Public Sub DisplayAsLocked(ByVal Key As String, ByVal Locked As Boolean)
        Dim LV As ListViewItem
        Dim TheItem As cls_Contact
        For Each LV In ListView_Items.Items
            If LV.Tag = Key Then
                If Locked Then
                    LV.ImageIndex = 3
                    Exit Sub
                Else
                    LV.ImageIndex = -1
                    TheItem = Current_Pipeline.ContactFind(Key)
                    If Not IsNothing(TheItem) Then
                        Display_Change_Item(TheItem)
                    End If
                End If
            End If
        Next
    End Sub

    Public Sub Display_Clear()
        ListView_Items.Items.Clear()
        RecordIndex = 0
        ShowMessage()
    End Sub


    ''' <summary>
    ''' Clearing the columns makes the parameterless overload rebuild them through
    ''' _setup_ListColumns, since the column count is then 0.
    ''' </summary>
    Public Sub Display_Items(ByVal ResetColumns As Boolean)
        If ResetColumns Then ListView_Items.Columns.Clear()
        Display_Items()
    End Sub
    ''' <summary>
    ''' Does a full rebuild: clears rows and groups, drops any sorter, builds columns if there are
    ''' none, then adds one row per pipeline contact. Contacts whose display throws are counted and
    ''' reported as not shown. An empty pipeline ends the update early. ListRefreshed is raised only
    ''' after a non-empty rebuild.
    ''' </summary>
    Public Sub Display_Items()
        If IsNothing(Current_Pipeline) Or IsNothing(ListView_Items.Items) Then Exit Sub
        Try
            ListView_Items.Items.Clear()
            ListView_Items.Groups.Clear()
        Catch ex As Exception
        End Try
        Me.ListView_Items.SuspendLayout()
        Me.ListView_Items.BeginUpdate()
        ProgressBarX1.Visible = True
        ProgressBarX1.Maximum = Current_Pipeline.ContactCount()
        ' With no sorter, rows stay in the pipeline's enumeration order rather than being placed
        ' by a leftover comparer as they are added.
        ListView_Items.ListViewItemSorter = Nothing
        ListView_Items.Sorting = SortOrder.None
        If ListView_Items.Columns.Count = 0 Then _setup_ListColumns()
        If Current_Pipeline.ContactCount() = 0 Then
            ProgressBarX1.Visible = False
            ListView_Items.EndUpdate()
            ListView_Items.ResumeLayout()
            Exit Sub
        End If
        Dim NotShown As Integer = 0
        m_Kontact = New cls_Contact
        For Each item In Current_Pipeline.Contacts
            Try
                Dim entry As DictionaryEntry = item
                m_Kontact = entry.Value
                Display_Item(m_Kontact)
            Catch
                NotShown += 1
            End Try
            ProgressBarX1.Value += 1
        Next
        ProgressBarX1.Visible = False
        ListView_Items.EndUpdate()
        Me.ListView_Items.ResumeLayout()
        ShowMessage()
        If NotShown > 0 Then ShowMessage("Information...", g.Summary_Warning("Not shown: " & NotShown.ToString) & panel_Information.Text)
        RaiseEvent ListRefreshed()
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Rebuilds the list with only the contacts whose ID is in DisplayList. The rows still follow
    ''' the pipeline's enumeration order, not the order of DisplayList. Each ArrayList.Contains is a
    ''' linear search, so the cost grows with both list sizes.
    ''' </summary>
    Public Sub Display_Items(ByVal DisplayList As ArrayList)
        Application.DoEvents()
        Me.ListView_Items.SuspendLayout()
        Me.ListView_Items.BeginUpdate()
        ProgressBarX1.Visible = True
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = DisplayList.Count
        ListView_Items.Items.Clear()
        ListView_Items.Groups.Clear()
        If ListView_Items.Columns.Count = 0 Then _setup_ListColumns()
        ' Every 3 seconds of building, pending window messages are processed and the next deadline
        ' is set another 3 seconds ahead.
        Dim TickTime As DateTime = DateAdd("S", 3, Now)
        m_Kontact = New cls_Contact
        For Each item In Current_Pipeline.Contacts
            Dim entry As DictionaryEntry = item
            m_Kontact = entry.Value
            If DisplayList.Contains(m_Kontact.ID) Then
                Display_Item(m_Kontact)
                If Now > TickTime Then
                    TickTime = DateAdd("S", 3, Now)
                    Application.DoEvents()
                End If
                ' For each shown contact the bar's visibility is flipped rather than its value
                ' advanced.
                ProgressBarX1.Visible = Not ProgressBarX1.Visible
            End If
        Next
        ProgressBarX1.Visible = False
        ListView_Items.EndUpdate()
        Me.ListView_Items.ResumeLayout()
        Try
            ShowMessage()
        Catch ex As Exception
        End Try
        Application.DoEvents()
        RaiseEvent ListRefreshed()
    End Sub

#Region "CRUD -- events"
    Public Event Item_Deleted As Item_DeletedEventHandler
    ''' <summary>
    ''' Beeps and stops when no control is active or there are no keys. Otherwise it asks for
    ''' confirmation and removes the contacts from the pipeline and then from the list. Dirty is set
    ''' only if something was removed, and Item_Deleted is raised with the requested keys.
    ''' </summary>
    Public Sub Item_Delete(ByVal ItemKeys As ArrayList)


        If ActiveControl Is Nothing Then
            Beep()
            Exit Sub
        End If
        If IsNothing(ItemKeys) Then
            Beep()
            Exit Sub
        End If
        If ItemKeys.Count = 0 Then
            Beep()
            Exit Sub
        End If
        Dim Prompt As String = "Do you want to delete 1 contact?"
        If ItemKeys.Count > 1 Then
            Prompt = "Do you want to delete " & ItemKeys.Count.ToString & " contacts?"
        End If
        ' Only an explicit No aborts; any other dialog result goes on to delete.
        If DevComponents.DotNetBar.TaskDialog.Show("Delete...", eTaskDialogIcon.Help, Prompt, "", eTaskDialogButton.YesNo) = eTaskDialogResult.No Then
            Exit Sub
        End If

        Dim ActiveKey As String = ""
        Try
            ' When RecordIndex is 0 the index -1 throws, which leaves ActiveKey empty.
            ActiveKey = ListView_Items.Items(RecordIndex - 1).Tag
        Catch ex As Exception
        End Try

        Dim ItemCount As Integer = Current_Pipeline.ContactCount
        Dim Deleted As Integer = Current_Pipeline.ContactsRemove(ItemKeys)
        Display_Delete_Item(ItemKeys)

        If Deleted > 0 Then Current_Pipeline.Dirty = True

        ' If the current row survived, its new position is found by key. If it was deleted, no row
        ' matches and RecordIndex keeps the value Display_Delete_Item set.
        If ActiveKey.Length > 0 Then
            Dim LV As ListViewItem
            For Each LV In ListView_Items.Items
                If LV.Tag = ActiveKey Then RecordIndex = LV.Index + 1
            Next
        Else
            RecordIndex = 0
        End If
        RaiseEvent Item_Deleted(ItemKeys)
    End Sub
    Public Sub Item_Add(ByVal ItemKeys As ArrayList)
        Me.ParentForm.Cursor = Cursors.WaitCursor
        ' A new contact always starts empty. The deals among ItemKeys become its links.
        contactEdit.Contact = New cls_Contact
        For Each MyDealID As String In ItemKeys
            ' Keys that are not in Opportunities are skipped, so only known deals become links.
            If Current_Pipeline.Opportunities.ContainsKey(MyDealID) Then contactEdit.Control_Links_Display1.LinkAdd(Current_Pipeline.Opportunities.Item(MyDealID).Link)
        Next
        Me.ParentForm.Cursor = Cursors.Default
        ' The editor opens modally over the parent form after the wait cursor has been cleared.
        contactEdit.ShowDialog(Me.ParentForm)
    End Sub

    ''' <summary>
    ''' Opens the editor only for a key the pipeline contains; unknown keys do nothing.
    ''' </summary>
    Public Sub Item_Edit(ByVal ItemKey As String)
        If Current_Pipeline.ContainsContact(ItemKey) Then
            m_Kontact = Current_Pipeline.ContactFind(ItemKey)
            _Contact_Edit(m_Kontact)
        End If
    End Sub

#End Region


End Class

End Namespace
