' Shows a pipeline's opportunities as rows in a list view and keeps those rows in step with the
' pipeline. Display_Items rebuilds every row from Current_Pipeline, while Display_Item,
' Display_Change_Item and Display_Delete_Item add, refresh or remove single rows. Single rows are
' found by their Tag, which holds the opportunity ID. Each column header's Tag holds the index of
' the opportunity Data field it shows, so building rows depends on the columns set up by
' Setup_ListColumns. Ribbon handlers pass the open, save, close, template and filter actions on to
' other routines, and two comparers sort rows by an opportunity DataKey.
Imports DevComponents.DotNetBar

Namespace Library
Partial Public Class control_Pipeline_Display : Inherits UserControl : Implements interface_Item_Control

#Region " Class Data "

  Public m_Opp As cls_Opportunity
  ''' <summary>
  ''' HTML line break used to join lines of the text passed to ShowMessage, as in the deletion
  ''' summary below.
  ''' </summary>
  Private Const NewLine As String = "<br></br>"

  Friend WithEvents ListView_Items As DevComponents.DotNetBar.Controls.ListViewEx

#End Region

#Region " CLR "

#Region " Events "

  Public Delegate Sub FilterChangedEventHandler(ByVal FilterDescription As String)
  Public Delegate Sub ItemClickedEventHandler(ByVal SelectedKeys As ArrayList)
  Public Delegate Sub Appointment_ChangedEventHandler(ByVal TheAppointment As cls_Appointment)
  Public Delegate Sub PipelineOpenedEventHandler(ByVal ThePipeline As cls_Pipeline)
  Public Delegate Sub PipelineClosedEventHandler()
  Public Delegate Sub ListRefreshedEventHandler()

#End Region

  ''' <summary>
  ''' Sorts rows in descending order. It swaps the operands: y's opportunity becomes xOpp and x's
  ''' becomes yOpp, so the DataKey comparison comes out reversed. Opportunities and FieldIndex must
  ''' be set before sorting, and each row's Tag must be a key in Opportunities.
  ''' </summary>
  Private Class Descend : Implements IComparer

    Public Sub New(ByVal aColumn As Integer)
      Column = aColumn
    End Sub
    private Column As Integer
    Public FieldIndex As Integer
    Private xOpp, yOpp As cls_Opportunity
    Public Opportunities As Collections.Hashtable
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
      Dim y_value as ListViewItem = CType(y, ListViewItem)
      dim x_value as ListViewItem = CType(x, ListViewItem)

      ' The swap is deliberate. Looking up y into xOpp is what turns the ascending comparison into
      ' a descending one.
      xOpp = Opportunities.Item(y_value.tag)
      yOpp = Opportunities.Item(x_value.tag)


      ' Return the result of the comparison.
      Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
    End Function

  End Class
  ''' <summary>
  ''' Mirror of Descend that keeps the operands in order, giving ascending DataKey order. The same
  ''' preconditions on Opportunities, FieldIndex and row Tags apply.
  ''' </summary>
  Private Class Ascend : Implements IComparer

    Public Sub New(ByVal aColumn As Integer)
      Column = aColumn
    End Sub
    Private Column As Integer
    Public FieldIndex As Integer
    Private xOpp, yOpp As cls_Opportunity
    Public Opportunities As Collections.HashTable
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

      Dim x_value As ListViewItem = CType(x, ListViewItem)
      Dim y_value As ListViewItem = CType(y, ListViewItem)

      xOpp = Opportunities.Item(x_value.tag)
      yOpp = Opportunities.Item(y_value.tag)

      ' Return the result of the comparison.
      Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
    End Function

  End Class
  Public Enum ColumnSorting : Ascending : Descending : None : End Enum
  ''' <summary>
  ''' Numeric codes 0 to 4 for pipeline stages, with All = 0 as the unfiltered choice.
  ''' </summary>
  Public Enum PipelineType As Integer
    All = 0
    Lead = 1
    Developing = 2
    Completed = 3
    Archive = 4
  End Enum

#End Region

