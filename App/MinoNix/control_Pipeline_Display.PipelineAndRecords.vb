' Shows a pipeline's deals as rows of ListViewEx1, where each row's Tag is the key of its deal in
' Current_Pipeline.Opportunities. It selects rows by progress, rating or text, groups rows by a
' column's values, and steps through rows as records by a 1-based RecordIndex. It opens deal forms
' for adding and editing, and handles opening, saving, importing and merging whole pipelines.
' After each change it redraws the list through Display_Items or the row helpers, and writes an
' HTML summary to Panel_Information through ShowMessage. Hosts learn of changes through events
' such as PipelineOpened, Item_Created and Item_Changed.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Partial Public Class control_Pipeline_Display
   Inherits UserControl
   Implements interface_Item_Control

#Region "Controls..."
#End Region

#Region "Variables..."

   ''' <summary>
   ''' Item_Changed is raised only after Current_Pipeline.Update accepts an edit in Item_Edited.
   ''' Item_Created is raised by Item_Added after every save from a new-deal form.
   ''' </summary>
   Public Event Item_Changed As interface_Item_Control.Item_ChangedEventHandler Implements interface_Item_Control.Item_Changed
   Public Event Item_Created As interface_Item_Control.Item_CreatedEventHandler Implements interface_Item_Control.Item_Created
#End Region

#Region "Properties..."

#End Region

#Region "Items..."
   'Item Display Route...

#Region "Searches..."
   ''' <summary>
   ''' Adds to the current selection and never clears it. A row is selected when its deal's Progress
   ''' is within LowEnd..HighEnd, both ends included. For example, with 25 and 50, deals at 25 and
   ''' 50 are selected and a deal at 51 is not. m_Opp is left holding the last row's deal.
   ''' </summary>
   Friend Sub Select_By_Progress(ByVal LowEnd As Integer, ByVal HighEnd As Integer)
      For Each ListItem As ListViewItem In ListViewEx1.Items
         m_Opp = Current_Pipeline.Opportunities(ListItem.Tag)
         If m_Opp.Progress >= LowEnd And m_Opp.Progress <= HighEnd Then _
         ListItem.Selected = True
      Next
      ShowMessage()
      ' The alert gives three counts: rows selected, rows in the list, and deals in the whole
      ' pipeline. The last two can differ, since the list is not the Opportunities collection
      ' itself.
      Common.Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & ListViewEx1.Items.Count.ToString & "<br/>Deals: " & Current_Pipeline.Opportunities.Count.ToString)
      ListViewEx1.Focus()
   End Sub
   ''' <summary>
   ''' Works like Select_By_Progress but tests Rating, again with both bounds included and adding to
   ''' any existing selection.
   ''' </summary>
   Friend Sub Select_By_Rating(ByVal LowEnd As Integer, ByVal HighEnd As Integer)
      For Each ListItem As ListViewItem In ListViewEx1.Items
         m_Opp = Current_Pipeline.Opportunities(ListItem.Tag)
         If m_Opp.Rating >= LowEnd And m_Opp.Rating <= HighEnd Then _
         ListItem.Selected = True
      Next
      ShowMessage()
      Common.Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & ListViewEx1.Items.Count.ToString & "<br/>Deals: " & Current_Pipeline.Opportunities.Count.ToString)
      ListViewEx1.Focus()
   End Sub
   Friend Sub Select_By_Text(ByVal Text2Find As String)
      ' The panel is refreshed before the empty-text check, so a null or empty search still
      ' updates the panel. It then returns with no selection change and no alert.
      ShowMessage()
      If String.IsNullOrEmpty(Text2Find) Then Exit Sub
      For Each ListItem As ListViewItem In ListViewEx1.Items
         m_Opp = Current_Pipeline.Opportunities(ListItem.Tag)
         ' Each deal's own Search method decides what counts as a match.
         If m_Opp.Search(Text2Find) Then _
         ListItem.Selected = True
      Next
      ShowMessage()
      Common.Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & ListViewEx1.Items.Count.ToString & "<br/>Deals: " & Current_Pipeline.Opportunities.Count.ToString)
      ListViewEx1.Focus()
   End Sub
   ''' <summary>
   ''' Takes the first column whose header ImageIndex is above zero as the sorted column, or returns
   ''' -1 when there is none. Setup_ListColumns sets every new header to -1, so a freshly built list
   ''' reports -1. An ImageIndex of 0 is not counted.
   ''' </summary>
   Private Function _CurrentSortColumn() As Integer
      For Each oColumnHeader As ColumnHeader In ListViewEx1.Columns
         If oColumnHeader.ImageIndex > 0 Then
            Return oColumnHeader.Index
         End If
      Next
      Return -1
   End Function
   Public Sub InformationVisible(ByVal IsVisible As Boolean)
      Panel_Information.Visible = IsVisible
      Me.Refresh()
   End Sub
   Public Sub InformationExpanded(ByVal Expanded As Boolean)
      Panel_Information.Expanded = Expanded
      Me.Refresh()
   End Sub
