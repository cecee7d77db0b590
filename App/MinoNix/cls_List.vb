Imports System.IO
Imports System.Collections.Specialized

Namespace MinoNix
''' <summary>
''' Holds a list of text entries that is saved to and loaded from a plain text file, one entry per
''' line.
''' </summary>
Public Class cls_List
    ''' <summary>
    ''' Ends with a backslash so a bare file name can be appended directly, which Save and Load do
    ''' only when UseStoragePath is True.
    ''' </summary>
    Public StoragePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" ' general purpose storage location
    Public ErrorMessage As String = ""
    Public Items As New StringCollection
    Public HasBeenLoaded As Boolean = False ' false the first time, and when rested, until the entries are loaded

    ' notify of unsaved changes, when dirty is true
    Public Dirty As Boolean = False

    ' general purpose saver; filename is required but storagepath is optional
    Public Function Save(ByVal Filename As String, Optional ByVal UseStoragePath As Boolean = True) As Boolean

        ' reset error message
        ErrorMessage = ""

        ' an empty list is still written, so the file ends up with no entries

        ' prepare filename
        If Filename Is Nothing Then
            ErrorMessage = "No file name was has been provided"
            Return False
        Else
            If Filename = String.Empty Then
                ErrorMessage = "No file name was has been provided"
                Return False
            End If
        End If
        Dim PresumedFileName As String = Filename
        If UseStoragePath Then
            PresumedFileName = StoragePath + Filename
        End If

        ' collate list with cr/lfs and trim each entry
        Dim result As String = ""
        ' Entries are trimmed and blank ones dropped, so " a ", "", "b" is written as a, CRLF, b,
        ' CRLF.
        For Each something As String In Items
            If Trim(something) <> String.Empty Then
                result = result + Trim(something) + vbCrLf
            End If
        Next
        ' and FINALLY....save the list to the local filesystem
        Try
            ' The False argument overwrites any existing file rather than appending to it.
            My.Computer.FileSystem.WriteAllText(PresumedFileName, result, False)
        Catch ex As Exception
            ' On failure Dirty keeps its value and the message is left for the caller.
            ErrorMessage = ex.Message
            Return False
        End Try

        ' everything seems fine
        Dirty = False
        Return True
    End Function

    ' load (generic) list from file
    Public Function Load(ByVal FileName As String, Optional ByVal UseStoragePath As Boolean = True) As Integer

        ' sanity checks
        If FileName Is Nothing Then
            ErrorMessage = "No file name."
            Return -1
        End If

        If FileName = String.Empty Then
            ErrorMessage = "No file name."
            Return -1
        End If

        ' figure out filename
        Dim PresumedFileName As String = FileName
        ' StoragePath already ends in a separator, so plain concatenation gives the full path.
        If UseStoragePath Then PresumedFileName = StoragePath + FileName

        ' do the actual load
        Try
            ' clear tools and load tools from file
            ' this should need the cls_list to be pre-allocated
            Items = New StringCollection

            ' load it
            Dim tempText As String = My.Computer.FileSystem.ReadAllText(PresumedFileName)
            If Not IsNothing(tempText) Then
                If tempText.Length > 0 Then

                    ' parse it
                    Dim lines As String() = tempText.Split(New Char() {ControlChars.Cr, ControlChars.Lf})
                    ' Splitting on both CR and LF leaves an empty piece between a CRLF pair, and the
                    ' blank line check below skips it.
                    For Each l As String In lines
                        ' trim the line
                        Dim theLine As String = l
                        theLine = Replace(theLine, vbCr, "")
                        theLine = Replace(theLine, vbLf, "")
                        theLine = Trim(theLine)
                        ' ignore blank lines
                        If theLine <> String.Empty Then
                            ' Entries are stored trimmed with blank lines skipped, matching what
                            ' Save writes, so a save and load keeps the same non-blank entries.
                            Items.Add(theLine)
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            ' Items was already replaced by an empty collection before the read, so a failed load
            ' leaves the list empty and HasBeenLoaded unchanged.
            ErrorMessage = ex.Message
            Return -1
        End Try

        ' everything seems OK
        Dirty = False
        HasBeenLoaded = True
        ' Returns the number of entries loaded, 0 for an empty file and -1 on any error.
        Return Items.Count
    End Function
