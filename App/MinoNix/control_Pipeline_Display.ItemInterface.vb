' Shows a pipeline's deals as rows in a DotNetBar list view and carries out the item interface for
' that list. Display_Items rebuilds the whole list from Current_Pipeline, passing each deal that
' clears the filter and is in the key list through Display_Item and _Fill_ListItem, while
' Display_Change_Item and Display_Delete_Item patch single rows. RecordIndex holds the current row
' as a one-based index and is reset by adds, edits, deletes, loads and closes. Columns must exist
' before rows are filled, since each column's Tag is passed to DataFormatted to get that cell's
' text. Item_Delete and PipelineClose change the pipeline first and the list after.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl
    Implements interface_Item_Control

#Region " Display Control Items "
    Public Event TemplateLoaded As interface_Item_Control.TemplateLoadedEventHandler Implements interface_Item_Control.TemplateLoaded
    Public Event Item_Deleted As interface_Item_Control.Item_DeletedEventHandler Implements interface_Item_Control.Item_Deleted

    Private m_View As interface_Item_Control.ViewState = interface_Item_Control.ViewState.All
    ''' <summary>
    ''' Only stored and returned here; nothing in this part reads it.
    ''' </summary>
    Private m_ViewString As String = ""

    ''' <summary>
    ''' Setting a view shows the deals that Current_Pipeline.ViewState gives for it, once the list
    ''' has its columns; before that the view is only remembered.
    ''' </summary>
    Public Property Current_View() As interface_Item_Control.ViewState Implements interface_Item_Control.Current_View
        Get
            Return m_View
        End Get
        Set(ByVal Value As interface_Item_Control.ViewState)
            m_View = Value
            If IsNothing(Current_Pipeline) Or ListViewEx1.Columns.Count = 0 Then Exit Property
            ' The keys from ViewState only pick which deals appear; Display_Items still lists them
            ' in the pipeline's own order and still drops filtered deals.
            Display_Items(Current_Pipeline.ViewState(Value, cls_ItemList.cls_Field.Properties_Deal.ExpectedDate))
        End Set
    End Property
    Public Property Current_View_String() As String Implements interface_Item_Control.Current_View_String
        Get
            Return m_ViewString
        End Get
        Set(ByVal Value As String)
            m_ViewString = Value
        End Set
    End Property

    Public Sub Display_Change_Item(ByVal TheItem As cls_Opportunity) Implements interface_Item_Control.Display_Change_Item
        If TheItem Is Nothing Then Exit Sub
        If ListViewEx1.Columns.Count = 0 Then Exit Sub
        ' Deals that are not shown, for example hidden ones, are left alone.
        If Not ListViewEx1.Items.ContainsKey(TheItem.ID) Then Exit Sub
        Dim LV As ListViewItem = ListViewEx1.Items.Item(TheItem.ID)
        ' RecordIndex is one-based, so a row edited at index 2 becomes record 3.
        RecordIndex = LV.Index + 1
        _Fill_ListItem(LV, TheItem)
    End Sub

    Public Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList) Implements interface_Item_Control.Display_Delete_Item
        If TheItemKeys Is Nothing Then Exit Sub
        If TheItemKeys.Count = 0 Then Exit Sub
        ' Counts only rows actually found, so keys that were never shown add nothing to the
        ' message.
        Dim deletedItems As Integer = 0
        For Each Key As String In TheItemKeys
            ' Walks backwards so removing a row does not shift rows still to be checked.
            For count As Integer = ListViewEx1.Items.Count - 1 To 0 Step -1
                ' Only the first row matching each key is removed, because of the Exit For below.
                If ListViewEx1.Items(count).Tag = Key Then
                    ListViewEx1.Items(count).Remove()
                    deletedItems += 1
                    Exit For
                End If
            Next
        Next
        ShowMessage("Deleted", g.Summary_Line("Items Deleted", deletedItems.ToString, True) & NewLine & Current_Pipeline.SummaryDeals())
    End Sub

    Public Sub Display_Item(ByVal TheItem As cls_Opportunity) Implements interface_Item_Control.Display_Item
        If IsNothing(TheItem) Then Exit Sub
        ' Columns are built on first use; if setup still yields none, the deal is not shown.
        If ListViewEx1.Columns.Count = 0 Then Setup_ListColumns()
        If ListViewEx1.Columns.Count = 0 Then Exit Sub
        Dim LV As New ListViewItem
        _Fill_ListItem(LV, TheItem)
        ListViewEx1.Items.Add(LV)
        ' Each add makes the new row current, so after a full refresh the last row added is the
        ' current record.
        RecordIndex = LV.Index + 1
    End Sub

    ''' <summary>
    ''' Tag and Name both hold the deal ID: the loops compare Tag, and Items.ContainsKey looks up
    ''' Name. Past-due open deals are shown in red.
    ''' </summary>
    Private Sub _Fill_ListItem(ByVal LV As ListViewItem, ByVal TheItem As cls_Opportunity)
        ' Clearing first lets Display_Change_Item refill an existing row without piling up extra
        ' cells.
        LV.SubItems.Clear()
        LV.Text = TheItem.DataFormatted(ListViewEx1.Columns(0).Tag, False)
        LV.Tag = TheItem.ID
        LV.Name = TheItem.ID
        LV.UseItemStyleForSubItems = True
        If TheItem.IsPastDue Then LV.ForeColor = Color.Red
        ' Column 0 fills the item's Text above, so only columns from 1 on become subitems.
        For y As Integer = 1 To ListViewEx1.Columns.Count - 1
            ' Multi-value fields joined with "^" are shown as a list, and line breaks are flattened.
            Dim fieldvalue As String = Replace(TheItem.DataFormatted(ListViewEx1.Columns(y).Tag, False), "^", ", ")
            LV.SubItems.Add(Replace(fieldvalue, ControlChars.NewLine, " "))
        Next
    End Sub

    Public Sub Display_Items() Implements interface_Item_Control.Display_Items
        If IsNothing(Current_Pipeline) Then Exit Sub
        Display_Items(Current_Pipeline.KeyList(True, False))
    End Sub

    ''' <summary>
    ''' Shows the deals whose keys are listed and that pass the pipeline's filter, in pipeline order.
    ''' </summary>
    Public Sub Display_Items(ByVal DisplayList As ArrayList)
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Groups.Clear()
        ' The sorter is removed before filling, so each Add does not trigger a re-sort.
        ListViewEx1.ListViewItemSorter = Nothing
        ListViewEx1.Sorting = SortOrder.None
        If ListViewEx1.Columns.Count = 0 Then Setup_ListColumns()
        ' Walking the pipeline rather than DisplayList gives pipeline order; DisplayList is only
        ' checked for membership, one Contains search per deal.
        For Each entry As DictionaryEntry In Current_Pipeline.Opportunities
            m_Opp = CType(entry.Value, cls_Opportunity)
            If m_Opp.IsNotFiltered And DisplayList.Contains(m_Opp.ID) Then Display_Item(m_Opp)
        Next
        ListViewEx1.EndUpdate()
        ShowMessage()
        RaiseEvent ListRefreshed()
    End Sub

    Private Function _DisplaySummary(Optional ByVal IsFirstLine As Boolean = True) As String
        ' With 10 deals and 7 rows shown, the Hidden line reads 3; Selected counts highlighted
        ' rows.
        _DisplaySummary = g.Summary_Line(g.Deal_Template.LabelForDeals & " Showing", IsFirstLine)
        _DisplaySummary &= g.Summary_Line("Showing", ListViewEx1.Items.Count.ToString, False)
        _DisplaySummary &= g.Summary_Line("Selected", ListViewEx1.SelectedItems.Count.ToString, False)
        _DisplaySummary &= g.Summary_Line("Hidden", (Current_Pipeline.DealCount - ListViewEx1.Items.Count).ToString, False)
        _DisplaySummary &= g.Summary_Line("Total", Current_Pipeline.DealCount.ToString, False)
    End Function

    Public Sub Reset()
        Display_Items()
        ' Otherwise RecordIndex keeps the value left by the last Display_Item.
        If ListViewEx1.Items.Count = 0 Then RecordIndex = 0
    End Sub
