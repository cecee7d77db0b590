Namespace Library
' This class is an implementation of the 'IComparer' interface.
Public Class Cls_ListViewColumnSorter
    Implements IComparer
    ' Specifies the column to be sorted
    Private ColumnToSort As Integer
    ' Specifies the order in which to sort (i.e. 'Ascending').
    Private OrderOfSort As SortOrder
    ' Case insensitive comparer object
    Private ObjectCompare As CaseInsensitiveComparer

    ''' <summary>
    ''' Assign SortColumn and Order before setting this as a ListView's ListViewItemSorter. With the
    ''' initial Order of None, every pair compares equal.
    ''' </summary>
    Public Sub New()
        ' Initialize the column to '0'.
        ColumnToSort = 0

        ' Initialize the sort order to 'none'.
        OrderOfSort = SortOrder.None

        ' Initialize the CaseInsensitiveComparer object.
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ' This method is inherited from the IComparer interface. It compares the two objects passed using a case insensitive comparison.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' Both arguments must be ListViewItem, or CType throws InvalidCastException. Items with
        ' fewer subitems than SortColumn + 1 throw on SubItems. Text is compared as text, so "10"
        ' sorts before "9".
        Dim compareResult As Integer
        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem

        ' Cast the objects to be compared to ListViewItem objects.
        listviewX = CType(x, ListViewItem)
        listviewY = CType(y, ListViewItem)

        ' Compare the two items.
        compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)

        ' Calculate correct return value based on object comparison.
        If OrderOfSort = SortOrder.Ascending Then
            ' Ascending sort is selected, return typical result of 'compareResult'.
            Return compareResult
        ElseIf OrderOfSort = SortOrder.Descending Then

            ' Negating reverses the order and keeps ties at 0.
            Return (-compareResult)

        Else
            ' Return '0' to indicate that they are equal (no change to sort order for the item).
            Return 0
        End If
    End Function

    ' Gets or sets the number of the column to which to apply the sorting operation.
    Public Property SortColumn() As Integer
        Get
            Return (ColumnToSort)
        End Get
        Set(ByVal Value As Integer)
            ' Not range-checked. An out-of-range column fails only when Compare runs.
            ColumnToSort = Value
        End Set
    End Property

    ' Gets or sets the order of sorting to apply (i.e. 'Ascending').
    Public Property Order() As SortOrder
        Get
            Return (OrderOfSort)
        End Get
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
    End Property

End Class
End Namespace
