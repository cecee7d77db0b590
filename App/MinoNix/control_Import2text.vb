Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Namespace MinoNix
Public Class control_Import2text
    Public SourceFile As String
    Public Names As New SortedList
    ''' <summary>
    ''' Replaced with a new DataSet on Clear(True) and on each load, so anything holding an earlier
    ''' reference keeps the old data.
    ''' </summary>
    Public Data As New DataSet
    Private importErrorCounter As Integer = 0

    Private Const Space As String = "{Space}"
    Private Const SpaceIndex As Integer = -1
    Private Const Comma As String = "{Comma}"
    Private Const CommaIndex As Integer = -2
    Private Const NewLine As String = "{NewLine}"
    Private Const NewLineIndex As Integer = -3
    Private Const None As String = ""
    Private Const ImportFileSectionDelimiter As String = "**<Section>**"
    Private Const ImportFileDelimiter As String = "**|**"
    ' *******************************
    Private sr As System.IO.StreamReader
    ''' <summary>
    ''' Set only by LineInput_Field_Aware. It must be reset to False before each read pass over the
    ''' file.
    ''' </summary>
    Private sr_EOF As Boolean = False
    Const DQ = 34 ' double quote
    Const NoData As String = "[No data]"

    ''' <summary>
    ''' Clicked but then canceled the file open dialog action.
    ''' </summary>
    Public Event FileLoadCancelled()
    ''' <summary>
    ''' Error by reading or importing data from a file.
    ''' </summary>
    ''' <param name="FileName">Failing file name.</param>
    ''' <param name="ErrorMessage">Error message.</param>
    Public Event FileLoadError(ByVal FileName As String, ByVal ErrorMessage As String)
    ''' <summary>
    ''' File loaded or imported to a grid successfully.
    ''' </summary>
    ''' <param name="FieldErrors">Refers to the number of field errors.</param>
    Public Event FileLoadComplete(ByVal FieldErrors As Integer)
    ''' <summary>
    ''' System started the load or import action.
    ''' </summary>
    Public Event FileLoadStarted()
    Public Event SaveTemplateFailed(ByVal ErrorMessage As String)
    ''' <summary>
    ''' Indicates whether the column popup shows its action buttons.
    ''' </summary>
    Public Property ShowColumnPopupActionButtons As Boolean = True

    ''' <summary>
    ''' Returns the number of imported data rows, not counting the first row when it is ignored.
    ''' </summary>
    ''' <returns></returns>
    Public Function Count() As Integer
        Try
            ' The count is 1 less than the rows in the data when the first (header) row is ignored.
            Count = Data.Tables(0).Rows.Count
            If chk_IgnoreFirstRow.Checked Then
                Count -= 1
            End If
        Catch ex As Exception
            Count = 0
        End Try
    End Function

    ''' <summary>
    ''' Holds the source column index loaded from a template. Returns Nothing for an index outside
    ''' the column list.
    ''' </summary>
    Public Function ColumnTag(ByVal ColumnIndex As Integer) As Object
        Try
            Return SuperGridControl1.PrimaryGrid.Columns(ColumnIndex).Tag
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Indicates whether the first row from the data has to be ignored.
    ''' </summary>
    Public ReadOnly Property IgnoreFirstRow() As Boolean
        Get
            Try
                Return chk_IgnoreFirstRow.Checked
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Retrieves the collection of the data's column headers.
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Columns() As SuperGrid.GridColumnCollection
        Get
            Try
                Return SuperGridControl1.PrimaryGrid.Columns
            Catch ex As Exception
                Return New SuperGrid.GridColumnCollection
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Retrieves the collection of the data's rows.
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Rows() As SuperGrid.GridItemsCollection
        Get
            Try
                Return CType(SuperGridControl1.PrimaryGrid, GridContainer).Rows
            Catch ex As Exception
                Return New SuperGrid.GridItemsCollection
            End Try
        End Get
    End Property

    Public Function LoadImportTemplateDialog() As DialogResult
        Dim OpenDialog As New OpenFileDialog()

        OpenDialog.Filter = "ImportTemplate (*.importtemplate)|*.importtemplate|Text File (*.txt)|*.txt"
        OpenDialog.Title = "Save Import Template"
        OpenDialog.SupportMultiDottedExtensions = True

        Dim res As DialogResult = OpenDialog.ShowDialog(Me)
        If res = Windows.Forms.DialogResult.OK Then
            LoadImportTemplate(OpenDialog.FileName)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Loads a default grid and [column: name] structure of how the data should imported/saved.
    ''' </summary>
    ''' <param name="FilePath">String location of the template.</param>
    Public Sub LoadImportTemplate(ByVal FilePath As String)
        Dim firstSection As Boolean = True
        Dim SectionSource As String
        Dim ColumnCounter As Integer = 0

        Dim template As New System.IO.StreamReader(FilePath)
        Try
        Names.Clear()
        ' Data/File properties are saved in a list and separated by section.
        While template.Peek >= 0
            SectionSource = template.ReadLine()
            If String.IsNullOrWhiteSpace(SectionSource) Then
                Exit While
            End If
            If SectionSource.Contains(ImportFileSectionDelimiter) Then
                firstSection = False
            Else
                ' Each line must contain ImportFileDelimiter, otherwise SectionSegments(1) is out
                ' of range and the exception leaves this method.
                Dim SectionSegments() As String = Split(SectionSource, ImportFileDelimiter)
                If firstSection Then
                    ' An empty or non-numeric tag becomes -1, which leaves the column's Tag unset.
                    ' A column saved with no Tag writes an empty tag, so it round-trips to no Tag.
                    Dim ColumnIndex As Integer = _getInteger(SectionSegments(0))
                    If ColumnCounter >= SuperGridControl1.PrimaryGrid.Columns.Count Then
                        SuperGridControl1.PrimaryGrid.Columns.Add(New SuperGrid.GridColumn)
                    End If
                    If ColumnIndex > -1 Then ' Check for a valid Tag. Values from this section should be intergers representing existing or none columns from the data source. No text of any kind is permittd in this section.
                        SuperGridControl1.PrimaryGrid.Columns(ColumnCounter).Tag = ColumnIndex
                    End If
                    SuperGridControl1.PrimaryGrid.Columns(ColumnCounter).HeaderText = SectionSegments(1)
                    ColumnCounter += 1
                Else
                    ' Names dictionary values are saved in the 2nd part of the template file.
                    Dim ListIndex As Integer = _getInteger(SectionSegments(0))
                    ' SortedList.Add throws if a key appears twice in the template.
                    If ListIndex > -1 Then Names.Add(ListIndex, SectionSegments(1)) ' Check for a valid/intergers index 
                End If
            End If
        End While
        Finally
            template.Close()
        End Try
    End Sub

    Private Function _getInteger(ByVal SourceString As String) As Integer
        Try
            Return CInt(SourceString)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Function SaveImportTemplateDialog() As DialogResult
        Dim SaveDialog As New SaveFileDialog()

        SaveDialog.Filter = "ImportTemplate (*.importtemplate)|*.importtemplate|Text File (*.txt)|*.txt"
        SaveDialog.Title = "Save Import Template"
        SaveDialog.SupportMultiDottedExtensions = True ' set default filename to same as source file
        SaveDialog.FileName = System.IO.Path.GetFileNameWithoutExtension(SourceFile)

        Dim res As DialogResult = SaveDialog.ShowDialog(Me)
        If res = Windows.Forms.DialogResult.OK Then
            SaveImportTemplate(SaveDialog.FileName)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Saves the grids column structure.
    ''' </summary>
    ''' <param name="FilePath">String location of the template.</param>
    Public Sub SaveImportTemplate(ByVal FilePath As String)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = System.IO.File.CreateText(FilePath)
            For i As Integer = 0 To SuperGridControl1.PrimaryGrid.Columns.Count - 1
                ' Column tag for each corresponding column header identifies the location from the original text file 
                sw.WriteLine(SuperGridControl1.PrimaryGrid.Columns(i).Tag & ImportFileDelimiter & SuperGridControl1.PrimaryGrid.Columns(i).HeaderText)
            Next
            ' By default all list dictionary values are selected/added to the template structure regardless of which ones are currently available in the grid.
            sw.WriteLine(ImportFileSectionDelimiter)
            ' SortedList keeps its keys in sorted order, so entries are written sorted by key
            ' rather than in insertion order.
            For ix As Integer = 0 To Names.Count - 1
                sw.WriteLine(Names.Keys(ix) & ImportFileDelimiter & Names.Values(ix))
            Next
        Catch ex As Exception
            RaiseEvent SaveTemplateFailed(ex.Message)
        Finally
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears off the grid control.
    ''' </summary>
    ''' <param name="ClearData">Also disposes of the dataset.</param>
    Public Sub Clear(Optional ByVal ClearData As Boolean = True)
        If ClearData Then
            Data = New DataSet
            SuperGridControl1.PrimaryGrid.DataSource = Nothing
            SuperGridControl1.PrimaryGrid.DataMember = ""
            SuperGridControl1.BeginUpdate()
            SuperGridControl1.PrimaryGrid.Columns.Clear()
            SuperGridControl1.EndUpdate()
            SourceFile = ""
        End If
        SuperGridControl1.PrimaryGrid.Header.Visible = False
        SuperGridControl1.PrimaryGrid.Title.Visible = False
        cProgress.Stop()
    End Sub

    ''' <summary>
    ''' Open file dialog to allow users to identify the file to import. The following file types are supported: CSV, Tab delimited txt files.
    ''' </summary>
    ''' <remarks>Users can select a different type but the grid will not be populated because they do not fit the structure mentioned above.</remarks>
    Public Sub LoadFileDialog()
        ' LoadFile clears again, so this first clear only empties the grid while the dialog is
        ' open.
        Clear(True)
        Dim OpenDialog As New OpenFileDialog()

        OpenDialog.Filter = "Comma Separated Values (.CSV)|*.csv|Tab Delimited Values|*.tab|Text (.txt)|*.txt|All files|*.*"
        OpenDialog.CheckFileExists = True
        If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            RaiseEvent FileLoadCancelled()
        Else
            LoadFile(OpenDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Loads a file directly without opening the file dialog window.
    ''' </summary>
    ''' <param name="FilePath">String reference of the file to load.</param>
    Public Sub LoadFile(ByVal FilePath As String)
        Clear(True)
        If Not System.IO.File.Exists(FilePath) Then
            RaiseEvent FileLoadError(FilePath, "File does not exist.")
            Exit Sub
        End If

        RaiseEvent FileLoadStarted()

        myLoadFile(FilePath)
        ' Set after myLoadFile because every failure path there calls Clear(True), which empties
        ' SourceFile.
        If Data.Tables.Count > 0 Then SourceFile = FilePath ' We just want to this happen after the file loading routine says everything went OK.
    End Sub

    ''' <summary>
    ''' Reads one record, which may span several physical lines. CR or LF inside double quotes is
    ''' kept in the value, and each quote character flips the inside/outside state. sr must already
    ''' be open.
    ''' </summary>
    Private Function LineInput_Field_Aware() As String
        ' VB's LineInput does not understand or ignore line breaks inside field(s).
        'This function does. And Also handles embedded double quotes 

        ' Requires sr StreamReader variable be formed before calling.
        Dim ch As Integer
        Dim InsideField As Boolean = False
        Dim LastLine As String = ""
        Dim allDone As Boolean = False

        Do Until allDone
            ' Peek returns -1 at the end of the stream, which ends the record here.
            If sr.Peek >= 0 Then
                ch = sr.Read
                Select Case ch
                    Case DQ ' Double Quote
                        InsideField = Not InsideField
                        LastLine &= Chr(ch)
                    Case 13, 10 ' CR, LF
                        If InsideField Then
                            LastLine &= Chr(ch)
                        Else
                            ' end of line
                            allDone = True
                            ' After the first CR or LF ends a record, one following LF and then
                            ' one following CR are consumed, so a CRLF or LFCR pair counts as a
                            ' single break.
                            If sr.Peek = 10 Then ' LF
                                sr.Read()
                            End If
                            If sr.Peek = 13 Then
                                sr.Read() ' CR
                            End If
                        End If
                    Case Else
                        Try
                            LastLine &= ChrW(ch)
                        Catch ex As Exception
                            ' Do Nothing !!
                        End Try
                End Select
            Else
                allDone = True
                ' sr_EOF is set only when the stream ends before any character was read. A last
                ' line without a trailing newline is still returned, and the flag is raised on the
                ' next call.
                If LastLine.Length = 0 Then
                    sr_EOF = True
                End If
            End If
        Loop
        Return LastLine
    End Function

    ''' <summary>
    ''' Reads the file into a single DataTable with columns named "0", "1", ... and binds it to the
    ''' grid. The first line fixes how many columns the table has.
    ''' </summary>
    Private Sub myLoadFile(ByVal theFilename As String)
        Data = New DataSet
        Dim bIsCSV As Boolean = False

        ' performs two key tasks
        ' 1. reads in file to a datatable
        ' 2. displays the contents of file in the Grid

        Dim startTime, EndTime As Date
        Dim i As Integer
        sr_EOF = False

        ' determine the file format based on the extension
        If System.IO.Path.GetExtension(theFilename).ToLower = ".csv" Then
            bIsCSV = True
        End If

        ' what format?
        ' read first line of file to determine how many columns or fields we're dealing with
        Dim intFieldCount As Integer = 0
        Dim data_ As String() = Nothing

        ' firstline should be the column headings
        Dim firstline As String = ""

        Try
            sr = New System.IO.StreamReader(theFilename)
        Catch ex As Exception
            RaiseEvent FileLoadError(theFilename, "Could not read the file.")
            Clear(True)
            Exit Sub
        End Try

        ' This first read only counts fields. The reader is reopened below, so the first line is
        ' also imported as a data row. Count relies on that when IgnoreFirstRow is checked.
        firstline = LineInput_Field_Aware()
        If sr_EOF Then
            Clear(True)
            sr.Close()
            RaiseEvent FileLoadError(theFilename, "No data was read from the file.")
            Exit Sub
        End If

        ' determine number of fields in a record
        If bIsCSV Then
            intFieldCount = FieldCount_CSV(firstline)
        Else
            intFieldCount = FieldCountTab(firstline)
        End If

        If intFieldCount = 0 Then
            Clear(True)
            sr.Close()
            RaiseEvent FileLoadError(theFilename, "Could not identify any delimited fields.")
            Exit Sub
        End If

        ' setup datatable to read data into
        Data.DataSetName = System.IO.Path.GetFileNameWithoutExtension(theFilename)

        Dim MyTable As DataTable
        MyTable = New DataTable
        ' DataMember below binds by this same name, so both must stay in step.
        MyTable.TableName = common.g.Contact_Template.LabelForContacts
        For i = 0 To intFieldCount - 1
            MyTable.Columns.Add(i.ToString)
        Next

        Data.Tables.Add(MyTable)

        ' ' ' ' ' '
        ' the datatable now has some columns and is ready to receive rows

        Dim n As Integer
        Dim myRowCount As Integer
        Dim FileColumnCount As Integer

        FileColumnCount = Data.Tables(0).Columns.Count
        n = 0
        myRowCount = 0
        ' Must be reset before the second pass, because the counting read may have set it.
        sr_EOF = False

        ' reload the file - lets start at the first line
        sr.Close()
        sr = New System.IO.StreamReader(theFilename)
        firstline = LineInput_Field_Aware()

        cProgress.Visible = True
        ' Timing function
        startTime = Now()
        importErrorCounter = 0
        cProgress.Start()
        ' The record read after the last one returns an empty string with sr_EOF set, so the loop
        ' ends before adding an empty row. A blank line in the middle of the file is still added
        ' as a row.
        Do Until sr_EOF
            If bIsCSV Then
                data_ = CType(csvText2Array(firstline), String())
            Else
                data_ = CType(tabText2Array(firstline), String())
            End If
            Dim r As DataRow = Data.Tables(0).NewRow()
            For i = 0 To data_.Length - 1
                ' A row with more fields than the first line makes the assignment past the last
                ' column throw. The exception is counted in importErrorCounter rather than
                ' stopping the load.
                Try
                    If i <= FileColumnCount Then
                        r(i) = data_(i)
                    End If
                Catch ex As Exception
                    importErrorCounter += 1
                End Try
            Next
            Data.Tables(0).Rows.Add(r)
            myRowCount += 1

            firstline = LineInput_Field_Aware()
            ' Lets the form repaint and the progress spinner turn during a long read.
            Application.DoEvents()
        Loop

        Try
            sr.Close()
            ' Still crashes without this try/catch block
        Catch ex As Exception

        End Try

        ' Note: randomly this line crashed when a Excel file was importaed and saved as TAB
        cProgress.Stop()
        Application.DoEvents()

        SuperGridControl1.BeginUpdate()
        SuperGridControl1.PrimaryGrid.DataSource = Data
        SuperGridControl1.PrimaryGrid.DataMember = Data.Tables(0).TableName
        SuperGridControl1.EndUpdate()

        ' display time required to read in file 
        ' Timing function
        EndTime = Now()
        ' Whole seconds only, so a load that takes less than a second reports 0.
        Dim TotalSeconds As Long = DateDiff(DateInterval.Second, startTime, EndTime)

        DevComponents.DotNetBar.ToastNotification.Show(Me, "Records: " & Data.Tables(0).Rows.Count.ToString & ". Errors: " & importErrorCounter.ToString & ". Elapsed time: " & TotalSeconds.ToString & " seconds", 8000, eToastPosition.MiddleCenter)
        ' Clear(False) keeps the data but hides the title and header. They are shown again next,
        ' so they only appear once a file has been bound.
        Clear(False)
        SuperGridControl1.PrimaryGrid.Title.Visible = True
        SuperGridControl1.PrimaryGrid.Header.Visible = True
    End Sub

    Private Function FieldCountTab(ByVal theTextLine As String) As Integer
        Dim parts() As String
        ' The count is tabs plus one. Example: a<Tab>b<Tab>c gives 3.
        parts = Split(theTextLine, vbTab & "")
        Return parts.Length
    End Function

    Private Function tabText2Array(ByVal theLine As String) As Array
        ' Breaks a line of text Tab Delimted Text from file into an array of string
        Dim line0 As String
        ' All double quotes are removed before splitting. In tab files quotes therefore do not
        ' protect an embedded tab, and CSV values lose their quote marks. Example: "b,c" becomes
        ' b,c.
        line0 = Replace(theLine, Chr(DQ) & "", None)
        Dim parts() As String
        parts = Split(line0, vbTab)
        Return parts
    End Function

    Private Function FieldCount_CSV(ByVal theTextLine As String) As Integer
        ' reads a line of text from file to determine how many 'parts' it has
        Dim line As String
        line = CSV_2_Tabs(theTextLine)
        Dim parts() As String
        parts = Split(line, vbTab)
        Return parts.Length
    End Function

    Private Function csvText2Array(ByVal theLine As String) As Array
        ' Breaks a Line of text (CSV Comma Seperated Values) from file into an Array through CSV_2_Tabs function
        Dim line As String
        line = CSV_2_Tabs(theLine)
        Return tabText2Array(line)
    End Function

    ''' <summary>
    ''' Example: a,"b,c",d becomes a&lt;Tab&gt;"b,c"&lt;Tab&gt;d, so the quoted comma stays inside
    ''' its field.
    ''' </summary>
    Private Function CSV_2_Tabs(ByVal theString As String) As String
        ' convert a Comma Seperated Line of text to a Tab Seperated Line of text
        ' the textline 'theString' is assumed to have the data fields seperated by commas.
        ' commas outside of Double Quotes are changed to tabs, commas inside Double Quotes are kept.
        Dim i As Integer
        Dim bInsideQuotes As Boolean
        Dim ch() As Char
        Dim chCOMMA As Char
        Dim chDQUOTE As Char
        Dim theLine As String = theString

        ch = theLine.ToCharArray()
        chCOMMA = Chr(44)
        chDQUOTE = Chr(DQ) ' this is a Double Quote character

        bInsideQuotes = False
        For i = 0 To ch.Length - 1
            ' The comma test runs before the quote toggle. Each character is only ever one of the
            ' two, so the order does not change the result.
            If ch(i) = chCOMMA And Not bInsideQuotes Then ch(i) = Chr(9) ' Chr(9) is Tab
            If ch(i) = chDQUOTE Then bInsideQuotes = Not bInsideQuotes
        Next
        theLine = New String(ch)
        Return theLine
    End Function

    ''' <summary>
    ''' Raised when the user clicks on a column header.
    ''' </summary>
    Private Sub SuperGridControl1_ColumnHeaderClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridColumnHeaderClickEventArgs) Handles SuperGridControl1.ColumnHeaderClick
        SuperGridControl1.PrimaryGrid.Title.Visible = False
        ' this will display a CtxMenu at the cursor position
        Dim oFrm As New popupColumnNameSelector
        AddHandler oFrm.RemoveDuplicates, AddressOf removeDuplicates
        AddHandler oFrm.ShowMessage, AddressOf showMessageFromPopUp
        oFrm.Location = New Point(e.GridColumn.LocationRelative.X + Me.ParentForm.Location.X, e.GridColumn.LocationRelative.Y + Me.ParentForm.Location.Y)
        oFrm.ShowColumnPopupActionButtons = ShowColumnPopupActionButtons
        ' The popup gets this control's DataSet, grid and Names, and it raises RemoveDuplicates
        ' and ShowMessage back into this control.
        oFrm.parentdata = Data
        oFrm.parentPrimaryGrid = SuperGridControl1.PrimaryGrid
        oFrm.clickedColumnItem = e.GridColumn
        oFrm.Names = Names
        oFrm.ShowDialog(Me)
    End Sub

    Private Sub showMessageFromPopUp(ByVal Message As String)
        ToastNotification.Show(Me, Message)
    End Sub

    ''' <summary>
    ''' Keeps the first row for each value of the column, in table order, and removes the later
    ''' ones. Values are compared by ToString, so DBNull and an empty string count as the same
    ''' value.
    ''' </summary>
    Private Sub removeDuplicates(ByVal ColumnIndex As Integer)
        ToastNotification.Show(Me.ParentForm, "Removing duplicate records may take some time...", eToastPosition.MiddleCenter)
        Dim uniqueValues As New SortedList, dupcounter, rowcounter, startingCnt As Integer
        Dim removeRows As New Collection, currRow As Object
        Dim rowIndex As Integer
        startingCnt = Data.Tables(0).Rows.Count

        ' Collect duplicates: SortedList.Add fails on a key that already exists.
        For rowIndex = 0 To Data.Tables(0).Rows.Count - 1
            currRow = Data.Tables(0).Rows(rowIndex)
            Try
                uniqueValues.Add(currRow(ColumnIndex).ToString, currRow(ColumnIndex).ToString)
            Catch ex As Exception
                removeRows.Add(currRow)
            End Try
        Next

        ' Remove data rows from table after iterating through all data rows
        If removeRows.Count > 0 Then
            Dim dr As DataRow
            For Each dr In removeRows
                Try
                    Data.Tables(0).Rows.Remove(dr)
                Catch ex As Exception

                End Try
            Next
            ' Commits the removals so the table holds no pending deletions when it is rebound.
            Data.Tables(0).AcceptChanges()
        End If
        SuperGridControl1.PrimaryGrid.DataSource = Data
        rowcounter = Data.Tables(0).Rows.Count ' save cnt - after the duplicates are eliminated

        ' Display info (rows removed, end row, row value)
        dupcounter = startingCnt - rowcounter
        MessageBoxEx.Show("Removed " & dupcounter.ToString & vbCrLf & _
                           "Start Display: " & startingCnt.ToString & vbCrLf & _
                           "End Row count " & rowcounter.ToString)
    End Sub

    Private Sub SuperGridControl1_DataBindingComplete(sender As Object, e As DevComponents.DotNetBar.SuperGrid.GridDataBindingCompleteEventArgs) Handles SuperGridControl1.DataBindingComplete
        ' Fires on every binding the grid completes, not just after myLoadFile. It reports the
        ' error count from the last load.
        RaiseEvent FileLoadComplete(importErrorCounter)
    End Sub

    Private Sub SuperGridControl1_DataBindingStart(sender As Object, e As DevComponents.DotNetBar.SuperGrid.GridDataBindingStartEventArgs) Handles SuperGridControl1.DataBindingStart
    End Sub
End Class
End Namespace