#End Region

#End Region

#Region "Routines..."

   ''' <summary>
   ''' Builds the default panel text from four parts: the pipeline's text, its deal summary,
   ''' _DisplaySummary(False), and, only when g is set, the template summary.
   ''' </summary>
   Public Sub ShowMessage()
      Dim Message As String = Current_Pipeline.ToString(True)
      Message &= Current_Pipeline.SummaryDeals()
      Message &= _DisplaySummary(False)
      If Not IsNothing(g) Then Message &= g.Deal_Template.Summary_html(False, False)
      ShowMessage("Information...", Message)
   End Sub
   ''' <summary>
   ''' Deal links open that deal through Item_Edit using the link's Location. Links of any other
   ''' type, except NotSet, are passed to the host through the OpenLink event. A Nothing link or a
   ''' NotSet link does nothing.
   ''' </summary>
   Private Sub _OpenLink_handler(ByVal Link As cls_Link)
      If Link Is Nothing Then Exit Sub
      If Link.Type = cls_Link.LinkType.Deal Then
         Item_Edit(Link.Location)
      ElseIf Link.Type <> cls_Link.LinkType.NotSet Then
         RaiseEvent OpenLink(Link)
      End If
   End Sub

   ''' <summary>
   ''' With no sort order the list is left ungrouped. Otherwise every column's group table is
   ''' rebuilt, and the table for the requested column is used. Any failure to store the chosen
   ''' column in settings is ignored, so grouping goes on regardless.
   ''' </summary>
   Private Sub _SetGroups(ByVal column As Integer)
      ListViewEx1.Groups.Clear()
      If m_SortOrder = ColumnSorting.None Then Exit Sub
      _BuildGroups()
      Try
         My.Settings.Task_GroupColumn = column
      Catch ex As Exception
      End Try

      Dim groupTable As Hashtable = groupTables(column)

      ' Copy the groups to an array and sort it because the ListView 
      ' requires that its Groups collection be sorted.
      Dim listGroups(0 To groupTable.Count - 1) As ListViewGroup
      ' The Hashtable has no order, so the groups are sorted with ListViewGroupSorter in
      ' m_SortOrder before they are added.
      groupTable.Values.CopyTo(listGroups, 0)
      Array.Sort(listGroups, New ListViewGroupSorter(m_SortOrder))

      ' Add the groups collection to the ListView.
      ListViewEx1.Groups.AddRange(listGroups)

      ' Assign the items to their groups.
      Dim group_name As String
      ' The group key must be worked out exactly as in CreateGroupsTable, or the lookup finds no
      ' group. For example, "acme" in column 0 becomes "A", and the row goes to the "A" group.
      For Each item As ListViewItem In ListViewEx1.Items
         ' Get the subitem text.
         group_name = item.SubItems(column).Text

         'If sorting by CustomerName then use the first letter...makes far fewer groups
         If Not String.IsNullOrEmpty(group_name) And column = 0 Then group_name = group_name.Substring(0, 1).ToUpper

         ' Assign the item to the matching group.
         item.Group = DirectCast(groupTable(group_name), ListViewGroup)
      Next item
   End Sub
   ''' <summary>
   ''' Does nothing on systems before XP. ReDim takes an upper bound, so with 4 columns the array
   ''' holds slots 0..4 and only slots 0..3 are filled.
   ''' </summary>
   Public Sub _BuildGroups()
      If Not isRunningXPOrLater Then Exit Sub
      'Figure out what we need to build...
      ReDim groupTables(ListViewEx1.Columns.Count)

      For Ptr As Integer = 0 To ListViewEx1.Columns.Count - 1
         groupTables(Ptr) = CreateGroupsTable(Ptr)
      Next
   End Sub
   ''' <summary>
   ''' Makes one ListViewGroup per distinct text in a column. Column 0 groups by its first letter in
   ''' upper case, so "Beta" and "bravo" share the group "B". Empty text stays as its own group. In
   ''' other columns Hashtable keys are case-sensitive, so "Open" and "open" become separate groups.
   ''' </summary>
   Private Function CreateGroupsTable(ByVal column As Integer) As Hashtable
      Dim groupsTable As New Hashtable
      Dim groupName As String

      For Each item As ListViewItem In ListViewEx1.Items
         ' Get the text for this column's subitem.
         groupName = item.SubItems(column).Text

         'If sorting by CustomerName then use the first letter...makes far fewer groups
         If column = 0 And Not String.IsNullOrEmpty(groupName) Then groupName = groupName.Substring(0, 1).ToUpper

         ' Make sure the group exists. If it doesn't exist yet,
         ' create it and add it to the Hashtable.
         If groupsTable.Contains(groupName) = False Then groupsTable.Add(groupName, New ListViewGroup(groupName, HorizontalAlignment.Left))
      Next

      ' Return the Hashtable.
      Return groupsTable
   End Function

#Region "Pipelines..."
   ''' <summary>
   ''' Replaces the current pipeline with the imported one. If the current one has unsaved changes,
   ''' a Yes saves it, and the import is abandoned when the pipeline is still Dirty afterwards. A No
   ''' discards the changes. The imported pipeline is marked Dirty, so a later New or import asks to
   ''' save it first.
   ''' </summary>
   Public Sub ImportNewPipeEvent(ByVal ThePipeline As cls_Pipeline)
      If Current_Pipeline.Dirty Then
         If MessageBoxEx.Show("Save the changes to " & Current_Pipeline.WindowName, "Import new pipeline...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Pipeline_Save(Current_Pipeline, True)
            If Current_Pipeline.Dirty Then Exit Sub
         End If
      End If
      Current_Pipeline = ThePipeline
      Current_Pipeline.Dirty = True

      Display_Items()
      RaiseEvent PipelineOpened(False)
   End Sub
   Public Sub ImportMergePipeEvent(ByVal ThePipeline As cls_Pipeline)
      'Just merge the new pipeline into the current one....
      Current_Pipeline.MergeOpportunities(ThePipeline, True, True)

      Display_Items()
      RaiseEvent PipelineOpened(False)
   End Sub

   ''' <summary>
   ''' Always saves Current_Pipeline. ThePipeline is only checked for Nothing and used for the
   ''' confirmation text. With no Location it goes to Save As. A read-only pipeline gives a warning
   ''' only. Callers test Dirty afterwards to tell whether the save took place.
   ''' </summary>
   Public Sub Pipeline_Save(ByVal ThePipeline As cls_Pipeline, Optional ByVal ShowSaveConfirmation As Boolean = True)
      If IsNothing(ThePipeline) Then Exit Sub
      If Current_Pipeline.Location = "" Then
         Pipeline_SaveAs(Current_Pipeline, ShowSaveConfirmation)
      ElseIf Current_Pipeline.Is_ReadOnly Then
         ShowMessage("Save...", g.Summary_Warning("This file is read-only. It cannot be saved."))
      Else
         If Not Current_Pipeline.Save("") Then
            ' A False result from Save shows the pipeline's ErrorMessage in a task dialog, and no
            ' confirmation is shown.
            TaskDialog.Show("Pipeline Not Saved...", eTaskDialogIcon.StopOrError, "Your pipeline was not saved.", Current_Pipeline.ErrorMessage & "<br/><br/><br/>")
         Else
            If ShowSaveConfirmation Then
               Dim Message As String = g.Summary_Line("Pipeline Saved", True)
               Message &= g.Summary_Line("Path", ThePipeline.Location, False)
               Message &= ThePipeline.ToString(False)
               ShowMessage("Information", Message)
               Alert(Me, "Your pipeline was saved.", Current_Pipeline.Location)
            End If
         End If
      End If
   End Sub

   ''' <summary>
   ''' Cancelling the dialog leaves the pipeline and its ID as they were.
   ''' </summary>
   Public Sub Pipeline_SaveAs(ByVal ThePipeline As cls_Pipeline, Optional ByVal ShowSaveConfirmation As Boolean = True)
      Dim oDialog As New System.Windows.Forms.SaveFileDialog
      oDialog.Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
      oDialog.Title = "Save pipeline..."
      oDialog.DefaultExt = ".pipeline"
      oDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
      If oDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
      Dim OldPipelineID As String = Current_Pipeline.PipelineID
      ' The copy is saved under a newly made PipelineID. If the save fails, the old ID is put
      ' back, so the loaded pipeline keeps its former identity.
      Current_Pipeline.NewPipelineID()

      If Not Current_Pipeline.Save(oDialog.FileName) Then
         Current_Pipeline.PipelineID = OldPipelineID
         ShowMessage("Save pipeline...", g.Summary_Warning(ThePipeline.ErrorMessage))
         Exit Sub
      End If

      If ShowSaveConfirmation Then
         Dim Message As String = g.Summary_Line("Pipeline Saved As..", True)
         Message &= g.Summary_Line("Path", ThePipeline.Location, False)
         Message &= ThePipeline.ToString(False)
         ShowMessage("Information", Message)
         Alert(Me, "Your pipeline was saved as....", Current_Pipeline.Location)
      End If

      'Since this would have been an import load then change it to the new save as name.
      RaiseEvent PipelineOpened(False)
   End Sub
   ''' <summary>
   ''' Yes, No and Cancel are all offered. Cancel, or a Yes whose save leaves the pipeline Dirty,
   ''' keeps the current pipeline. No discards its changes.
   ''' </summary>
   Public Sub Pipeline_New()
      If Current_Pipeline.Dirty Then
         Dim result As DialogResult = MessageBoxEx.Show("You have unsaved changes in the current pipeline. Do you wish to save them?", "N e w   p i p e l i n e...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
         If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
         If result = Windows.Forms.DialogResult.Yes Then
            Pipeline_Save(Current_Pipeline, True)
            If Current_Pipeline.Dirty Then Exit Sub
         End If
      End If

      ' The stored path is cleared and PipelineClosed is raised before Reset. RecordIndex goes
      ' back to 0 before the empty pipeline is displayed.
      Current_Pipeline = New cls_Pipeline
      g.Settings.PipelinePath = ""
      RaiseEvent PipelineClosed()
      Reset()
      RecordIndex = 0
      Display_Items()

      RaiseEvent PipelineOpened(False)
   End Sub

   ''' <summary>
   ''' Handles ItemEdited from the new-deal form. When the list has no columns yet, they are built
   ''' first and sorting is turned off, so the new row is not placed by an old sorter.
   ''' </summary>
   Private Sub Item_Added(ByVal TheOpportunity As cls_Opportunity)
      'OK we probably got here because this was a new Pipeline and there are no columns..
      If ListViewEx1.Columns.Count = 0 Then
         Setup_ListColumns()
         ListViewEx1.ListViewItemSorter = Nothing
         ListViewEx1.Sorting = SortOrder.None
      End If

      Try
         ' A form can raise ItemEdited more than once for the same deal. The ID check stops a
         ' second Add, and only the first add sets Dirty, while the row is still redisplayed and
         ' Item_Created is raised each time.
         If Not Current_Pipeline.Opportunities.ContainsKey(TheOpportunity.ID) Then
            'If it is in the pipeline already then it will already have been added, so update should work instead
            Current_Pipeline.Opportunities.Add(TheOpportunity.ID, TheOpportunity)
            Current_Pipeline.Dirty = True
         End If
         ShowMessage("Added item...", TheOpportunity.Summary_Html(True))
         Display_Item(TheOpportunity)
         'this way for the main form I can hook it into the interface_item_control as well....
         RaiseEvent Item_Created(TheOpportunity)
      Catch ex As Exception
         ' Any exception while adding is shown as a warning in the panel, not thrown to the form.
         ShowMessage("Adding Item", g.Summary_Warning(ex.Message))
      End Try
   End Sub
   Private Sub Item_Edited(ByVal TheOpportunity As cls_Opportunity)
      ' Update's result decides the path. On success the row, panel and alert are refreshed and
      ' Item_Changed is raised. On failure only an alert with ErrorMessage is shown.
      Dim ReturnBool As Boolean = Current_Pipeline.Update(TheOpportunity)
      If ReturnBool Then
         Display_Change_Item(TheOpportunity)
         ShowMessage("Changed", TheOpportunity.Summary_Html(True))
         Alert(Me, "Changed " & TheOpportunity.Name, TheOpportunity.Summary(False))
         RaiseEvent Item_Changed(TheOpportunity)
      Else
         Alert(Me, "Could Not Change " & TheOpportunity.Name, Current_Pipeline.ErrorMessage)
      End If
   End Sub

#End Region

   ''' <summary>
   ''' Errors from the panel are swallowed, so showing a message never stops the caller's work.
   ''' </summary>
   Public Sub ShowMessage(ByVal Title As String, ByVal Message As String)
      Try
         Panel_Information.TitleText = Title
         Panel_Information.Text = Message
      Catch ex As Exception
      End Try
   End Sub
   Public Sub ShowMessage(ByVal Title As String, ByVal Message As String, ByVal DetailTitle As String, ByVal DetailMessage As String)
      Try
         Panel_Information.TitleText = Title
         Dim InfoMessageString As String = Message
         ' The detail heading and text are added only when DetailMessage is not empty. A null
         ' DetailMessage throws here and is caught, which leaves the new title above the old panel
         ' text.
         If DetailMessage.Length > 0 Then
            InfoMessageString &= g.Summary_Line(DetailTitle, False)
            InfoMessageString &= DetailMessage
         End If

         Panel_Information.Text = InfoMessageString
      Catch ex As Exception
      End Try
   End Sub

