' Hosts a list view of cloud items of one type, such as contacts or deals, with a checkbox whose
' state is remembered in the settings under the control's index. Setting ListType picks the
' working list and the labels, and Display then builds the columns and one row per item. Clicking
' a column header cycles that column through ascending, descending and unsorted order, and the
' selected row is found again by its item ID after each re-sort. The refresh button opens a
' transfer dialog, and when its load finishes the list is rebuilt through Display.
Namespace MinoNix
Public Class control_Cloud_List

#Region "Class Level Variables"

    Private m_type As cls_WheelhouseItemList.cls_Item.ItemType
    Private m_typeString As String
    Private m_index As Integer
    Private m_ListEnabled As Boolean
    ''' <summary>
    ''' Stays Nothing until ListType is set, so a freshly built control shows an empty list when
    ''' Display is called.
    ''' </summary>
    Private m_WorkingList As cls_WheelhouseItemList

    ''' <summary>
    ''' One-based position of the current row, where 0 means no row, so the row itself is
    ''' Items(RecordIndex - 1).
    ''' </summary>
    Public RecordIndex As Integer = 0

#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_type = cls_WheelhouseItemList.cls_Item.ItemType.Contact
        m_typeString = "Contact"
        m_index = 0
        m_ListEnabled = False
    End Sub

#Region "Public Properties"

#Region "ReadOnly"

    Public ReadOnly Property Count() As Integer
        Get
            Return ListViewEx1.Items.Count
        End Get
    End Property
#End Region

#Region "ReadWrite"

    Public Property Index() As Integer
        Get
            Return m_index
        End Get
        Set(ByVal value As Integer)
            'Limit the range of the index property to 0-9 inclusive...used as part of the setting name
            If value < 0 Then value = 0
            ' Clamping to one digit matters because the index is stored as a single character in
            ' the enabled-lists setting and found again with a substring search.
            If value > 9 Then value = 9
            m_index = value
        End Set
    End Property

    Public Property ListEnabled() As Boolean
        Get
            Return m_ListEnabled
        End Get
        Set(ByVal value As Boolean)
            m_ListEnabled = value
            ' Changing the checkbox raises CheckedChanged, which also writes the setting.
            chk_Enabled.Checked = value
        End Set
    End Property

    Public Property ListType() As cls_WheelhouseItemList.cls_Item.ItemType
        Get
            Return m_type
        End Get
        Set(ByVal value As cls_WheelhouseItemList.cls_Item.ItemType)
            m_type = value
            ' Every type except Contact and Deal keeps this new empty list, so Display shows no
            ' rows for it.
            m_WorkingList = New cls_WheelhouseItemList
            Select Case value
                Case cls_WheelhouseItemList.cls_Item.ItemType.Appointment
                    RibbonBar_Display.Text = "Appointment Display"
                    ' This text is also used as the prefix of the count label, as in "Appts: 4".
                    m_typeString = "Appt"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Contact
                    RibbonBar_Display.Text = "Contact Display"
                    m_typeString = "Contact"
                    m_WorkingList = common.CloudContactList
                Case cls_WheelhouseItemList.cls_Item.ItemType.Audio
                    RibbonBar_Display.Text = "Audio Display"
                    m_typeString = "Audio"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Deal
                    RibbonBar_Display.Text = "Deal Display"
                    m_typeString = "Deal"
                    m_WorkingList = common.CloudDealList
                Case cls_WheelhouseItemList.cls_Item.ItemType.Document
                    RibbonBar_Display.Text = "Document Display"
                    m_typeString = "Doc"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Image
                    RibbonBar_Display.Text = "Image Display"
                    m_typeString = "Image"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Message
                    RibbonBar_Display.Text = "Message Display"
                    m_typeString = "Message"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Task
                    RibbonBar_Display.Text = "Task Display"
                    m_typeString = "Task"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Text
                    RibbonBar_Display.Text = "Text Display"
                    m_typeString = "Text"
                Case cls_WheelhouseItemList.cls_Item.ItemType.Unknown
                    RibbonBar_Display.Text = "Display"
                    m_typeString = "Item"
            End Select
        End Set
    End Property