#End Region

#Region " Item Interface "
    Public Sub Item_Add() Implements interface_Item_Control.Item_Add
        _Opportunity_New()
    End Sub

    ''' <summary>
    ''' Removes the deals from the pipeline and the list; the current row is found again by key.
    ''' </summary>
    Public Sub Item_Delete(ByVal ItemKeys As ArrayList) Implements interface_Item_Control.Item_Delete
        If IsNothing(ItemKeys) Then Exit Sub
        If ItemKeys.Count = 0 Then
            ShowMessage("Delete items...", g.Summary_Warning("Nothing selected"))
            Exit Sub
        End If
        ' The current row's key is taken before anything is removed, so that row can be found
        ' again at its new index.
        Dim Current As String = ""
        Try
            ' When RecordIndex is 0 the index is -1 and the call throws; the empty Catch leaves
            ' Current as "".
            Current = CStr(ListViewEx1.Items(RecordIndex - 1).Tag)
        Catch ex As Exception
        End Try
        ' The pipeline gets a String array, and its returned text is used as the first summary
        ' line.
        Dim Result As String = Current_Pipeline.Delete(CType(ItemKeys.ToArray(GetType(String)), String()))
        Display_Delete_Item(ItemKeys)
        ShowMessage("Deleted...", g.Summary_Line(Result, True) & Current_Pipeline.SummaryDeals())
        ' If the current row was deleted, no row matches and RecordIndex stays 0.
        RecordIndex = 0
        For Each item As ListViewItem In ListViewEx1.Items
            If item.Tag = Current Then RecordIndex = item.Index + 1
        Next
        ' Raised only after both the pipeline and the list are updated, so handlers see the final
        ' state.
        RaiseEvent Item_Deleted(ItemKeys)
    End Sub

    Public Sub Item_Edit(ByVal ItemKey As String) Implements interface_Item_Control.Item_Edit
        ' Keys not in the pipeline are ignored without a message.
        If Current_Pipeline.Opportunities.ContainsKey(ItemKey) Then
            m_Opp = Current_Pipeline.Opportunities.Item(ItemKey)
            _Opportunity_Edit(m_Opp)
        End If
    End Sub
#End Region

#Region " Pipeline Control "
    Public Sub PipelineClose() Implements interface_Item_Control.PipelineClose
        ' Answering No discards the changes; closing stops if the save fails.
        If Current_Pipeline.Dirty Then
            If MessageBoxEx.Show("Save your changes?", "Save...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If Not Current_Pipeline.Save("") Then
                    MessageBoxEx.Show(Current_Pipeline.ErrorMessage, "Error saving pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        End If
        ' A new empty pipeline replaces the old one, so later calls find an object rather than
        ' Nothing.
        Current_Pipeline = New cls_Pipeline
        RecordIndex = 0
        ListViewEx1.Items.Clear()
        ShowMessage("", "")
        RaiseEvent PipelineClosed()
    End Sub

    Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline) Implements interface_Item_Control.PipelineLoad
        If IsNothing(ThePipeline) Then Exit Sub
        Current_Pipeline = ThePipeline
        ' Display_Items then moves RecordIndex to the last row added; it stays 1 only when no rows
        ' are shown.
        RecordIndex = 1
        Display_Items()
        RaiseEvent PipelineOpened(False)
    End Sub
#End Region

End Class
End Namespace
