' Displays the opportunities of the current sales pipeline in a list view and handles opening,
' merging, creating, editing and deleting them. The loaded pipeline lives in
' common.Current_Pipeline, whose Opportunities are keyed by the strings stored in each row's Tag,
' so rows and records are matched through that key. RecordIndex tracks the current row as a
' one-based position, with 0 meaning no current record. Opening and merging reset the filters,
' redraw the list and raise PipelineOpened. Edit forms are shown modelessly and report back
' through events wired here.
Option Explicit On

Imports DevComponents.DotNetBar

Namespace Library
Partial Public Class control_Pipeline_Display
  Inherits System.Windows.Forms.UserControl
  Implements interface_Item_Control

  Friend WithEvents images_Categories As System.Windows.Forms.ImageList
  Friend WithEvents RibbonBar_Action As RibbonBar
  Friend WithEvents ItemContainer3 As ItemContainer
  Friend WithEvents rbtn_Action_New As ButtonItem
  Friend WithEvents rbtn_Action_Edit As ButtonItem
  Friend WithEvents rbtn_Action_Delete As ButtonItem
  Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
  Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
  Friend WithEvents ContextMenuBar1 As ContextMenuBar
  Friend WithEvents rbtn_Context_Menu As ButtonItem
  Friend WithEvents cbtn_Listview_Edit As ButtonItem
  Friend WithEvents cbtn_Listview_New As ButtonItem
  Friend WithEvents cbtn_Listview_Delete As ButtonItem
  Friend WithEvents cbtn_Listview_SelectAll As ButtonItem
  Friend WithEvents cbtn_Listview_HideSelected As ButtonItem
  Friend WithEvents cbtn_Listview_ShowSelected As ButtonItem
  Friend WithEvents cbtn_Listview_ShowAll As ButtonItem
  Friend WithEvents CheckBoxItem1 As CheckBoxItem
  Friend WithEvents CheckBoxItem2 As CheckBoxItem
  Friend WithEvents CheckBoxItem3 As CheckBoxItem
  Friend WithEvents CheckBoxItem4 As CheckBoxItem
  Friend WithEvents RibbonBar_Filter_Dates As RibbonBar
  Friend WithEvents CheckBoxItem5 As CheckBoxItem
  Friend WithEvents CheckBoxItem6 As CheckBoxItem
  Friend WithEvents CheckBoxItem7 As CheckBoxItem
  Friend WithEvents rbtn_Filter_Week_Previous As ButtonItem
  Friend WithEvents rbtn_Filter_Week_Current As ButtonItem

  Private Selected_Keys As New ArrayList
  Private myIsClosed As Boolean = False
  Private myType As PipelineType = PipelineType.All
  ''' <summary>
  ''' One-based position of the current row: 1 is the first row, 0 means none. Navigation and delete
  ''' subtract 1 to reach the zero-based ListView index.
  ''' </summary>
  Private RecordIndex As Integer = 0
  Private m_DateRangeDescription As String = ""

  Public Sub New()
    InitializeComponent()

    m_CategoryIndex = 0
    m_SortOrder = ColumnSorting.None
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Designer components are released only on an explicit Dispose, not when finalization calls
    ' with disposing False.
    If disposing Then
      If components IsNot Nothing Then
        components.Dispose()
      End If
    End If

    MyBase.Dispose(disposing)
  End Sub

#Region "Navigation"

  ''' <summary>
  ''' Adds Increment to the one-based RecordIndex and clamps the result to the list before
  ''' converting to a zero-based row. With 10 rows, RecordIndex 3 and Increment -5 give -2, which
  ''' becomes row 0. RecordIndex 9 and Increment 4 give 13, which becomes row 9. RecordIndex 4 and
  ''' Increment 1 give row 4.
  ''' </summary>
  Friend Function Record_By_Increment(ByVal Increment As Integer) As cls_Opportunity
    Dim Index As Integer

    If Me.ListView_Items.Items Is Nothing Then
      Me.RecordIndex = 0

      Return Nothing
    Else
      Index = Me.RecordIndex + Increment

      If Index < 1 Then
        Return Me.Record_By_Index(0)
      ElseIf Index > Me.ListView_Items.Items.Count Then
        Return Me.Record_By_Index(Me.ListView_Items.Items.Count - 1)
      Else
        Return Me.Record_By_Index(Index - 1)
      End If
    End If
  End Function

