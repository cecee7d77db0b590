' A popup for choosing a name for a grid column that was clicked in a parent form, or for running
' an action on that column. Before the form loads, the caller must set Names, parentdata,
' parentPrimaryGrid and clickedColumnItem. Load fills ListView1 from Names, marks names already
' used as grid headers, and then appends the split items and, when needed, a Clear item. A click
' acts on the column by its item's image, or raises an event for the owner to handle, and then
' closes the form with OK.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Namespace MinoNix
Public Class popupColumnNameSelector
    ''' <summary>
    ''' Each key becomes a list item's Tag and each value its text, and the items follow the
    ''' SortedList's key order.
    ''' </summary>
    Public Names As New SortedList
    Public parentdata As DataSet
    Public parentPrimaryGrid As GridPanel
    Public clickedColumnItem As GridColumn
    ''' <summary>
    ''' Each value is an image index in ListView1's image list, and the click handler chooses its
    ''' action by the clicked item's image index.
    ''' </summary>
    Private Enum ImageListIndex
        Unselected = 0
        Checked = 1
        Cancel = 2
        Hide = 3
        SplitLastFirst = 4
        SplitFirstLast = 5
        Duplicates = 6
        Sort = 7
        Selected = 8
        Link = 9
    End Enum

    Public Event RemoveDuplicates(ColumIndex As Integer)
    Public Event ShowMessage(Message As String)

    Public ShowColumnPopupActionButtons As Boolean = True

    Dim nameTool As New cls_Name
    ''' <summary>
    ''' Adds two unnamed columns to table 0 and fills them for every row. With 5 columns before the
    ''' call there are 7 after, so ncolPosition is 5 and the last name goes to 6. Rebinding
    ''' DataSource at the end makes the grid show the new columns.
    ''' </summary>
    Private Sub splitFullName2NameColumns(Optional SurnameIsFirst As Boolean = False)
        parentdata.Tables(0).Columns.Add()
        parentdata.Tables(0).Columns.Add()
        For rownumber = 0 To parentdata.Tables(0).Rows.Count - 1
            Dim fn As String = parentdata.Tables(0).Rows(rownumber).Item(clickedColumnItem.ColumnIndex).ToString
            With parentdata.Tables(0).Rows(rownumber)
                Dim ncolPosition As Integer = parentdata.Tables(0).Columns.Count - 2

                Dim firstname As String = nameTool.FirstName(fn, SurnameIsFirst)

                Dim lastname As String = nameTool.LastName(fn, SurnameIsFirst)
                If firstname = lastname Then
                    'the fullname contains a single word, let it be the firstName
                    lastname = ""
                End If
                .Item(ncolPosition) = firstname
                .Item(ncolPosition + 1) = lastname
            End With
        Next
        parentPrimaryGrid.DataSource = parentdata.Tables(0)
        RaiseEvent ShowMessage("2 columns have been aded")
    End Sub

    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        ' A click on empty space leaves nothing selected, so the form stays open.
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub

        Select Case ListView1.Items(ListView1.SelectedIndices(0)).ImageIndex
            Case ImageListIndex.Cancel
                ' Clearing resets the header to the column's index and drops the Tag, so the next
                ' Load will not offer Clear.
                clickedColumnItem.HeaderText = clickedColumnItem.ColumnIndex.ToString
                clickedColumnItem.Tag = Nothing
            Case ImageListIndex.Hide
                parentPrimaryGrid.Columns.Item(clickedColumnItem.Name).Visible = False
            Case ImageListIndex.SplitLastFirst
                splitFullName2NameColumns(True)
            Case ImageListIndex.SplitFirstLast
                splitFullName2NameColumns()
            Case ImageListIndex.Sort
                parentPrimaryGrid.SetSort(clickedColumnItem, SortDirection.Ascending)
            Case ImageListIndex.Duplicates
                If MessageBoxEx.Show("Remove duplicate records where the data in this column is the same?", "Remove duplicate records...", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                    RaiseEvent RemoveDuplicates(clickedColumnItem.ColumnIndex)
                End If
            ' Both name states take the same action, so a name already used on another column can
            ' still be chosen. The item's Tag, which is the key from Names, is stored on the
            ' column.
            Case ImageListIndex.Unselected, ImageListIndex.Selected
                clickedColumnItem.HeaderText = ListView1.Items(ListView1.SelectedIndices(0)).Text
                clickedColumnItem.Tag = ListView1.Items(ListView1.SelectedIndices(0)).Tag
        End Select
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub popupColumnNameSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each kvp As DictionaryEntry In Names
            Dim listViewItem As New ListViewItem(kvp.Value.ToString, ImageListIndex.Unselected)
            listViewItem.Tag = kvp.Key
            ListView1.Items.Add(listViewItem)
        Next

        ' Headers are matched by exact text, so a name matching any existing header gets the
        ' Selected image.
        For Each lvItem As ListViewItem In ListView1.Items
            For Each existingcolum As GridColumn In parentPrimaryGrid.Columns
                If lvItem.Text = existingcolum.HeaderText Then
                    lvItem.ImageIndex = ImageListIndex.Selected
                End If
            Next
        Next

        Dim lvSplitLastFirst As New ListViewItem("Split from [Last, First]", ImageListIndex.SplitLastFirst)
        lvSplitLastFirst.ToolTipText = "Add two columns by splitting this column of Last, First"
        ListView1.Items.Add(lvSplitLastFirst)

        Dim lvSplitFirstLast As New ListViewItem("Split from [First Last]", ImageListIndex.SplitFirstLast)
        lvSplitFirstLast.ToolTipText = "Add two columns by splitting this column of Last, First"
        ListView1.Items.Add(lvSplitFirstLast)
        ' Clear is offered only when the column already carries a Tag.
        If Not IsNothing(clickedColumnItem.Tag) Then
            Dim lvClear As New ListViewItem("Clear", ImageListIndex.Cancel)
            lvClear.ToolTipText = "Clear this column"
            ListView1.Items.Add(lvClear)
        End If

        ' For column 3 with header "Email", the title is "Set the name for column 3 [Email]".
        Me.Text = "Set the name for column " & _
        clickedColumnItem.ColumnIndex.ToString & " [" & clickedColumnItem.HeaderText & "]"
    End Sub


End Class
End Namespace