#Region "Record Retrieval..."
   ''' <summary>
   ''' RecordIndex is 1-based: index 0 stores 1, and index 4 stores 5. A bad index, such as -1 for
   ''' an empty list, or a Tag with no matching deal ends in the Catch, which sets RecordIndex to 0
   ''' and returns Nothing.
   ''' </summary>
   Friend Function Record_By_Index(ByVal ListViewIndex As Integer) As cls_Opportunity
      If ListViewEx1.Items Is Nothing Then
         RecordIndex = 0
         Return Nothing
      End If
      Try
         Dim TheGuid As String = ListViewEx1.Items(ListViewIndex).Tag
         m_Opp = Current_Pipeline.Opportunities(TheGuid)
         RecordIndex = ListViewIndex + 1
         Return m_Opp
      Catch ex As Exception
         RecordIndex = 0
         Return Nothing
      End Try
   End Function
   ''' <summary>
   ''' With nothing selected it falls back to the first row. Otherwise it uses the first entry of
   ''' SelectedItems and records that row's position.
   ''' </summary>
   Friend Function Record_First_Selected() As cls_Opportunity
      If ListViewEx1.SelectedItems.Count = 0 Then Return Record_First(False)

      Try
         Dim TheGuid As String = ListViewEx1.SelectedItems(0).Tag
         m_Opp = Current_Pipeline.Opportunities(TheGuid)
         RecordIndex = ListViewEx1.SelectedItems(0).Index + 1
         Return m_Opp
      Catch ex As Exception
         RecordIndex = 0
         Return Nothing
      End Try
   End Function

   Friend Function Record_First(Optional ByVal FirstSelected As Boolean = False) As cls_Opportunity
      If ListViewEx1.Items Is Nothing Then
         RecordIndex = 0
         Return Nothing
      End If
      If FirstSelected Then
         Return Record_First_Selected()
      Else
         Return Record_By_Index(0)
      End If
   End Function

   ''' <summary>
   ''' Clamps a stale RecordIndex rather than failing. With 5 rows, a RecordIndex of 7 reads row
   ''' index 4 and stores 5, and a RecordIndex of 0 reads the first row.
   ''' </summary>
   Friend Function Record_Current() As cls_Opportunity
      If ListViewEx1.Items Is Nothing Then
         RecordIndex = 0
         Return Nothing
      End If
      Select Case RecordIndex
         Case Is < 1
            Return Record_By_Index(0)
         Case Is > ListViewEx1.Items.Count
            Return Record_By_Index(ListViewEx1.Items.Count - 1)
         Case Else
            Return Record_By_Index(RecordIndex - 1)
      End Select
   End Function
   Friend Function Record_Last() As cls_Opportunity
      If ListViewEx1.Items Is Nothing Then
         RecordIndex = 0
         Return Nothing
      End If
      ' For an empty list this asks for index -1, so the result is Nothing with RecordIndex set to
      ' 0.
      Return Record_By_Index(ListViewEx1.Items.Count - 1)
   End Function
   ''' <summary>
   ''' Moves relative to RecordIndex and stops at the ends rather than wrapping. With 5 rows and
   ''' RecordIndex 4, an Increment of +3 gives 7, which reads the last row. From 3, an Increment of
   ''' -5 gives -2, which reads the first row.
   ''' </summary>
   Friend Function Record_By_Increment(ByVal Increment As Integer) As cls_Opportunity
      If ListViewEx1.Items Is Nothing Then
         RecordIndex = 0
         Return Nothing
      End If
      Dim NewRecord As Integer = RecordIndex + Increment
      Select Case NewRecord
         Case Is < 1
            Return Record_By_Index(0)
         Case Is > ListViewEx1.Items.Count
            Return Record_By_Index(ListViewEx1.Items.Count - 1)
         Case Else
            Return Record_By_Index(NewRecord - 1)
      End Select
   End Function

   ''' <summary>
   ''' Returns the Tag keys of unselected rows in list order, or an empty list when there are no
   ''' rows.
   ''' </summary>
   Public ReadOnly Property UnSelectedItemKeys() As ArrayList
      Get
         Dim Keys As New ArrayList
         If ListViewEx1.Items.Count = 0 Then Return Keys
         For Each OneItem As ListViewItem In ListViewEx1.Items
            If Not OneItem.Selected Then Keys.Add(OneItem.Tag)
         Next
         Return Keys
      End Get
   End Property

   ''' <summary>
   ''' False returns every row's key. True with nothing selected shows a warning and returns an
   ''' empty list, never Nothing, so callers can loop over it without a check.
   ''' </summary>
   Public Function SelectedKeyList(Optional ByVal OnlyGetSelected As Boolean = True) As ArrayList
      Dim Keys As New ArrayList
      If Not OnlyGetSelected Then
         For Each OneItem As ListViewItem In ListViewEx1.Items
            Keys.Add(OneItem.Tag)
         Next
         Return Keys
      End If

      If ListViewEx1.SelectedItems.Count = 0 Then
         ShowMessage("Select...", g.Summary_Warning("Nothing is selected..."))
         Return Keys
      End If

      For Each OneItem As ListViewItem In ListViewEx1.SelectedItems
         Keys.Add(OneItem.Tag)
      Next
      Return Keys
   End Function