#End Region

#End Region

#Region "Private Methods"

#Region "Utility"

    Private Function _CurrentSortColumn() As Integer
        Const m_NoColumn As Integer = -1
        For Each h As ColumnHeader In Me.ListViewEx1.Columns
            ' The sorted column is marked by its header icon (1 for ascending, 2 for descending),
            ' and any other column has -1.
            If h.ImageIndex > 0 Then
                Return h.Index
            End If
        Next
        'No Column is the Sort Column
        Return m_NoColumn
    End Function

    Private m_SortOrder As ColumnSorting
    Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As ColumnSorting)
        'before sorting...get the current item
        Dim m_LastSelectedGUID As String = ""
        Try
            If RecordIndex > 0 Then
                m_LastSelectedGUID = ListViewEx1.Items(RecordIndex - 1).Tag
            End If
        Catch
        End Try

        If sort = ColumnSorting.Descending Then
            'Sort by Descending Order
            Dim d As New Descend(theColumn)
            Me.ListViewEx1.ListViewItemSorter = d
            m_SortOrder = ColumnSorting.Descending
            d = Nothing
        ElseIf sort = ColumnSorting.Ascending Then
            'Sort by Ascending Order
            Dim a As New Ascend(theColumn)
            Me.ListViewEx1.ListViewItemSorter = a
            m_SortOrder = ColumnSorting.Ascending
            a = Nothing
        ElseIf sort = ColumnSorting.None Then
            'Clear the Sort property
            Me.ListViewEx1.ListViewItemSorter = Nothing
            ' Clearing the sorter leaves rows in their sorted order, so the list is rebuilt from
            ' the working list to bring back the original order.
            Display()
            m_SortOrder = ColumnSorting.None
        End If

        'find the LastSelectedItem
        If m_LastSelectedGUID.Length > 0 Then
            Try
                For Each i As ListViewItem In ListViewEx1.Items
                    If i.Tag = m_LastSelectedGUID Then
                        ' RecordIndex is kept one-based, so a match at item index 3 gives a
                        ' RecordIndex of 4.
                        RecordIndex = i.Index + 1
                    End If
                Next
            Catch
                RecordIndex = 0
            End Try
        End If

    End Sub

    Private Sub _SaveEnabledSetting()
        '****** Purpose: Save the current checkbox state to the Settings File so this will be remembered.
        If chk_Enabled.Checked Then
            ' The setting is a string of the enabled indexes, one digit each; for example,
            ' enabling index 5 turns "03" into "035".
            If InStr(My.Settings.CloudList_Enabled, m_index.ToString) = 0 Then
                My.Settings.CloudList_Enabled = My.Settings.CloudList_Enabled & m_index.ToString
            End If
        Else
            If InStr(My.Settings.CloudList_Enabled, m_index.ToString) > 0 Then
                ' Removes this index's digit; for example, disabling index 3 turns "035" into
                ' "05".
                My.Settings.CloudList_Enabled = Replace(My.Settings.CloudList_Enabled, m_index.ToString, "")
            End If
        End If
        My.Settings.Save()
    End Sub

#End Region

    Public Sub _setup_ListColumns()
        '****** Purpose: Add the columns to our List View.  Change this based on the list type.
        ListViewEx1.Columns.Clear()

        Dim col As ColumnHeader

        ' A template is found only for the Deal and Contact types, and for every other type the
        ' header captions are left blank.
        Dim t As cls_Template
        Dim m_Templated As Boolean = True

        Select Case m_type
            Case cls_WheelhouseItemList.cls_Item.ItemType.Deal
                t = g.Deal_Template
            Case cls_WheelhouseItemList.cls_Item.ItemType.Contact
                t = g.Contact_Template
            Case Else
                m_Templated = False
        End Select

        col = ListViewEx1.Columns.Add(If(m_Templated, t.Label(1), ""))
        ' Each column's Tag holds the field number that Display reads to fill that column, and the
        ' columns hold fields 1, 5, 6 and 4 in that order.
        col.Tag = 1
        col.ImageIndex = -1

        col = ListViewEx1.Columns.Add(If(m_Templated, t.Label(5), ""))
        col.Tag = 5
        col.ImageIndex = -1

        col = ListViewEx1.Columns.Add(If(m_Templated, t.Label(6), ""))
        col.Tag = 6
        col.ImageIndex = -1

        col = ListViewEx1.Columns.Add(If(m_Templated, t.Label(4), ""))
        col.Tag = 4
        col.ImageIndex = -1

        'Now adjust the size of each col to account for names of columns
        Dim m_Width As Integer = ListViewEx1.Width / ListViewEx1.Columns.Count
        If m_Width < 75 Then
            m_Width = 75
        ElseIf m_Width > 200 Then
            m_Width = 200
        End If

        'Set Each column size
        For Each c As ColumnHeader In ListViewEx1.Columns
            c.Width = m_Width
        Next
        ListViewEx1.AllowColumnReorder = True
    End Sub

