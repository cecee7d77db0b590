Imports DevComponents.DotNetBar

Namespace MinoNix
Partial Public Class control_Pipeline_Display

#Region " List "
    Private Sub ListViewEx1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.Click
        If ListViewEx1.SelectedItems.Count = 0 Then Exit Sub
        Selected_Keys = SelectedItemKeys
        If Selected_Keys.Count > 1 Then
            ShowMessage("Selected Items", Current_Pipeline.SummaryDeals(Selected_Keys, "Selected", True))
        Else
            m_Opp = Current_Pipeline.Opportunities(Selected_Keys(0))
            ShowMessage(m_Opp.Name, m_Opp.Summary_Html)
        End If
        ' RecordIndex is one-based, so 0 can mean "no current record".
        RecordIndex = ListViewEx1.SelectedItems(0).Index + 1
        RaiseEvent ItemClicked(Selected_Keys)
    End Sub

    ''' <summary>
    ''' Clicking the same column cycles None, Ascending, Descending; another column starts at
    ''' Ascending. The column Tag holds the deal field that the sorters compare.
    ''' </summary>
    Private Sub ListViewEx1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEx1.ColumnClick
        Dim lastColumn As Integer = _CurrentSortColumn()
        If lastColumn > -1 And lastColumn <> e.Column Then
            ListViewEx1.Columns(lastColumn).ImageIndex = -1
            m_SortOrder = ColumnSorting.None
        End If
        Dim FieldIndex As Integer = ListViewEx1.Columns(e.Column).Tag
        If m_SortOrder = ColumnSorting.Ascending Then
            Dim Sorter As New Descend(e.Column)
            Sorter.Opportunities = Current_Pipeline.Opportunities
            Sorter.FieldIndex = FieldIndex
            ListViewEx1.ListViewItemSorter = Sorter
            m_SortOrder = ColumnSorting.Descending
            ListViewEx1.Columns(e.Column).ImageIndex = 2
        ElseIf m_SortOrder = ColumnSorting.Descending Then
            ListViewEx1.ListViewItemSorter = Nothing
            m_SortOrder = ColumnSorting.None
            ListViewEx1.Columns(e.Column).ImageIndex = -1
            Display_Items(ItemKeys)
        Else
            Dim Sorter As New Ascend(e.Column)
            Sorter.Opportunities = Current_Pipeline.Opportunities
            Sorter.FieldIndex = FieldIndex
            ListViewEx1.ListViewItemSorter = Sorter
            m_SortOrder = ColumnSorting.Ascending
            ListViewEx1.Columns(e.Column).ImageIndex = 1
        End If
        If isRunningXPOrLater And m_SortOrder <> ColumnSorting.None And e.Column = 0 Then
            _SetGroups(e.Column)
        Else
            ListViewEx1.Groups.Clear()
        End If
    End Sub

    Private Sub ListViewEx1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick, rbtn_Action_Edit.Click, cbtn_Listview_Edit.Click
        If ListViewEx1.SelectedItems.Count = 0 Then
            ShowMessage("Edit item...", g.Summary_Warning("Nothing selected"))
            Exit Sub
        End If
        Item_Edit(ListViewEx1.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Keeps the information panel's text color in step with the list's fore color.
    ''' </summary>
    Private Sub ListViewEx1_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.ForeColorChanged
        Panel_Information.Style.ForeColor.Color = ListViewEx1.ForeColor
    End Sub

    ''' <summary>
    ''' KeyUp runs after an arrow key has moved the selection, so the click handler shows the new
    ''' deal. Delete acts on every selected deal.
    ''' </summary>
    Private Sub ListViewEx1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewEx1.KeyUp
        If e.KeyCode = Keys.Delete Then
            Item_Delete(SelectedItemKeys)
        ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            ListViewEx1_Click(sender, New System.EventArgs)
        End If
    End Sub

    Private Sub rbtn_Action_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_New.Click, cbtn_Listview_New.Click
        Item_Add()
    End Sub

    Private Sub rbtn_Action_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Delete.Click, cbtn_Listview_Delete.Click
        Item_Delete(SelectedKeyList())
    End Sub

    Private Sub rbtn_Columns_Autosize1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Columns_Autosize1.Click
        ListViewEx1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
#End Region

#Region " Clipboard "
    Private Sub rbtn_Action_Cut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Cut1.Click
        Dim Keys As ArrayList = SelectedKeyList()
        Dim Number As Integer = Current_Pipeline.CutDeals(Keys)
        Display_Items()
        RaiseEvent Item_Deleted(Keys)
        ShowMessage("Cut...", g.Summary_Line("Cut", Number.ToString, True) & NewLine & g.Clipboard.SummaryDeals())
    End Sub

    Private Sub rbtn_Action_Copy1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Copy1.Click
        Dim Number As Integer = Current_Pipeline.Copy(SelectedKeyList())
        ShowMessage("Copy...", g.Summary_Line("Copy", Number.ToString, True) & NewLine & g.Clipboard.SummaryDeals())
    End Sub

    ''' <summary>
    ''' Clipboard deals are merged in as new copies, so pasting twice gives two of each.
    ''' </summary>
    Private Sub rbtn_Action_Paste1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Paste1.Click
        Dim Number As Integer = Current_Pipeline.MergeOpportunities(g.Clipboard, True, True)
        Display_Items()
        ShowMessage("Paste...", g.Summary_Line("Pasted", Number.ToString, True) & NewLine & Current_Pipeline.SummaryDeals())
    End Sub
#End Region

#Region " File "
    Private Sub rbtn_File_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_New.Click
        Pipeline_New()
    End Sub

    Private Sub rbtn_File_Open1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_Open1.Click
        Pipeline_Open("", False)
    End Sub

    Private Sub rbtn_Pipeline_OpenShared_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_OpenShared.Click
        Pipeline_Open("", True)
    End Sub

    Private Sub rbtn_File_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_Save.Click
        Pipeline_Save(Current_Pipeline)
    End Sub

    Private Sub rbtn_File_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_SaveAs.Click
        Pipeline_SaveAs(Current_Pipeline)
    End Sub

    Private Sub rbtn_File_MergeDeals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_MergeDeals.Click
        OpenFileDialog1.Filter = "Sales Pipeline (*.pipeline)|*.pipeline"
        OpenFileDialog1.Title = "Merge deals..."
        ' Several files can be chosen and are merged in one call.
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.CheckFileExists = True
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        Pipeline_Merge(OpenFileDialog1.FileNames)
        Display_Items()
    End Sub

    ''' <summary>
    ''' The deals shown are written; a .txt name gives a tab delimited file, any other a CSV.
    ''' </summary>
    Private Sub rbtn_File_ExportDeals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_ExportDeals.Click
        SaveFileDialog1.Filter = "Comma Delimited Text (*.CSV)|*.csv|Tab Delimited Text (*.TXT)|*.txt"
        SaveFileDialog1.Title = "Export deals..."
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = ".csv"
        SaveFileDialog1.OverwritePrompt = True
        If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        Dim Delimiter As String = ","
        If IO.Path.GetExtension(SaveFileDialog1.FileName).ToLower = ".txt" Then Delimiter = vbTab
        If Not Current_Pipeline.ExportDeals(SaveFileDialog1.FileName, Delimiter, ItemKeys) Then
            ShowMessage("Export", g.Summary_Warning(Current_Pipeline.ErrorMessage))
        Else
            ShowMessage("Export...", g.Summary_Line("Items exported", ItemKeys.Count.ToString, True) & Current_Pipeline.SummaryDeals())
        End If
    End Sub
#End Region

#Region " Select "
    Private Sub rbtn_Progress_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Progress_Select.Click
        Select_By_Progress(SliderItemFrom.Value, SliderItemTo.Value)
    End Sub

    Private Sub rbtn_Progress_reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Progress_reset.Click
        SliderItemFrom.Value = 0
        SliderItemTo.Value = 100
        ListViewEx1.Focus()
    End Sub

    Private Sub rbtn_Rating_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Rating_Select.Click
        Select_By_Rating(Rating_Select_From.Rating, Rating_Select_To.Rating)
    End Sub

    Private Sub rbtn_filter_rating_reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_filter_rating_reset.Click
        Rating_Select_From.Rating = 0
        Rating_Select_To.Rating = 5
        ListViewEx1.Focus()
    End Sub

    ''' <summary>
    ''' The rating pickers keep From strictly below To.
    ''' </summary>
    Private Sub Rating_Select_From_RatingChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.RatingChangeEventArgs) Handles Rating_Select_From.RatingChanging
        If e.NewRating >= Rating_Select_To.Rating Then e.Cancel = True
    End Sub

    Private Sub Rating_Select_To_RatingChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.RatingChangeEventArgs) Handles Rating_Select_To.RatingChanging
        If e.NewRating <= Rating_Select_From.Rating Then e.Cancel = True
    End Sub

    Private Sub rbtn_SelectAll_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_SelectAll_Select.Click, cbtn_Listview_SelectAll.Click
        For Each li As ListViewItem In ListViewEx1.Items
            li.Selected = True
        Next
        ShowMessage()
    End Sub

    Private Sub rbtn_select_unselect_all_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_select_unselect_all.Click, cbtn_Listview_Unselect_all.Click
        ListViewEx1.SelectedItems.Clear()
        ShowMessage()
    End Sub

    Private Sub rbtn_filter_showselected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_filter_showselected.Click, cbtn_Listview_ShowSelected.Click
        ' With nothing selected the list is left as it is instead of being emptied.
        If ListViewEx1.SelectedItems.Count = 0 Then Exit Sub
        Display_Items(SelectedItemKeys)
    End Sub

    Private Sub rbtn_select_hideselected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_select_hideselected.Click, cbtn_Listview_HideSelected.Click
        Display_Items(UnSelectedItemKeys)
    End Sub

    Private Sub cbtn_Listview_ShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_Listview_ShowAll.Click
        Reset()
    End Sub

    ''' <summary>
    ''' Nothing runs until both date inputs exist, which their container items create on load.
    ''' </summary>
    Private Sub rbtn_select_bydates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_select_bydates.Click
        If IsNothing(DateTimeInputFrom) Or IsNothing(DateTimeInputTo) Then Return
        If rdo_SleectByCreated.Checked Then
            Select_By_DateCreated(DateTimeInputFrom.Value, DateTimeInputTo.Value)
        ElseIf rdo_SelectByModified.Checked Then
            Select_By_DateModified(DateTimeInputFrom.Value, DateTimeInputTo.Value)
        ElseIf rdo_SelectByExpected.Checked Then
            Select_By_DateExpected(DateTimeInputFrom.Value, DateTimeInputTo.Value)
        End If
        rbtn_selectbydates_main.Expanded = False
    End Sub

    Private Sub ControlContainerItem1_ContainerLoadControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlContainerItem1.ContainerLoadControl
        DateTimeInputFrom = _NewDateInput("DateTimeInputFrom")
        CType(sender, ControlContainerItem).Control = DateTimeInputFrom
    End Sub

    Private Sub ControlContainerItem2_ContainerLoadControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlContainerItem2.ContainerLoadControl
        DateTimeInputTo = _NewDateInput("DateTimeInputTo")
        CType(sender, ControlContainerItem).Control = DateTimeInputTo
    End Sub

    Private Function _NewDateInput(ByVal Name As String) As DevComponents.Editors.DateTimeAdv.DateTimeInput
        Dim Input As New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Input.ButtonDropDown.Visible = True
        Input.ButtonClear.Visible = True
        Input.MonthCalendar.ClearButtonVisible = True
        Input.MonthCalendar.TodayButtonVisible = True
        Input.Name = Name
        Input.Size = New System.Drawing.Size(200, 20)
        Return Input
    End Function
#End Region

#Region " Find "
    ''' <summary>
    ''' The second custom button only empties the box; it does not rerun the search.
    ''' </summary>
    Private Sub txt_search_text_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_search_text.ButtonCustom2Click
        txt_search_text.Text = ""
        ListViewEx1.Focus()
    End Sub

    Private Sub txt_search_text_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_search_text.ButtonCustomClick
        Select_By_Text(txt_search_text.TextBox.Text)
    End Sub

    Private Sub txt_search_text_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_search_text.KeyDown
        If e.KeyCode = Keys.Enter Then Select_By_Text(txt_search_text.TextBox.Text)
    End Sub