#End Region

#Region "Primary Events..."
   ''' <summary>
   ''' Opens the deal form for a new cleared deal, with links filled in first when a links string is
   ''' given. Saves from the form go to Item_Added. The form is shown without blocking, owned by the
   ''' parent form.
   ''' </summary>
   Private Sub _Opportunity_New(Optional ByVal LinksString As String = "")
      Dim opportunityForm As New form_Deal()
      opportunityForm.Deal = New cls_Opportunity
      If LinksString <> "" Then opportunityForm.Control_Links_Display1.Display(LinksString)
      AddHandler opportunityForm.ItemEdited, AddressOf Item_Added
      AddHandler opportunityForm.OpenLink, AddressOf _OpenLink_handler
      opportunityForm.Show(Me.ParentForm)
   End Sub
   Private Sub _Opportunity_Edit(ByRef theOpportunity As cls_Opportunity)
      ' In a shared pipeline a deal is locked while it is edited, and a deal locked by another
      ' user is not opened.
      If Current_Pipeline.Is_MultiUser Then
         If Not Current_Pipeline.Lock(theOpportunity.ID) Then
            Alert(Me, "Could Not Open " & theOpportunity.Name, Current_Pipeline.ErrorMessage)
            RaiseEvent LockFailure()
            Exit Sub
         End If
      End If
      ' Unlock is tied to FormClosed for every pipeline, not only multi-user ones, so a lock taken
      ' above is released however the form is closed.
      Dim opportunityForm As New form_Deal()
      opportunityForm.Deal = theOpportunity
      ' The ID is copied into Key, so the closing handler unlocks the deal that was opened.
      Dim Key As String = theOpportunity.ID
      AddHandler opportunityForm.FormClosed, Sub() Current_Pipeline.Unlock(Key)
      AddHandler opportunityForm.ItemEdited, AddressOf Item_Edited
      AddHandler opportunityForm.OpenLink, AddressOf _OpenLink_handler
      opportunityForm.Show(Me.ParentForm)
      opportunityForm.BringToFront()
   End Sub
   ''' <summary>
   ''' Passes appointment changes straight on to the host.
   ''' </summary>
   Private Sub _Appointment_Changed(ByVal TheAppointment As cls_Appointment)
      RaiseEvent Appointment_Changed(TheAppointment)
   End Sub