#End Region

#Region "Public Methods"

    Public Sub Display()
        '****** Purpose: Display the list per the selected list type.
        _setup_ListColumns()

        ListViewEx1.Items.Clear()

        lbl_Count.Text = ""

        If IsNothing(m_WorkingList) Then Exit Sub
        ' With no items the label stays blank, so the plural count is shown only for two or more
        ' rows.
        If m_WorkingList.Items.Count = 0 Then Exit Sub

        'Start with a cursor change....becuase the process takes time.
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        'Disable the screen redraw during the processing
        Me.ListViewEx1.SuspendLayout()

        Dim field As Integer
        For Each i As cls_WheelhouseItemList.cls_Item In m_WorkingList.Items
            'check to see that there is a field in use in the column
            field = ListViewEx1.Columns(0).Tag
            ' The loop stops if the first column carries no field number.
            If field = 0 Then
                Exit Sub
            End If

            Dim item As New ListViewItem(i.Name)
            item.UseItemStyleForSubItems = True
            ' SortManager relies on this Tag to find the selected row again after a re-sort.
            item.Tag = i.IID.ToString 'We do not use the Name of the item, as it might not be unique, we use the GUI item ID instead

            Dim x As Integer
            For x = 1 To ListViewEx1.Columns.Count - 1
                'each column has a field in the tag...we load this as we filled our list of columns
                field = ListViewEx1.Columns(x).Tag
                Select Case field
                    Case 5
                        ' Fields 5 and 6 are read from the item itself, and every other field
                        ' number is looked up through the working list by item ID.
                        item.SubItems.Add(i.Rating.ToString)
                    Case 6
                        item.SubItems.Add(i.Progress.ToString)
                    Case Else
                        item.SubItems.Add(m_WorkingList.GetFieldData(i.IID, field))
                End Select
            Next
            ' The locked flag is added after the last column, so it is stored on the row but has
            ' no header of its own.
            item.SubItems.Add(i.Locked.ToString)
            ListViewEx1.Items.Add(item)
        Next
        'Enable the screen redraw now that all items have been added
        Me.ListViewEx1.ResumeLayout()
        'now displayed...display the count.
        If ListViewEx1.Items.Count <> 1 Then
            ' For example, a Deal list with 3 rows shows "Deals: 3", and with one row it shows
            ' "Deal: 1".
            lbl_Count.Text = m_typeString & "s: " & ListViewEx1.Items.Count.ToString
        Else
            lbl_Count.Text = m_typeString & ": 1"
        End If

        'change the cursor when complete.
        Me.ParentForm.Cursor = Cursors.Default
        'Make sure the display is current
        Application.DoEvents()
    End Sub

#End Region