#End Region

  ''' <summary>
  ''' Selected rows get Is_Visible and every other row gets the opposite, so passing False hides the
  ''' selection and shows the rest. A row whose Tag fails lookup or cast is skipped silently. m_Opp
  ''' is left pointing at the last row's opportunity.
  ''' </summary>
  Friend Sub Show_Selected(ByVal Is_Visible As Boolean)
    Dim Row As ListViewItem

    For Each Row In Me.ListView_Items.Items
      Try
        Me.m_Opp = DirectCast(common.Current_Pipeline.Opportunities(Row.Tag), cls_Opportunity)

        If Row.Selected Then
          Me.m_Opp.IsVisibleInList = Is_Visible
        Else
          Me.m_Opp.IsVisibleInList = Not Is_Visible
        End If
      Catch exception As Exception
      End Try
    Next

    ' The list is rebuilt so the new IsVisibleInList flags take effect.
    Me.Display_Items()
  End Sub

  ''' <summary>
  ''' Returns the Tag keys of the selected rows. With no selection it warns and returns an empty
  ''' list, so callers can loop without a null check.
  ''' </summary>
  Private Function _GetKeyList() As ArrayList
    Dim Key_List As New ArrayList
    Dim Row As ListViewItem

    If Me.ListView_Items.SelectedItems.Count = 0 Then
      Me.ShowMessage("Select...", common.g.Summary_Warning("Nothing is selected..."))

      Return Key_List
    Else
      For Each Row In Me.ListView_Items.SelectedItems
        Key_List.Add(Row.Tag)
      Next

      Return Key_List
    End If
  End Function

  ''' <summary>
  ''' Clears the filters, then raises PipelineOpened so listeners refresh as if the pipeline had
  ''' just been opened.
  ''' </summary>
  Public Sub Reset()
    Me._Filter_Reset(True)

    RaiseEvent PipelineOpened(common.Current_Pipeline)
  End Sub

  Private Sub _Opportunity_New()
    Dim o_Edit As New form_Edit

    ' Set buttons and other UI items to agreed upon generic labels.
    o_Edit.Set_Labels()

    ' The form is modeless and Show returns at once. The new item reaches this control only
    ' through the ItemNew event.
    AddHandler o_Edit.ItemNew, AddressOf Item_Added

    ' Saved sizes apply only above 300 high or 400 wide. Smaller or zero stored values keep the
    ' form's own size.
    If common.g.Settings.Edit_Height > 300 Then o_Edit.Height = common.g.Settings.Edit_Height
    If common.g.Settings.Edit_Width > 400 Then o_Edit.Width = common.g.Settings.Edit_Width

    o_Edit.Show()
  End Sub   '_Opportunity_New

  Private Sub _Opportunity_Edit(ByRef theOpportunity As cls_Opportunity)
    Dim o_Edit As New form_Edit

    ' Set buttons and other UI items to agreed upon generic labels.
    o_Edit.Set_Labels()

    ' Edits and appointment changes come back through these events after the modeless form is
    ' shown.
    AddHandler o_Edit.ItemEdited, AddressOf Item_Edited
    AddHandler o_Edit.AppointmentChanged, AddressOf _Appointment_Changed

    o_Edit.Opportunity = theOpportunity

    If common.g.Settings.Edit_Height > 300 Then o_Edit.Height = common.g.Settings.Edit_Height
    If common.g.Settings.Edit_Width > 400 Then o_Edit.Width = common.g.Settings.Edit_Width

    o_Edit.Show()
  End Sub   '_Opportunity_Edit

  ''' <summary>
  ''' Relays an appointment change from an edit form to this control's listeners.
  ''' </summary>
  Private Sub _Appointment_Changed(ByVal TheAppointment As cls_Appointment)
    RaiseEvent Appointment_Changed(TheAppointment)
  End Sub

  ''' <summary>
  ''' Remembers the current row's key before removing records, then finds that key's new position to
  ''' restore RecordIndex. If row 5 was current and rows 2 and 3 are deleted, that key moves to
  ''' zero-based index 2, so RecordIndex becomes 3.
  ''' </summary>
  Private Sub _Opportunity_Delete(ByVal TheList As ArrayList)
    Dim Total, Index As Integer
    Dim Key As String

    If TheList IsNot Nothing Then
      Dim Current As String = ""

      Try
        ' When RecordIndex is 0, Items(-1) throws and is swallowed, so Current stays empty and
        ' RecordIndex is reset to 0 below.
        Current = CStr(Me.ListView_Items.Items(Me.RecordIndex - 1).Tag)
      Catch Exception As Exception
      End Try

      Index = 0
      Total = common.Current_Pipeline.Opportunities.Count

      For Each Key In TheList
        common.Current_Pipeline.Opportunities.Remove(Key)
        ' Counts keys in the list passed in, not removals the collection confirmed.
        Index += 1
      Next

      Me.Display_Delete_Item(TheList)

      If Index > 0 Then common.Current_Pipeline.Dirty = True

      Me.ShowMessage("Deleted: " & Index.ToString, CStr(common.Current_Pipeline.Summary(0)))

      If Current.Length > 0 Then
        For Each item As ListViewItem In Me.ListView_Items.Items
          If item.Tag = Current Then
            Me.RecordIndex = item.Index + 1
          End If
        Next
      Else
        Me.RecordIndex = 0
      End If

      RaiseEvent Item_Deleted(TheList)
    End If
  End Sub

  ''' <summary>
  ''' An empty FileName opens a file dialog. Cancelling it, or naming a missing file, returns before
  ''' the current pipeline is touched.
  ''' </summary>
  Public Sub Pipeline_Open(Optional ByVal FileName As String = "", _
                           Optional ByVal NewOneOnError As Boolean = True)
    Dim Dialog_Title As String = "O p e n  S a l e s  P i p e l i n e..."
    Dim Open_FileDialog As OpenFileDialog

    If FileName.Length = 0 Then
      Open_FileDialog = New OpenFileDialog

      Open_FileDialog.Filter = "Desktop Sales Manager Sales Pipelines (*.XML)|*.xml|All files (*.*)|*.*"
      Open_FileDialog.Title = Dialog_Title
      Open_FileDialog.CheckFileExists = True
      Open_FileDialog.CheckPathExists = True
      Open_FileDialog.ValidateNames = True
      Open_FileDialog.AddExtension = True
      Open_FileDialog.Multiselect = False

      If Open_FileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Return
      Else
        FileName = Open_FileDialog.FileName
      End If
    ElseIf Not IO.File.Exists(FileName) Then
      Me.ShowMessage("Open", common.g.Summary_Warning("Unable to find the sales pipeline file " & FileName))

      Return
    End If

    ' The current pipeline is replaced before loading. If the load fails, a warning is shown, but
    ' the new pipeline stays current and is displayed anyway.
    common.Current_Pipeline = New cls_Pipeline

    If Not common.Current_Pipeline.Load(FileName) Then
      Me.ShowMessage("Open", common.g.Summary_Warning(common.Current_Pipeline.ErrorMessage))
    End If

    _Filter_Reset(True)
    ' Places the current record on the first row.
    Me.RecordIndex = 1
    Me.Display_Items()

    RaiseEvent PipelineOpened(common.Current_Pipeline)
  End Sub

  ''' <summary>
  ''' Bands alternate rows: rows 1, 3 and 5 take the information panel's back color and rows 2 and 4
  ''' stay white. When colorizing is unchecked, Force repaints every row white to clear earlier
  ''' banding.
  ''' </summary>
  Private Sub _ListColorize(Optional ByVal Force As Boolean = False)
    Dim Index As Integer
    Dim Color As Color
    Dim Item As ListViewItem
    Dim Alternate As Boolean = True

    If chk_Colorize.Checked = False And Force = False Then Return

    For Each Item In Me.ListView_Items.Items
      If Alternate And chk_Colorize.Checked Then
        Color = panel_Information.Style.BackColor1.Color
      Else
        Color = Drawing.Color.White
      End If

      Item.BackColor = Color

      ' Each subitem is colored as well so the whole row matches.
      For Index = 0 To Item.SubItems.Count - 1
        Item.SubItems(Index).BackColor = Color
      Next Index

      Alternate = Not Alternate
    Next Item

    Item = Nothing
  End Sub

  ''' <summary>
  ''' Loads every file into a temporary pipeline first, so a file that fails to load aborts before
  ''' anything reaches the current pipeline. The merged records are then restamped for this
  ''' control's Type and merged into the current pipeline, and a summary is shown.
  ''' </summary>
  Private Sub Pipeline_Merge(ByVal PipelineFileNames As String())
    Dim Merged As New cls_Pipeline
    Dim Pipeline As cls_Pipeline
    Dim Opportunity As cls_Opportunity
    Dim Opportunity_State As cls_Opportunity.OpportunityState
    Dim ClosingDate As Date, Attempted As Integer = 0, Count_Pipelines As Integer
    Dim Merged_Count As Integer = 0, Not_Merged_Count As Integer
    Dim Closed_Dialog As formOpportunityClose
    Dim Result As String
    Dim File_Name As String
    Dim Index As IDictionaryEnumerator

    For Each File_Name In PipelineFileNames
      Pipeline = New cls_Pipeline

      Count_Pipelines += 1
      If Not Pipeline.Load(File_Name) Then
        Me.ShowMessage("Merge...", common.g.Summary_Warning(Pipeline.ErrorMessage))

        Return
      End If
      Attempted += Pipeline.Opportunities.Count
      ' Merged_Count sums what MergeOpportunities reports for each file, which can be less than
      ' the count attempted.
      Merged_Count += Merged.MergeOpportunities(Pipeline, False, True)
    Next File_Name

    If Merged.Opportunities.Count = 0 Then
      Me.ShowMessage("Merge...", common.g.Summary_Warning("There are no items to merge"))

      Return
    End If

    ' Records merged into a Developing view become Engaged. Any other type leaves them Unknown.
    Opportunity_State = cls_Opportunity.OpportunityState.Unknown

    If Me.Type = PipelineType.Developing Then
      Opportunity_State = cls_Opportunity.OpportunityState.Engaged
    End If

    If Me.Type = PipelineType.Completed Then
      Closed_Dialog = New formOpportunityClose

      ' Cancelling the closing-date dialog abandons the whole merge with the current pipeline
      ' unchanged.
      If Closed_Dialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Closed_Dialog.Dispose()
        Return
      Else
        ClosingDate = Closed_Dialog.dateClosing.Value

        Closed_Dialog.Dispose()
        Closed_Dialog = Nothing
      End If
    End If

    Index = Merged.Opportunities.GetEnumerator

    ' Before saving a reset the state of merged records ...

    While Index.MoveNext
      Opportunity = DirectCast(Index.Value, cls_Opportunity)

      ' Each merged record is reassigned to the current user. It gets the chosen closing date for
      ' Completed, or has its close date cleared otherwise.
      Opportunity.SalesOwner = common.g.Settings.UserInfo.Name

      If Me.Type = PipelineType.Completed Then
        Opportunity.CloseDateTime_Stamp = ClosingDate
      Else
        Opportunity.ClosedDateTime_Reset()
      End If

      Opportunity.State = Opportunity_State

      RaiseEvent Item_Created(Opportunity)
    End While

    '  ... before I merge to the current pipeline.
    common.Current_Pipeline.MergeOpportunities(Merged, False, True)

    ' Reset clears the filters and raises PipelineOpened before the summary is built from the
    ' updated pipeline.
    Me.Reset()

    Result = CStr(common.Current_Pipeline.Summary(0)) & NewLine & _
     common.g.Summary_Line("Pipelines merged", Count_Pipelines.ToString, False) & _
     common.g.Summary_Line("Items attempted", Attempted.ToString, False)

    Result &= common.g.Summary_Line("Items merged", Merged_Count.ToString, False)
    ' For example, 5 items attempted with 3 reported merged gives 2 not merged.
    Not_Merged_Count = Attempted - Merged_Count
    Result &= common.g.Summary_Line("Items not merged", Not_Merged_Count.ToString, False)
    Me.ShowMessage("Merge...", Result)

    RaiseEvent PipelineOpened(common.Current_Pipeline)
  End Sub

  ''' <summary>
  ''' Clears the columns first so repeated calls don't add duplicates, then adds labels 1 through
  ''' 19. Each header's Tag keeps its label number, so a column can be identified by that number
  ''' rather than by its position.
  ''' </summary>
  Public Sub Setup_ListColumns(ByVal ListView As ListView)
    Dim I As Integer
    Dim Column_Header As ColumnHeader

    ListView.Columns.Clear()

    For I = 1 To 19
      Column_Header = ListView.Columns.Add(Labels.Label(I))
      Column_Header.Tag = I
    Next I
  End Sub

End Class
End Namespace