#Region " File Operations "

  Private Sub rbtn_Pipeline_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_Open.Click
    '<<Customize>>>
    Pipeline_Open("", True)
    '<<</Customize>>>
  End Sub
  Private Sub rbtn_Pipeline_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_Save.Click
    Pipeline_Save(Current_Pipeline)
  End Sub
  Private Sub rbtn_Pipeline_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Pipeline_Import()
  End Sub
  Private Sub rbtn_Pipeline_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    PipelineClose()
  End Sub
  Private Sub rbtn_Records_Pipeline_Template_B2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Unlike the other template buttons, this one passes an empty path and gives only the display
    ' name.
    TemplateLoad("", "Business-To-Business")
  End Sub
  Private Sub rbtn_Records_Pipeline_Template_B2B_Profit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    TemplateLoad(TemplatePath + "\B2B-Profit.sos", "Business-To-Business with Profits")
  End Sub
  Private Sub rbtn_Records_Pipeline_Template_B2c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Pipeline_Template_B2c.Click
    TemplateLoad(TemplatePath + "\B2C.sos", "Business-To-Consumer")
  End Sub
  Private Sub rbtn_Records_Pipeline_Template_Consulting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Pipeline_Template_Consulting.Click
    TemplateLoad(TemplatePath + "\Consulting.sos", "IT Professional Services")
  End Sub
  Private Sub rbtn_Records_Pipeline_Template_RealEstate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Pipeline_Template_RealEstate.Click
    TemplateLoad(TemplatePath + "\Realestate.sos", "Real Estate")
  End Sub

#End Region