#Region "Events"

    Private Class Descend
        Implements IComparer
        Private m_Column As Integer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' The arguments are swapped on purpose, so the later item's text is compared with the
            ' earlier one's and the order comes out descending.
            Dim itemX As ListViewItem = CType(y, ListViewItem)
            Dim itemY As ListViewItem = CType(x, ListViewItem)
            Dim m_X As String = itemX.SubItems(m_Column).Text
            Dim m_Y As String = itemY.SubItems(m_Column).Text
            ' Cells are compared as whole numbers only when both parse as numbers, so "10" sorts
            ' above "9"; mixed or text cells fall back to an ordinal string comparison.
            If IsNumeric(m_X) AndAlso IsNumeric(m_Y) Then
                Dim values As New Integer
                Dim values2 As New Integer
                values = CInt(m_X)
                values2 = CInt(m_Y)
                Return values.CompareTo(values2)
            Else
                Return m_X.CompareTo(m_Y)
            End If
        End Function
        Public Sub New(ByVal Column As Integer)
            MyBase.New()
            m_Column = Column
        End Sub
    End Class

    Private Class Ascend
        Implements IComparer
        Private m_Column As Integer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' The items are swapped here and then swapped back in the return, so the net result is
            ' x compared with y, which gives ascending order.
            Dim itemX As ListViewItem = CType(y, ListViewItem)
            Dim itemY As ListViewItem = CType(x, ListViewItem)
            Dim m_X As String = itemX.SubItems(m_Column).Text
            Dim m_Y As String = itemY.SubItems(m_Column).Text
            If IsNumeric(m_X) AndAlso IsNumeric(m_Y) Then
                Dim values As New Integer
                values = CInt(m_X)
                Return CInt(m_Y).CompareTo(values)
            Else
                Return m_Y.CompareTo(m_X)
            End If
        End Function
        Public Sub New(ByVal Column As Integer)
            MyBase.New()
            m_Column = Column
        End Sub
    End Class


    Private Sub chk_Enabled_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Enabled.CheckedChanged
        m_ListEnabled = chk_Enabled.Checked
        ' Every change to the checkbox, including the one made by the Load handler, writes the
        ' setting to disk.
        _SaveEnabledSetting()
    End Sub

    Private Sub control_Cloud_List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Index must be set before the control loads, or the check state is read for index 0.
        chk_Enabled.Checked = My.Settings.CloudList_Enabled.Contains(m_index.ToString)
    End Sub

    Private Sub _CloudListViewComplete()
        '****** Purpose: Call for the host to display after the List has been refreshed.
        Me.Display()
    End Sub

    Private Sub rbtn_Display_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Display_Refresh.Click
        '****** Purpose: Save all items with the Cloud (Upload) and then Get all records from the Cloud (Download)

        Dim transfer As New form_WheelhouseTransferDialog
        'Need to know when the transfer is complete
        AddHandler transfer.LoadCloudViewComplete, AddressOf _CloudListViewComplete
        transfer.Show(Me.ParentForm)
        ' Uses the stored account credentials and loads only the items of this control's list
        ' type.
        transfer.LoadCloudViewList(g.Settings.WheelhouseName, g.Settings.WheelhousePassword, m_type, "")
    End Sub

    Enum ColumnSorting
        Ascending
        Descending
        None
    End Enum

    Private Sub ListViewEx1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEx1.ColumnClick
        'Change the cursor because sorting may take time
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim CurrentSortColumn As Integer = _CurrentSortColumn()
        'No column with a sort order  
        If (CurrentSortColumn > -1) And (CurrentSortColumn <> e.Column) Then
            Me.ListViewEx1.Columns(CurrentSortColumn).ImageIndex = -1
            m_SortOrder = ColumnSorting.None
        End If
        ' Repeated clicks on the same header cycle through the states: unsorted goes to ascending
        ' (icon 1), then to descending (icon 2), then back to unsorted (no icon).
        If m_SortOrder = ColumnSorting.Ascending Then
            SortManager(e.Column, ColumnSorting.Descending)
            Me.ListViewEx1.Columns(e.Column).ImageIndex = 2
        ElseIf m_SortOrder = ColumnSorting.Descending Then
            SortManager(e.Column, ColumnSorting.None)
            Me.ListViewEx1.Columns(e.Column).ImageIndex = -1
        ElseIf m_SortOrder = ColumnSorting.None Then
            SortManager(e.Column, ColumnSorting.Ascending)
            Me.ListViewEx1.Columns(e.Column).ImageIndex = 1
        End If
        'change the cursor when complete.
        Me.ParentForm.Cursor = Cursors.Default
    End Sub

#End Region

End Class
End Namespace