#End Region

#Region "Open/Save Events..."
   ''' <summary>
   ''' With no file name a dialog is shown, and Cancel returns False with nothing changed. A file
   ''' picked in the dialog loads into a new pipeline, while a given name loads into the existing
   ''' pipeline object and shows an error box on failure. In both cases the shared flag, RecordIndex
   ''' 1, the redisplay and PipelineOpened follow, even when Load returned False.
   ''' </summary>
   Public Function Pipeline_Open(Optional ByVal FileName As String = "", Optional ByVal IsShared As Boolean = False) As Boolean
      Dim ReturnValue As Boolean = False
      If String.IsNullOrWhiteSpace(FileName) Then
         Dim oDialog As New OpenFileDialog()
         oDialog.Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
         oDialog.Multiselect = False
         If oDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return False
         Current_Pipeline = New cls_Pipeline
         ReturnValue = Current_Pipeline.Load(oDialog.FileName, True, True)
      Else
         ReturnValue = Current_Pipeline.Load(FileName, True, True)
         If Not ReturnValue Then MessageBoxEx.Show(Current_Pipeline.ErrorMessage, "Open pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
      Current_Pipeline.Is_MultiUser = IsShared

      RecordIndex = 1
      Display_Items()
      RaiseEvent PipelineOpened(False)
      Return ReturnValue
   End Function

   'This utilized the openfiledialog...
   Private Sub Pipeline_Merge(ByVal FileNames As Collection)
      ' Nothing and an empty collection give the same warning.
      If FileNames Is Nothing Then
         ShowMessage("Merge...", g.Summary_Warning("No pipelines were selected"))
      ElseIf FileNames.Count = 0 Then
         ShowMessage("Merge...", g.Summary_Warning("No pipelines were selected"))
      Else
         'Get the contents of the collection into names....
         Dim Ptr As Integer
         Dim FileNamesToMerge(FileNames.Count - 1) As String
         ' The Collection is 1-based and the array 0-based, so item 1 goes to slot 0.
         For Ptr = 1 To FileNames.Count
            FileNamesToMerge(Ptr - 1) = ""
            FileNamesToMerge(Ptr - 1) = FileNames.Item(Ptr)
         Next
         Pipeline_Merge(FileNamesToMerge)
      End If
   End Sub

   'This is now the only one that is called by the Introduce Pipeline option...
   Public Sub Pipeline_Merge(ByVal PipelineFileNames As String())
      ' The counters are locals. MergedItems is set again by the final merge below, so the report
      ' counts deals taken into Current_Pipeline.
      Dim IgnoredItems As Integer
      Dim MergedItems As Integer
      Dim TheMessageString As String
      Dim TheOpp As cls_Opportunity
      Dim ReturnBool As Boolean
      Dim _ItemsImported As Integer
      Dim TempPipeline As New cls_Pipeline
      Dim TempPipeToAdd As cls_Pipeline
      Dim eachFileName As String
      Dim ItemsToImport As Integer
      MergedItems = 0
      ItemsToImport = 0
      ' Every file is first merged into TempPipeline, and only then is that merged into the
      ' current pipeline in one step. _ItemsImported counts files attempted; a file that does not
      ' load stops the merge with its error.
      For Each eachFileName In PipelineFileNames
         TempPipeToAdd = New cls_Pipeline
         _ItemsImported += 1
         ReturnBool = TempPipeToAdd.Load(eachFileName, True, True)
         If Not ReturnBool Then
            ShowMessage("Merge...", g.Summary_Warning(TempPipeToAdd.ErrorMessage))
            Exit Sub
         End If
         ItemsToImport += TempPipeToAdd.Opportunities.Count
         MergedItems += TempPipeline.MergeOpportunities(TempPipeToAdd, False, True)
      Next
      ' When the files gave no deals, a warning is shown and no dialog or merge follows.
      If TempPipeline.Opportunities.Count = 0 Then
         ShowMessage("Merge...", g.Summary_Warning("There are no items to merge"))
      Else
         Dim kvp As DictionaryEntry
         ' Deals merged into a list of completed (won or lost) deals take the closing date asked
         ' for here as their close date; Cancel stops the merge before anything is merged.
         Dim Closed_Dialog As formOpportunityClose = Nothing
         If Me.Type = PipelineType.Completed Then
            Closed_Dialog = New formOpportunityClose
            If Closed_Dialog.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then
               Closed_Dialog.Dispose()
               Exit Sub
            End If
         End If
         For Each kvp In TempPipeline.Opportunities
            TheOpp = kvp.Value
            ' Every deal waiting to be merged gets the chosen closing date as its ExpectedDate.
            ' Without the dialog the dates are left unchanged.
            If Not IsNothing(Closed_Dialog) Then TheOpp.ExpectedDate = Closed_Dialog.dateClosing.Value
         Next
         MergedItems = Current_Pipeline.MergeOpportunities(TempPipeline, False, True)
         Display_Items()
         TheMessageString = Current_Pipeline.ToString(False) & NewLine
         TheMessageString &= g.Summary_Line("Pipelines merged", _ItemsImported.ToString, False)
         TheMessageString &= g.Summary_Line("Items attempted", TempPipeline.Opportunities.Count.ToString, False)
         TheMessageString &= g.Summary_Line("Items merged", MergedItems.ToString, False)
         ' Items not merged is attempted minus merged. For example, 10 attempted and 7 merged
         ' reports 3.
         IgnoredItems = TempPipeline.Opportunities.Count - MergedItems
         TheMessageString &= g.Summary_Line("Items not merged", IgnoredItems.ToString, False)
         ShowMessage("Merge...", TheMessageString)
         RaiseEvent PipelineOpened(False)
      End If

   End Sub
#End Region

#Region "Setups..."
   ''' <summary>
   ''' Rebuilds the columns from the template's sorted field list. When g is missing or the list is
   ''' empty, the list is left with no columns and TemplateLoaded is not raised. Only fields with
   ''' VisibleAsColumn get a column, and each header's Tag holds the field Index. Reordering is
   ''' turned off while the columns are built and turned back on afterwards.
   ''' </summary>
   Public Sub Setup_ListColumns()
      ' We want to set the width of the additional columns to all the same width....so we need to see how many columns are visible
      ListViewEx1.Columns.Clear()
      If IsNothing(g) Then Exit Sub

      ListViewEx1.AllowColumnReorder = False

      Dim NewColumn As ColumnHeader
      Dim SortedColumns As ArrayList = g.Deal_Template.SortedColumns()
      If SortedColumns.Count = 0 Then Exit Sub

      For Each oFieldProperty As cls_FieldProperty In SortedColumns
         If oFieldProperty.VisibleAsColumn Then
            NewColumn = ListViewEx1.Columns.Add(oFieldProperty.Label)
            NewColumn.Tag = oFieldProperty.Index
            NewColumn.ImageIndex = -1
         End If
      Next

      ' All columns share one width, the list width split evenly and kept within 75..200. With a
      ' width of 900: 6 columns give 150, 20 columns give 45 and so 75, and 2 columns give 450 and
      ' so 200. Math.Max avoids dividing by zero when no field is visible.
      Dim ColumnWidth As Integer = CInt(ListViewEx1.Width / Math.Max(ListViewEx1.Columns.Count, 1))
      If ColumnWidth < 75 Then ColumnWidth = 75
      If ColumnWidth > 200 Then ColumnWidth = 200
      For Each oColumn As ColumnHeader In ListViewEx1.Columns
         oColumn.Width = ColumnWidth
      Next

      ListViewEx1.AllowColumnReorder = True
      RaiseEvent TemplateLoaded(g.Deal_Template)

   End Sub
#End Region

#End Region

End Class
End Namespace