#Region " Display Control Items "

  Public Property Current_View() As interface_Item_Control.ViewState Implements interface_Item_Control.Current_View
    Get
    End Get
    Set(ByVal Value As interface_Item_Control.ViewState)

    End Set
  End Property
  Public Property Current_View_String() As String Implements interface_Item_Control.Current_View_String
    Get
    End Get
    Set(ByVal Value As String)

    End Set
  End Property
  ''' <summary>
  ''' Refreshes the row whose Tag equals the item's ID, rebuilding its text, colour, icon and
  ''' sub-items in place. It stops early if there are no columns or no matching row. RecordIndex
  ''' becomes the row's 1-based position, so row 0 gives RecordIndex 1.
  ''' </summary>
  Public Sub Display_Change_Item(ByVal TheItem As cls_Opportunity) Implements interface_Item_Control.Display_Change_Item
    If ListView_Items.Columns.Count = 0 Then Exit Sub
    If TheItem Is Nothing Then Exit Sub
    Dim tmpItemID As String
    Dim tmpListItem As ListViewItem
    dim tmpFilled as Boolean = false
    dim y as Integer
    dim fieldvalue as String
    dim fieldindex as Integer

    tmpItemID = TheItem.id
    for each item as ListViewItem in listview_items.Items
      if tmpItemID = item.Tag then
        tmpListItem = item
        RecordIndex = tmpListItem.Index + 1
        tmpFilled = true
        exit for
      End If
    Next
    If not tmpFilled Then Exit Sub

    If tmpListItem Is Nothing Then Exit Sub
    tmpListItem.SubItems.Clear()
    ' The first column's Tag picks the Data field shown as the row text. If that index is 0, the
    ' text is still set but styling and sub-items are skipped, which leaves the row with no
    ' sub-items because they were cleared above.
    FieldIndex = ListView_Items.Columns(0).Tag
    tmpListItem.Text = TheItem.Data(FieldIndex)
    if FieldIndex = 0 then Exit Sub
    ' Look the same.
    tmpListItem.ForeColor = g.FontNormalColor
    tmpListItem.UseItemStyleForSubItems = True
    ' The icon index is offset by 2 from the rating, so Rating_Level 1 shows image 2+1 = 3.
    tmpListItem.ImageIndex = TheItem.Rating_Level + 2
    tmpListItem.Tag = TheItem.ID
    ' Put pastDue items in Red
    if TheItem.Pastdue(Labels.BookDateIndex) AND NOT myIsClosed Then
       tmpListItem.ForeColor = Color.Red
    End If
    ' Color locked Items
    if TheItem.Locked Then
       tmpListItem.ForeColor = g.FontLockedColor
    End If

    ' Columns 1 onward become sub-items in column order. A value like "A^B" with an embedded line
    ' break becomes "A, B" on one line.
    for y = 1 to ListView_Items.Columns.Count - 1
      FieldIndex = ListView_Items.Columns(y).Tag
      fieldvalue = replace(TheItem.Data(FieldIndex), "^", ", ")
      fieldvalue = replace(fieldvalue, ControlChars.NewLine, " ")
      tmpListItem.SubItems.Add(fieldvalue)
    Next

    tmpListItem = Nothing
  End Sub
  ''' <summary>
  ''' Removes the row for each key and then shows how many rows were removed. Keys with no matching
  ''' row are skipped without counting, and an empty or missing key list does nothing.
  ''' </summary>
  Public Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList) Implements interface_Item_Control.Display_Delete_Item
    If TheItemKeys Is Nothing Then Exit Sub
    Dim tmpID As String
    Dim count as Integer
    Dim tmpListItem As ListViewItem

    If TheItemKeys.Count = 0 Then Exit Sub
    dim deletedItems as Integer = 0

    for each tmpID in TheItemKeys
      ' The scan runs from the end so that removing a row does not shift the rows not yet checked.
      ' It stops at the first match, so a duplicate key removes one more matching row if one
      ' remains.
      for count = listview_Items.Items.Count-1 to 0 step -1
        tmpListItem = ListView_Items.Items(count)
        If tmpListItem.Tag = tmpID Then
          tmpListItem.Remove()
          deletedItems+= 1
          exit for
        End If
      Next
    Next
    ' Recolours the remaining rows after removal, since their positions have changed.
    _ListColorize(false)
    Application.DoEvents()
    ShowMessage("Deleted", g.Summary_Line("Items Deleted", deletedItems.tostring, true) + NewLine + Current_Pipeline.summary)
  End Sub
  ''' <summary>
  ''' Builds a new row with the same layout and styling as Display_Change_Item and appends it. If
  ''' the first column's Tag is 0, nothing is added and RecordIndex keeps its old value.
  ''' </summary>
  Public Sub Display_Item(ByVal TheItem As cls_Opportunity) Implements interface_Item_Control.Display_Item

    Dim tmpListItem As ListViewItem
    tmpListItem = new ListViewItem
    Dim y as Integer
    Dim FieldIndex as Integer
    Dim fieldvalue as String
    FieldIndex = ListView_Items.Columns(0).Tag
    if FieldIndex = 0 then Exit Sub
    tmpListItem.text = TheItem.Data(FieldIndex)
    ' Look the same.
    tmpListItem.ForeColor = g.FontNormalColor
    tmpListItem.UseItemStyleForSubItems = True
    tmpListItem.ImageIndex = TheItem.Rating_Level + 2
    tmpListItem.Tag = TheItem.ID
    ' Put pastDue items in Red
    if TheItem.Pastdue(Labels.BookDateIndex) AND NOT myIsClosed Then
      tmpListItem.ForeColor = Color.Red
    End If
    ' Color locked Items
    if TheItem.Locked Then
      tmpListItem.ForeColor = g.FontLockedColor
    End If
    for y = 1 to ListView_Items.Columns.Count - 1
      FieldIndex = ListView_Items.Columns(y).Tag
      fieldvalue = replace(TheItem.Data(FieldIndex), "^", ", ")
      fieldvalue = replace(fieldvalue, ControlChars.NewLine, " ")
      tmpListItem.SubItems.Add(fieldvalue)
    Next
    ListView_Items.Items.Add(tmpListItem)
    ' RecordIndex is the 1-based position of the row just added.
    RecordIndex = tmpListItem.Index + 1
    tmpListItem = Nothing
  End Sub
  ''' <summary>
  ''' Rebuilds the whole list. It clears the rows, recreates the columns and adds each opportunity
  ''' that is visible and not filtered out.
  ''' </summary>
  Public Sub Display_Items() Implements interface_Item_Control.Display_Items
    Me.Cursor = Cursors.WaitCursor
    ' Clear the listview
    Me.ListView_Items.Items.Clear()
    ' Extract the columns Listing the FieldName to pick the Data
    ' Prepare to add columns and items
    ' Load the listview
    ListView_Items.BeginUpdate()
    ' Columns must exist before rows are added, because Display_Item reads each column's Tag to
    ' choose fields.
    Setup_ListColumns(Me.ListView_Items)
    ' Clear any sort on that column
    ListView_Items.ListViewItemSorter = Nothing
    ListView_Items.Sorting = SortOrder.None

    ' Since we will set the subitems attribute by column name, we need
    ' to know each column's index.
    ' The index is set in the tag ... the DispayIndex is the index for each Columns header in the listview
    m_Opp = New cls_Opportunity
    ' m_Opp is a shared field, so after the loop it points at the last opportunity visited.
    for each entry As DictionaryEntry in Current_Pipeline.Opportunities
      m_Opp = CType(entry.Value, cls_Opportunity)
      if m_Opp.IsVisibleInList and m_Opp.IsNotFiltered Then
        Display_Item(m_Opp)
      End If
    next
    ' EndUpdate must pair with the BeginUpdate above, or the list view stops repainting.
    Me.ListView_Items.EndUpdate()
    _ListColorize(false)
    Application.DoEvents()

    ShowMessage(Current_Pipeline.WindowName, Current_Pipeline.Summary())
    Me.Cursor = Cursors.Default

    ' Raised only after the rows, colours and summary message are all in place.
    RaiseEvent ListRefreshed()
  End Sub

#End Region

#Region " Item Interface "

  Public Sub Item_Add() Implements interface_Item_Control.Item_Add
  End Sub
  Public Event Item_Changed As interface_Item_Control.Item_ChangedEventHandler Implements interface_Item_Control.Item_Changed
  Public Event Item_Created As interface_Item_Control.Item_CreatedEventHandler Implements interface_Item_Control.Item_Created
  Public Sub Item_Delete(ByVal ItemKeys As ArrayList) Implements interface_Item_Control.Item_Delete
  End Sub
  Public Event Item_Deleted As interface_Item_Control.Item_DeletedEventHandler Implements interface_Item_Control.Item_Deleted
  ''' <summary>
  ''' Opens the editor for the opportunity with this key. Any exception, such as one from a failed
  ''' lookup or from the editor, is caught and ignored, so the call silently does nothing.
  ''' </summary>
  Public Sub Item_Edit(ByVal ItemKey As String) Implements interface_Item_Control.Item_Edit
    Try
      m_Opp = Current_Pipeline.Opportunities.Item(ItemKey)
      _Opportunity_Edit(m_Opp)
    Catch ex As Exception
    End Try
  End Sub

#End Region

#Region " Pipeline Control "

  Public Sub PipelineClose() Implements interface_Item_Control.PipelineClose
    ' The save prompt appears only when there are unsaved changes. Answering No discards them, and
    ' closing stops if the save fails.
    If Current_Pipeline.Dirty Then
      If MessageBoxEx.Show("Save your changes?", "Save...", MessageBoxButtons.yesno, MessageBoxIcon.question) = DialogResult.Yes Then
        if not Current_Pipeline.Save() then
          MessageBoxEx.Show(Current_Pipeline.ErrorMessage, "Error saving pipeline...", MessageBoxButtons.OK, MessageBoxIcon.error)
          Exit Sub
        End If
      End If
    End If
    ' clear Filter
    _Filter_Reset(false)
    ' make new empty pipeline 
    Current_Pipeline = new cls_Pipeline
    ' wipe the listview
    ListView_Items.Items.Clear()
    ShowMessage("","")
    RaiseEvent PipelineClosed()
  End Sub

  Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline) Implements interface_Item_Control.PipelineLoad
  End Sub

#End Region

#Region " Template "

  Public Event TemplateLoaded As interface_Item_Control.TemplateLoadedEventHandler Implements interface_Item_Control.TemplateLoaded
  Public Labels As cls_Template

#End Region

#Region " Records Options "

  Private Sub rbtn_Records_Pipeline_Template_Choose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Pipeline_Template_Choose.Click

    Template_Select()

  End Sub

#End Region

#Region " Control Option "

  Private Sub control_Pipeline_Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Restores the saved panel state and colourise choice. Any settings error is ignored, leaving
    ' the designer defaults in place.
    Try
      Panel_Information.Expanded = My.Settings.Pipeline_Display_Info_Expanded
      chk_Colorize.Checked = g.Settings.Colorize
    Catch ex As Exception
    End Try
  End Sub
  Private Sub panel_Information_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles panel_Information.ExpandedChanged
    Try
      ' Saves the panel state as soon as it changes, so the next load restores it.
      My.Settings.Pipeline_Display_Info_Expanded = Panel_Information.Expanded
      my.Settings.Save()
    Catch ex As Exception

    End Try
  End Sub
  Private Sub rbtn_Columns_Autosize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Columns_Autosize.Click
    me.ListView_Items.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
  End Sub

  ''' <summary>
  ''' Gives every column the same width: the larger of 75 and the list width divided by 20, minus 1.
  ''' A 2000-pixel list gives 2000/20 - 1 = 99, and a 1000-pixel list gives 49, so the width stays
  ''' at 75.
  ''' </summary>
  Private Sub rbtn_Columns_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Columns_All.Click
    Dim count As Integer = 75
    Const divider As Integer = 20
    Dim limit As Integer = CInt(Me.Listview_Items.Width / divider - 1)
    If count < limit Then count = limit
    For Each Column As ColumnHeader In ListView_Items.Columns
      Column.Width = count
    Next
  End Sub
  Private Sub chk_Colorize_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chk_Colorize.CheckedChanged
    ' Stores the choice in the shared settings before recolouring, so later recolours use it too.
    g.Settings.Colorize = chk_Colorize.Checked
    _ListColorize(true)
  End Sub
  Private Sub rbtn_Columns_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Columns_Refresh.Click
    Display_Items()
  End Sub

#End Region

#Region " Filter "

  ''' <summary>
  ''' Closing the progress popup re-applies the filter using the stored date-range description.
  ''' </summary>
  Private Sub rbtn_Filter_Progress_PopupClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Progress.PopupClose
    Filter_Items(m_DateRangeDescription)
  End Sub

#End Region

End Class
End Namespace