End Class

''' <summary>
''' Designer editor that opens form_ListEditor as a modal dialog to edit a property value.
''' </summary>
Public Class cls_ListEditor : Inherits System.Drawing.Design.UITypeEditor
    Public Overrides Function GetEditStyle(context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
        Return System.Drawing.Design.UITypeEditorEditStyle.Modal
    End Function
    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
        ' get a handle on the shell
        Dim edsvc As System.Windows.Forms.Design.IWindowsFormsEditorService = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        ' Without the editor service no dialog is shown and a new empty Collection is returned in
        ' place of the value.
        If edsvc IsNot Nothing Then
            ' construct the modal and populate with current value
            Dim mdl As New form_ListEditor
            With mdl
                If Not IsNothing(value) Then .Items = CType(value, Microsoft.VisualBasic.Collection)
            End With
            ' show the editor
            edsvc.ShowDialog(CType(mdl, Form))
            ' get the modal output
            Return mdl.Items
        End If
        Return New Microsoft.VisualBasic.Collection
    End Function
End Class


' from http://support.microsoft.com/kb/319401
' just in case it's needed again

' helper codes for sorting on thru clicks
Public Class Cls_ListViewColumnSorter
    Implements System.Collections.IComparer
    ' Specifies the column to be sorted
    Private ColumnToSort As Integer
    ' Specifies the order in which to sort (i.e. 'Ascending').
    Private OrderOfSort As System.Windows.Forms.SortOrder
    ' Case insensitive comparer object
    Private ObjectCompare As System.Collections.CaseInsensitiveComparer

    ' Class constructor.  Initializes various elements
    Public Sub New()
        ' Initialize the column to '0'.
        ColumnToSort = 0
        ' Initialize the sort order to 'none'.
        OrderOfSort = System.Windows.Forms.SortOrder.None
        ' Initialize the CaseInsensitiveComparer object.
        ObjectCompare = New System.Collections.CaseInsensitiveComparer()
    End Sub
    ' This method is inherited from the IComparer interface.
    ' It compares the two objects passed using a case insensitive
    ' comparison.
    ' x: First object to be compared.
    ' y: Second object to be compared.
    ' The result of the comparison.
    ' "0" if equal, negative if 'x' is less than 'y' and positive if
    ' 'x' is greater than 'y'.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Text is compared case-insensitively, so "abc" and "ABC" tie, and Order then keeps,
        ' negates or zeroes the result.
        Dim returnVal As Int32

        ' Cast the objects to be compared to ListViewItem objects.
        Dim listviewX As System.Windows.Forms.ListViewItem
        listviewX = CType(x, System.Windows.Forms.ListViewItem)

        Dim listviewY As System.Windows.Forms.ListViewItem = CType(y, System.Windows.Forms.ListViewItem)
        ' A column index past the end of a row's SubItems throws here, and the catch treats such
        ' rows as equal instead of failing the whole sort.
        Try
            ' Compare the two items.
            returnVal = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, _
                                              listviewY.SubItems(ColumnToSort).Text)
        Catch ex As Exception

            returnVal = 0
        End Try
        ' Determine whether the sort order is descending.
        If (OrderOfSort = System.Windows.Forms.SortOrder.Ascending) Then

            ' Return the result of the comparison.
            Return returnVal
        ElseIf (OrderOfSort = System.Windows.Forms.SortOrder.Descending) Then

            ' Return the negative of the result of the comparison.
            Return -returnVal
        Else

            ' Return '0' to indicate they are equal.
            Return 0
        End If
    End Function
    ' Gets or sets the number of the column to which to apply the
    ' sorting operation (Defaults to '0').
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)

            ' Only stores the index; the list view has to be sorted again for it to take effect.
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property
    ' Gets or sets the order of sorting to apply (for example,
    ' 'Ascending' or 'Descending').
    Public Property Order() As System.Windows.Forms.SortOrder
        Set(ByVal Value As System.Windows.Forms.SortOrder)

            OrderOfSort = Value
        End Set
        Get
            Return OrderOfSort
        End Get
    End Property
End Class

End Namespace
