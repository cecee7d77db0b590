Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Namespace Library
Public Class control_Log
    Implements Interface_Log

    Private Class ListViewGroupSorter
        Implements System.Collections.IComparer
        Private order As SortOrder
        Public Sub New(ByVal theOrder As SortOrder)
            MyBase.New()
            order = theOrder
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' The kind of comparison is chosen from x alone; y is converted the same way, so every
            ' group header in one column must parse as the same kind or the conversion throws.
            Dim aValue As String = Replace(x.ToString, "%", "")
            Dim theResult As Integer
            If IsDate(aValue) Then
                ' ToString of a ListViewGroup returns its header, so dates are compared as dates,
                ' not as text.
                theResult = Date.Compare(CType(x.ToString, Date), CType(y.ToString, Date))
            ElseIf IsNumeric(aValue) Then
                ' A trailing or embedded "%" is stripped first, so "75%" and "100%" compare as 75
                ' and 100.
                theResult = Decimal.Compare(CType(aValue, Decimal), CType(Replace(y.ToString, "%", ""), Decimal))
            Else
                theResult = String.Compare(CType(x, ListViewGroup).Header, CType(y, ListViewGroup).Header)
            End If
            If (order = SortOrder.Ascending) Then
                ' The result should be returned based on sorting order.
                Return theResult
            Else
                ' Descending order negates the ascending result.
                Return -theResult
            End If
        End Function
    End Class

    Public Event ItemAdded As Interface_Log.ItemAddedEventHandler Implements Interface_Log.ItemAdded
    Public Event ItemChanged As Interface_Log.ItemChangedEventHandler Implements Interface_Log.ItemChanged
    Public Event ItemDeleted As Interface_Log.ItemDeletedEventHandler Implements Interface_Log.ItemDeleted

    Public Campaign As cls_Campaign
    Public ByPass As Boolean
    Private isRunningXPOrLater As Boolean
    Private groupTables As Hashtable()

    Public ReadOnly Property ErrorMessage() As String Implements Interface_Log.ErrorMessage
        Get

        End Get
    End Property

#Region "Display_Stats"
    Private Sub _Display_Stats()
        ''==============================================
        '' Add list summary data 
        '' to the Ribbon Bar information group
        ''==============================================
        If ListViewEx1.Items.Count = 1 Then
            LabelItem_Count.Text = "One item"
        Else
            LabelItem_Count.Text = ListViewEx1.Items.Count.ToString & " items"
        End If

        ''
        '' Total seconds on calls
        ''
        Dim totalSeconds As Double = 0
        Dim rollupCounter() As Integer = {0, 0, 0, 0, 0, 0, 0}

        '' Calculate average call duration
        If Not IsNothing(Campaign.Dataset.Log) Then
            ' The total is taken from every dataset row, but the average below divides by the
            ' displayed item count.
            For Each Item As dataset_Campaign.LogRow In Campaign.Dataset.Log.Rows
                If Not Item.IsDurationNull Then
                    Try
                        Dim theDuration As New TimeSpan
                        ' TryParse leaves a zero span when parsing fails, so an unreadable
                        ' duration adds nothing to the total.
                        TimeSpan.TryParse(Item.Duration, theDuration)
                        totalSeconds += theDuration.TotalSeconds
                    Catch ex As Exception
                    End Try
                End If
            Next
        End If

        Dim averageDuration As Long = 0
        Try
            ' With no displayed items the division gives infinity or NaN, CInt throws, and the
            ' average stays 0. CInt rounds half to even, so 125 seconds over 2 items shows 62.
            averageDuration = CInt(totalSeconds / ListViewEx1.Items.Count)
        Catch ex As Exception
        End Try

        '' Set the avg. call duration label
        LabelItem_AverageDuration.Text = "Average call duration: " & averageDuration.ToString & " sec."

        '' Set the time on calls label
        Try
            ' TimeSpan text is hh:mm:ss, so 3725 seconds shows 01:02:05.
            LabelItem_TimeOnCalls.Text = "Time on calls: " & TimeSpan.FromSeconds(totalSeconds).ToString
        Catch ex As Exception
        End Try

        RibbonBar_Information.RecalcLayout()

    End Sub