#End Region

#Region " Shortcuts "
    ''' <summary>
    ''' Each shortcut shows a list from the pipeline and then reports the count shown.
    ''' </summary>
    Private Sub _Shortcut(ByVal Keys As ArrayList, ByVal Title As String, ByVal Description As String)
        Display_Items(Keys)
        m_DateRangeDescription = Title
        RaiseEvent FilterChanged(Title)
        common.Alert(Me, Title, Description & vbCrLf & g.Deal_Template.LabelForDeals & ": " & ListViewEx1.Items.Count)
    End Sub

    Private Sub rbtn_Shortcut_MostRecent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_MostRecent.Click
        _Shortcut(Current_Pipeline.DealsRecentlyModified(25), "Most Recent", "Deals changed most recently")
    End Sub

    Private Sub rbtn_Shortcut_ThisWeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_ThisWeek.Click
        Dim Today As Date = Now
        _Shortcut(Current_Pipeline.DealsBetweenExpectedDates(getfirstOfWeek(Today), getlastOfWeek(Today)), "Due This Week", "Expected between " & getfirstOfWeek(Today).ToLongDateString & " and " & getlastOfWeek(Today).ToLongDateString)
    End Sub

    Private Sub rbtn_Shortcut_ThisMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_ThisMonth.Click
        Dim Today As Date = Now
        _Shortcut(Current_Pipeline.DealsBetweenExpectedDates(getfirstOfMonth(Today), getlastOfMonth(Today)), "Due This Month", "Expected between " & getfirstOfMonth(Today).ToLongDateString & " and " & getlastOfMonth(Today).ToLongDateString)
    End Sub

    Private Sub rbtn_Shortcut_Overdue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Overdue.Click
        _Shortcut(Current_Pipeline.DealsOverdue(), "Overdue", "Deals still in play and past due")
    End Sub

    Private Sub rbtn_Shortcut_BigDeals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_BigDeals.Click
        _Shortcut(Current_Pipeline.DealsAboveAverageRevenue(), "Big Deals", "Deals above the average deal size")
    End Sub

    Private Sub rbtn_Shortcut_ViewWonDeals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_ViewWonDeals.Click
        _Shortcut(Current_Pipeline.DealListOfWon(), "Won Deals", "Deals with a probability of 100%")
    End Sub

    Private Sub rbtn_Shortcut_ViewLostDeals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_ViewLostDeals.Click
        _Shortcut(Current_Pipeline.DealListOfLost(), "Lost Deals", "Deals with a probability of 0%")
    End Sub

    Private Sub rbtn_Shortcut_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Reset.Click
        _Shortcut(Current_Pipeline.KeyList(True, False), "All Deals", "All deals")
    End Sub
#End Region

End Class
End Namespace
