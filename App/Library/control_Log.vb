Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Namespace MinoNix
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
            ' Dates or numbers are compared as such only when both headers parse as that kind;
            ' otherwise the headers are compared as text.
            Dim aValue As String = Replace(x.ToString, "%", "")
            Dim bValue As String = Replace(y.ToString, "%", "")
            Dim theResult As Integer
            If IsDate(aValue) AndAlso IsDate(bValue) Then
                ' ToString of a ListViewGroup returns its header, so dates are compared as dates,
                ' not as text.
                theResult = Date.Compare(CType(x.ToString, Date), CType(y.ToString, Date))
            ElseIf IsNumeric(aValue) AndAlso IsNumeric(bValue) Then
                ' A trailing or embedded "%" is stripped first, so "75%" and "100%" compare as 75
                ' and 100.
                theResult = Decimal.Compare(CType(aValue, Decimal), CType(bValue, Decimal))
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

    ''' <summary>
    ''' The entries shown, oldest first; they are kept in the CSV file LogFileName (cls_LogRecord's
    ''' format), which Open reads and Add, Delete and Save write.
    ''' </summary>
    Private m_Records As New ArrayList
    Private m_FileName As String = ""
    Private m_ErrorMessage As String = ""
    Public ByPass As Boolean
    Private isRunningXPOrLater As Boolean
    Private groupColumn As Integer = -1
    Private groupTables As Hashtable()

    Public ReadOnly Property ErrorMessage() As String Implements Interface_Log.ErrorMessage
        Get
            Return m_ErrorMessage
        End Get
    End Property

    ''' <summary>
    ''' The log file; until Open names one it is cls_LogRecord's default (Activity.csv in My
    ''' Documents).
    ''' </summary>
    Public ReadOnly Property LogFileName() As String
        Get
            If String.IsNullOrEmpty(m_FileName) Then m_FileName = New cls_LogRecord().DefaultLogFileName
            Return m_FileName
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
        ' The total is taken from every entry, but the average below divides by the
        ' displayed item count.
        For Each Item As cls_LogRecord In m_Records
            If Not String.IsNullOrEmpty(Item.EntryDuration) Then
                Dim theDuration As New TimeSpan
                ' TryParse leaves a zero span when parsing fails, so an unreadable
                ' duration adds nothing to the total.
                TimeSpan.TryParse(Item.EntryDuration, theDuration)
                totalSeconds += theDuration.TotalSeconds
            End If
        Next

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
        ' No layout until every item has its new group: Mono's ListView cannot lay out items whose
        ' group was cleared.
        ListViewEx1.BeginUpdate()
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
        ListViewEx1.EndUpdate()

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
        Add(TheLogEntry, True)
    End Sub

    ''' <summary>
    ''' Adds the entry to the list; with SaveNow it is also appended to the log file at once.
    ''' </summary>
    Public Sub Add(ByVal TheLogEntry As cls_LogRecord, ByVal SaveNow As Boolean)
        If TheLogEntry Is Nothing Then Return

        m_Records.Add(TheLogEntry)

        '' Save the log file with the log record added
        If SaveNow AndAlso Not TheLogEntry.WriteActivityRecord(LogFileName) Then m_ErrorMessage = TheLogEntry.ErrorMessage

        '' Display the entry (if display is enabled)
        Display_Item(TheLogEntry)
        RaiseEvent ItemAdded(TheLogEntry.ID.ToString)

    End Sub

    ''' <summary>
    ''' Logs a program event, such as an error: Type is the activity, Message the name and Details
    ''' the comment.
    ''' </summary>
    Public Sub Add(ByVal Type As String, ByVal Message As String, ByVal Details As String)
        Add(New cls_LogRecord(Type, "", "Program", Message, Now, "", Details), True)
    End Sub

    Public Sub Delete(ByVal IDList As ArrayList) Implements Interface_Log.Delete
        If IDList Is Nothing Then Return
        If IDList.Count = 0 Then Return
        If m_Records.Count = 0 Then Return

        '' Delete the entries
        For i As Integer = m_Records.Count - 1 To 0 Step -1
            If IDList.Contains(CType(m_Records(i), cls_LogRecord).ID.ToString) Then m_Records.RemoveAt(i)
        Next

        '' Save the log file with the entries deleted
        Save()

        '' Update the display
        Display_Delete(IDList)
        RaiseEvent ItemDeleted(IDList)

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

        If m_Records.Count = 0 Then Return

        ProgressBarItem1.Maximum = m_Records.Count

        For Each theLogRecord As cls_LogRecord In m_Records
            Display_Item(theLogRecord)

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
        ' The ID is kept in Tag as text; SelectedItemIDs reads it back for deletion and export. The
        ' text plus twelve subitems fill all thirteen columns, in header order: the activity shows
        ' under Type, the entry name under Name and the comment under Notes. The date must stay at
        ' index 2 because grouping treats column 2 as a date.
        With theLogRecord
            theItem.Tag = .ID.ToString
            theItem.Text = .Activity
            theItem.SubItems.Add("")
            theItem.SubItems.Add(.EntryDate.ToString)
            theItem.SubItems.Add(.EntryDuration)
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add(.EntryComment)
            theItem.SubItems.Add(.EntryName)
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
            theItem.SubItems.Add("")
        End With

        ListViewEx1.Items.Add(theItem)

    End Sub

    Public Sub Edit(ByVal ID As String) Implements Interface_Log.Edit

    End Sub

    ''' <summary>
    ''' Reads the entries of the log file (Filename, or the current LogFileName when blank) and shows
    ''' them. A missing file is an empty log. False, with ErrorMessage set, when the file cannot be
    ''' read; lines that are no entry (the header, broken lines) are skipped.
    ''' </summary>
    Public Function Open(Optional ByVal Filename As String = "") As Boolean Implements Interface_Log.Open
        If Not String.IsNullOrEmpty(Filename) Then m_FileName = Filename
        m_ErrorMessage = ""
        m_Records.Clear()
        Open = True
        If File.Exists(LogFileName) Then
            Try
                Using Reader As New Microsoft.VisualBasic.FileIO.TextFieldParser(LogFileName)
                    Reader.SetDelimiters(",")
                    Reader.HasFieldsEnclosedInQuotes = True
                    Do While Not Reader.EndOfData
                        Try
                            Dim Fields() As String = Reader.ReadFields()
                            Dim theID As Guid
                            If Fields.Length >= 7 AndAlso Guid.TryParse(Fields(1), theID) Then
                                Dim theRecord As New cls_LogRecord(Fields(0), Fields(2), "", Fields(3), Now, Fields(5), Fields(6))
                                theRecord.ID = theID
                                If IsDate(Fields(4)) Then theRecord.EntryDate = CDate(Fields(4))
                                m_Records.Add(theRecord)
                            End If
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        End Try
                    Loop
                End Using
            Catch ex As Exception
                m_ErrorMessage = ex.Message
                Open = False
            End Try
        End If
        Display_Items()
    End Function

    ''' <summary>
    ''' Writes every entry to the log file, replacing it.
    ''' </summary>
    Public Function Save() As Boolean Implements Interface_Log.Save
        Return Export(LogFileName)
    End Function

    ''' <summary>
    ''' Writes the entries with the given IDs (all entries when IDList is Nothing or empty) to a CSV
    ''' file with a header row, replacing it. False, with ErrorMessage set, when it fails.
    ''' </summary>
    Public Function Export(ByVal FileName As String, Optional ByVal IDList As ArrayList = Nothing) As Boolean
        m_ErrorMessage = ""
        Dim CSV As New StringBuilder(New cls_LogRecord().ToCSV_Header & vbCrLf)
        For Each theRecord As cls_LogRecord In m_Records
            If IDList Is Nothing OrElse IDList.Count = 0 OrElse IDList.Contains(theRecord.ID.ToString) Then CSV.Append(theRecord.ToCSV & vbCrLf)
        Next
        Try
            File.WriteAllText(FileName, CSV.ToString)
        Catch ex As Exception
            m_ErrorMessage = ex.Message
            Return False
        End Try
        Return True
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
        If Not Export(saveLogFileDialog.FileName, SelectedItemIDs()) Then
            Call MessageBoxEx.Show(ErrorMessage, "Export error...")
        End If

    End Sub

    Private Sub rbtn_Layout_Autosize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Layout_Autosize.Click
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
        ' A new column starts Ascending; clicking the same column again toggles the order.
        If ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Descending OrElse (isRunningXPOrLater AndAlso e.Column <> groupColumn) Then
            ' Vary the sort order.
            ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Else
            ListViewEx1.Sorting = System.Windows.Forms.SortOrder.Descending
        End If
        groupColumn = e.Column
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