#End Region

    Private Sub SetGroups(ByVal column As Integer)
        ' Before anything else, clear all the groups.
        ListViewEx1.Groups.Clear()
        ' Build the groups table
        _BuildGroups()

        ' Only valid when grouping is supported, since _BuildGroups returns early otherwise and
        ' leaves groupTables unset.
        Dim groupsTable As Hashtable = groupTables(column)
        Dim groups(groupsTable.Count - 1) As ListViewGroup
        ' Copy all the groups to an array.
        groupsTable.Values.CopyTo(groups, 0)
        ' Sort the array.
        Array.Sort(groups, New ListViewGroupSorter(ListViewEx1.Sorting))
        ' Put the groups back into the ListView.
        ListViewEx1.Groups.AddRange(groups)

        ProgressBarItem1.Value = ProgressBarItem1.Minimum
        ProgressBarItem1.Maximum = ListViewEx1.Items.Count

        For Each item As ListViewItem In ListViewEx1.Items
            ' Use the value of the column as the name of the group to use.
            Dim groupName As String = item.SubItems(column).Text
            ' This date normalising must match CreateGroupsTable exactly, or the lookup below
            ' finds no group. Items from the same day share one group.
            If column = 2 And groupName.Length > 0 Then
                If IsDate(groupName) Then
                    Dim groupDate As Date = CType(groupName, Date)
                    groupName = groupDate.ToShortDateString
                End If
            End If
            ' Get the corresponding group.
            item.Group = CType(groupsTable(groupName), ListViewGroup)
            ' Keeps the value from passing Maximum.
            If ProgressBarItem1.Value < ProgressBarItem1.Maximum Then ProgressBarItem1.Value += 1
        Next

        ProgressBarItem1.Value = ProgressBarItem1.Maximum

    End Sub

    Public Sub _BuildGroups()
        If Not isRunningXPOrLater Then
            Return
        End If
        ' ReDim gives one more slot than there are columns; the last slot stays Nothing.
        ReDim groupTables(ListViewEx1.Columns.Count)
        Dim i As Integer
        For i = 0 To ListViewEx1.Columns.Count - 1
            groupTables(i) = CreateGroupsTable(i)
        Next
    End Sub

    Private Function CreateGroupsTable(ByVal column As Integer) As Hashtable
        Dim groupTable As New Hashtable
        For Each item As ListViewItem In ListViewEx1.Items
            ' Use the value of the column as the name of the group to use.
            Dim groupName As String = item.SubItems(column).Text
            ' Column 2 holds the date; its time part is dropped so one group covers a whole day.
            If column = 2 Then
                If IsDate(groupName) Then
                    Dim itemDate As Date = CType(groupName, Date)
                    groupName = itemDate.ToShortDateString
                End If
            End If
            ' If the ListView doesn't yet contain the group, create it
            ' and add it.
            If Not groupTable.Contains(groupName) Then
                groupTable.Add(groupName, New ListViewGroup(groupName, HorizontalAlignment.Left))
            End If
        Next

        Return groupTable

    End Function

    Public Function SelectedItemIDs() As ArrayList
        Dim theList As New ArrayList

        If ListViewEx1.SelectedItems.Count > 0 Then
            For Each theItem As ListViewItem In Me.ListViewEx1.SelectedItems
                theList.Add(theItem.Tag)
            Next
        End If

        Return theList
    End Function

    Public Sub Add(ByVal TheLogEntry As cls_LogRecord) Implements Interface_Log.Add

        '' Add to the log dataset
        Campaign.Dataset.Log.Rows.Add(TheLogEntry.LogDataRow(Campaign.Dataset.Log))
        ' Accepting changes marks the new row unchanged before the dataset is saved.
        Campaign.Dataset.Log.AcceptChanges()

        '' Save the DB with the log record added
        Campaign.SaveToIsolatedStorage("myCampaign.xml")

        '' Display the entry (if display is enabled)
        Display_Item(TheLogEntry)

    End Sub

    Public Sub Delete(ByVal IDList As ArrayList) Implements Interface_Log.Delete
        If IDList Is Nothing Then Return
        If IDList.Count = 0 Then Return
        If Campaign Is Nothing Then Return
        If Campaign.Dataset Is Nothing Then Return
        If Campaign.Dataset.Log Is Nothing Then Return
        If Campaign.Dataset.Log.Rows.Count = 0 Then Return

        Dim theID As String

        '' Delete the rows
        For Each theID In IDList
            ' Every ID must match a row in the log.
            Campaign.Dataset.Log.FindByID(theID).Delete()
        Next
        ' Rows are only marked deleted by Delete; AcceptChanges removes them before saving.
        Campaign.Dataset.AcceptChanges()

        '' Save the database with the log files deleted
        Campaign.SaveToIsolatedStorage("myCampaign.xml")

        '' Update the display
        Display_Delete(IDList)

    End Sub

    Public Sub Display_Change(ByVal ID As String) Implements Interface_Log.Display_Change

    End Sub

    Public Sub Display_Delete(ByVal IDList As ArrayList) Implements Interface_Log.Display_Delete

        '' Do a complete refresh
        Display_Items()

    End Sub

    ''' <summary>
    ''' Stats are refreshed only when rows are displayed; when logging is hidden or the log is
    ''' empty, the summary labels keep their previous text.
    ''' </summary>
    Public Sub Display_Items() Implements Interface_Log.Display_Items
        '' Display everything that is enabled for display

        '' First clear the previous entries
        ListViewEx1.Items.Clear()

        '' Reset the progress bar
        ProgressBarItem1.Value = ProgressBarItem1.Minimum

        '' Don't do anything more if this entry type has been disabled
        If Not My.Settings.Log_Enabled Then Return

        If IsNothing(Campaign.Dataset.Log) Then Return

        If Campaign.Dataset.Log.Rows.Count = 0 Then Return

        ProgressBarItem1.Maximum = Campaign.Dataset.Log.Rows.Count

        Dim theItem As ListViewItem

        For Each theLogRow As dataset_Campaign.LogRow In Campaign.Dataset.Log.Rows
            theItem = New ListViewItem
            ' The row ID is kept in Tag; SelectedItemIDs reads it back for deletion and export.
            theItem.Tag = theLogRow.ID
            ' The text plus twelve subitems fill all thirteen columns, in header order. Subject
            ' shows under Result and Contact under Name. The date must stay at index 2 because
            ' grouping treats column 2 as a date.
            If Not theLogRow.IsTypeNull Then theItem.Text = theLogRow.Type Else theItem.Text = "System"
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            If Not theLogRow.IsAuthorNull Then theItem.SubItems(1).Text = theLogRow.Author
            If Not theLogRow.IsDateCreatedNull Then theItem.SubItems(2).Text = theLogRow.DateCreated
            If Not theLogRow.IsDurationNull Then theItem.SubItems(3).Text = theLogRow.Duration
            If Not theLogRow.IsRatingNull Then theItem.SubItems(4).Text = theLogRow.Rating
            If Not theLogRow.IsProgressNull Then theItem.SubItems(5).Text = theLogRow.Progress
            If Not theLogRow.IsSubjectNull Then theItem.SubItems(6).Text = theLogRow.Subject
            If Not theLogRow.IsNotesNull Then theItem.SubItems(7).Text = theLogRow.Notes
            If Not theLogRow.IsContactNull Then theItem.SubItems(8).Text = theLogRow.Contact
            If Not theLogRow.IsCompanyNull Then theItem.SubItems(9).Text = theLogRow.Company
            If Not theLogRow.IsPhoneNull Then theItem.SubItems(10).Text = theLogRow.Phone
            If Not theLogRow.IsEmailNull Then theItem.SubItems(11).Text = theLogRow.Email
            If Not theLogRow.IsAddressNull Then theItem.SubItems(12).Text = theLogRow.Address

            ListViewEx1.Items.Add(theItem)

            If ProgressBarItem1.Value < ProgressBarItem1.Maximum Then ProgressBarItem1.Value += 1

        Next

        '' Add stats
        _Display_Stats()

        '' Bump the progress meter to max
        ProgressBarItem1.Value = ProgressBarItem1.Maximum

    End Sub

    ''' <summary>
    ''' Appends one item without updating the stats, groups or progress bar.
    ''' </summary>
    Public Sub Display_Item(ByVal theLogRecord As cls_LogRecord) Implements Interface_Log.Display_Item
        If Not My.Settings.Log_Enabled Then Return

        Dim theItem As New ListViewItem
        With theLogRecord
            theItem.Tag = .ID
            theItem.Text = .Type
            theItem.SubItems.Add(.Author)
            theItem.SubItems.Add(.DateCreated.ToString)
            theItem.SubItems.Add(.Duration)
            theItem.SubItems.Add(.Rating)
            theItem.SubItems.Add(.Progress.ToString)
            theItem.SubItems.Add(.Subject)
            theItem.SubItems.Add(.Notes)
            theItem.SubItems.Add(.Contact)
            theItem.SubItems.Add(.Company)
            theItem.SubItems.Add(.Phone)
            theItem.SubItems.Add(.Email)
            theItem.SubItems.Add(.Address)
        End With

        ListViewEx1.Items.Add(theItem)

    End Sub

    Public Sub Edit(ByVal ID As String) Implements Interface_Log.Edit

    End Sub

    Public Function Open(Optional ByVal Filename As String = "") As Boolean Implements Interface_Log.Open

    End Function

    Public Function Save() As Boolean Implements Interface_Log.Save

    End Function

    Private Sub rbtn_LogFile_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_LogFile_Export.Click
        Dim saveLogFileDialog As New System.Windows.Forms.SaveFileDialog
        saveLogFileDialog.Filter = "CSV text file (*.csv)|*.csv|All files (*.*)|*.*"
        saveLogFileDialog.Title = "E x p o r t  t o  f i l e..."

        saveLogFileDialog.ValidateNames = False
        saveLogFileDialog.DefaultExt = ".csv"
        ' With DefaultExt set, ".csv" is appended when the typed name has no extension.
        saveLogFileDialog.AddExtension = True

        If saveLogFileDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub

        ' Only the selected entries are exported when there is a selection; otherwise the whole
        ' log is.
        If ListViewEx1.SelectedItems.Count > 0 Then
            If Not Campaign.LogManager.LogRecordExportList(saveLogFileDialog.FileName, SelectedItemIDs(), Campaign.Dataset.Log) Then
                Call MessageBoxEx.Show(Campaign.LogManager.ErrorMessage, "Export error...")
            End If
        Else
            If Not Campaign.LogManager.LogRecordExportList(saveLogFileDialog.FileName, Campaign.Dataset.Log) Then
                Call MessageBoxEx.Show(Campaign.LogManager.ErrorMessage, "Export error...")
            End If
        End If

    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Layout_Autosize.Click
        Me.ListViewEx1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub rbtn_Home_Log_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Home_Log_Delete.Click
        Delete(SelectedItemIDs())
    End Sub

    ''' <summary>
    ''' Any item click on the bottom bar reloads the whole list, so a change to the enabled setting
    ''' takes effect here.
    ''' </summary>
    Private Sub Bar1_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bar1.ItemClick
        Display_Items()
    End Sub

    Private Sub control_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ByPass is still True here, so this assignment does not write the setting back.
        chk_Enabled.Checked = My.Settings.Log_Enabled
        ByPass = False
    End Sub

    Public Sub New()

        ' ListView groups need visual styles, so grouping is enabled only when themes are present.
        isRunningXPOrLater = System.Windows.Forms.OSFeature.Feature.IsPresent(System.Windows.Forms.OSFeature.Themes)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' ByPass stays True until Load, so the initial checkbox state is never saved as a user
        ' change.
        ByPass = True
    End Sub

    Private Sub chk_Enabled_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chk_Enabled.CheckedChanged
        ' Only user changes made after Load are saved to settings.
        If Not ByPass Then
            My.Settings.Log_Enabled = chk_Enabled.Checked
            My.Settings.Save()
        End If
    End Sub

    Private Sub ListViewEx1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEx1.ColumnClick
        ' On themed systems this test always passes, so every column click sets Ascending and
        ' groups are always sorted A to Z; Descending is only reachable on systems without themes.
        If ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Descending OrElse isRunningXPOrLater Then
            ' Vary the sort order.
            ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Else
            ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Descending
        End If
        If isRunningXPOrLater Then
            ' Set the groups that correspond to the column that was clicked.
            SetGroups(e.Column)
        End If
    End Sub

    Private Sub rbtn_GroupBy_Type_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Column 0 is Type.
        ListViewEx1_ColumnClick(ListViewEx1, New ColumnClickEventArgs(0))
    End Sub

    Private Sub rbtn_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_SelectAll.Click
        ' Use wait cursor
        Cursor = Cursors.WaitCursor

        ' ByPass is raised so the settings handler cannot write the setting while items are being
        ' selected.
        ByPass = True

        '' Must even check if the whole thing is null first
        If Not ListViewEx1.Items Is Nothing Then
            ListViewEx1.SuspendLayout()
            For Each theItem As ListViewItem In ListViewEx1.Items
                theItem.Selected = True
            Next
            ListViewEx1.ResumeLayout()
        End If

        ByPass = False

        ' Revert cursor
        Cursor = Cursors.Default
    End Sub
End Class
End Namespace
