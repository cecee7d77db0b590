' Runs a wizard that imports contacts from a comma- or tab-delimited text file into a new
' pipeline. On the file page the whole file is read into the single table of rawData, with one
' string column per field of the first line. Records are then previewed one at a time as a list of
' example values. The user maps target contact fields to source columns in m_DataFields and adds
' website link columns to ListView_Links, and both store zero-based source column indices. On
' Finish, CreateContactsInPipeline walks every row through those mappings to build contacts, and
' Pipeline_Merge is raised with the result if it holds anything.
Imports System.ComponentModel
Imports System.IO
Namespace MinoNix
Public Class form_Import_Contacts
    Public Event Pipeline_New(ByVal ThePipeline As cls_Pipeline)
    ''' <summary>
    ''' Raised by Finish with the imported pipeline, and only when that pipeline holds at least one
    ''' contact or opportunity.
    ''' </summary>
    Public Event Pipeline_Merge(ByVal ThePipeline As cls_Pipeline)

    ''' <summary>
    ''' Supplies the display label for each target field number; Display_Fields lists only the
    ''' numbers whose label is non-empty.
    ''' </summary>
    Public Labels As cls_Template
    ''' <summary>
    ''' Maps each target field number to a source column index, with -1 meaning unmapped. The upper
    ''' bound is 300, so it holds 301 entries: Display_Fields shows 1 to 300 and
    ''' CreateContactsInPipeline reads 0 to 299.
    ''' </summary>
    Private m_DataFields(300) As Integer
    Private m_Links As ArrayList
    ''' <summary>
    ''' Name order chosen in the name-format dialog; it is passed negated to each m_address
    ''' name-splitting call.
    ''' </summary>
    Private m_IsFirstSurname As Boolean = True
    ''' <summary>
    ''' Example values of the previewed record, one per source column in column order, so a
    ''' ListBox_Data or ListBox_Link index is also a column index.
    ''' </summary>
    Private m_InputField As New ArrayList
    ''' <summary>
    ''' Zero-based index of the previewed row; the Back and Next buttons step it by one.
    ''' </summary>
    Private m_RecordIndex As Integer
    Private m_address As New cls_Address
    Private m_Pipe As New cls_Pipeline


    ''' <summary>
    ''' Holds the loaded file as one table named Contacts whose columns are named 0, 1, 2 and so on;
    ''' it is replaced by an empty DataSet when loading fails.
    ''' </summary>
    Friend rawData As New DataSet
    Private Const Space As String = "{Space}"
    Private Const SpaceIndex As Integer = -1
    Private Const Comma As String = "{Comma}"
    Private Const CommaIndex As Integer = -2
    Private Const NewLine As String = "{NewLine}"
    Private Const NewLineIndex As Integer = -3


    Private Const None As String = ""

    Private Const PreviewQty As Integer = 100 'no of records to add

    Private dropX%, dropY%
    Private firstLine As String
    Private Example()
    Private myFileName As String
    ''' <summary>
    ''' Reader shared by Load_TextFile_Into_Dataset and LineInput_Field_Aware; it must be open
    ''' before a record is read, and sr_EOF is set once Peek reports no more characters.
    ''' </summary>
    Private sr As StreamReader
    Private sr_EOF As Boolean = False
    Private Const DQ As Integer = 34
    ''' <summary>
    ''' Placeholder shown for a missing, empty or all-space value in the preview.
    ''' </summary>
    Private Const NoData As String = "[No data]"

    ''' <summary>
    ''' Builds one contact per row of rawData from the field and link mappings and returns them in a
    ''' new pipeline; it returns an empty pipeline when there is no data.
    ''' </summary>
    Private Function CreateContactsInPipeline() As cls_Pipeline
        'Returns a pipeline containing the imported contact details
        Dim DataIndex As Integer
        Dim thisContact As cls_Contact
        Dim ReturnPipline As New cls_Pipeline

        If rawData Is Nothing Then Return ReturnPipline
        If rawData.Tables(0).Rows.Count = 0 Then Return ReturnPipline

        Cursor = Cursors.WaitCursor
        PictureBox_Importing.Visible = True
        PictureBox_Ready.Visible = False

        thisContact = New cls_Contact
        ' Set to one more than the row count. Value starts at 0, set when the Done page appears,
        ' so inside the loop it equals the one-based row number, which the header check below
        ' relies on.
        ProgressBarX1.Maximum = rawData.Tables(0).Rows.Count + 1

        For Each drow As DataRow In rawData.Tables(0).Rows
            ' Lets the progress bar and label repaint during a long import.
            Application.DoEvents()
            ProgressBarX1.Value += 1
            lbl_Progress.Text = ("Processing " & ProgressBarX1.Value.ToString & " of " & rawData.Tables(0).Rows.Count.ToString)
            thisContact = New cls_Contact
            ' An error for one field, such as a mapped column index outside this row, is swallowed
            ' and leaves only that field unset.
            For TableColumn As Integer = 0 To 299 'table column
                Try
                    DataIndex = m_DataFields(TableColumn) 'data value index
                    If DataIndex >= 0 Then
                        If IsDBNull(drow(DataIndex)) Then
                            'nop
                        Else
                            'got something to add to the field
                            If TableColumn = cls_ItemList.cls_Field.Properties_Contact.Name Then
                                thisContact.Data(TableColumn) = StrConv(Me.m_address.SortableName(CStr(drow(DataIndex)), Not Me.m_IsFirstSurname), VbStrConv.ProperCase)
                                thisContact.Data(cls_ItemList.cls_Field.Properties_Contact.First) = StrConv(Me.m_address(CStr(drow(DataIndex)), Not Me.m_IsFirstSurname), VbStrConv.ProperCase)
                                thisContact.Data(cls_ItemList.cls_Field.Properties_Contact.Surname) = StrConv(Me.m_address.LastName(CStr(drow(DataIndex)), Not Me.m_IsFirstSurname), VbStrConv.ProperCase)
                                thisContact.Data(cls_ItemList.cls_Field.Properties_Contact.Suffix) = Me.m_address.Suffix(CStr(drow(DataIndex)))

                            ElseIf TableColumn = cls_ItemList.cls_Field.Properties_Contact.First Or TableColumn = cls_ItemList.cls_Field.Properties_Contact.Surname Then
                                ' Directly mapped first names and surnames are proper-cased, so
                                ' "mARY" becomes "Mary".
                                thisContact.Data(TableColumn) = StrConv(CStr(drow(DataIndex)), VbStrConv.ProperCase)
                            Else
                                ' All other fields keep the source text unchanged.
                                thisContact.Data(TableColumn) = CStr(drow(DataIndex))
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
            thisContact.SetNameFromFirstLast(False)

            If ListView_Links.Items.Count > 0 Then
                ' Each link row stores the source column index in its text and the description in
                ' its first subitem. Blank or null values are skipped, and a bad index skips only
                ' that link.
                For Each it As ListViewItem In ListView_Links.Items
                    Try
                        Dim dataIxd As Integer = CInt(it.Text)
                        Dim LinkName As String = it.SubItems(1).Text
                        If Not (IsDBNull(drow(dataIxd))) Then
                            Dim LinkText As String = Trim(CStr(drow(dataIxd)))
                            If LinkText.Length > 0 Then
                                thisContact.Link_Add(LinkName, LinkText)
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If

            ' Value equals 1 only on the first row, so with CheckBoxX1 checked a file of 3 rows
            ' yields 2 contacts.
            If Not (ProgressBarX1.Value = 1 And CheckBoxX1.Checked) Then
                ReturnPipline.ContactAdd(thisContact) 'ie don't add the first line - it becomes the fieldnames
            End If
        Next
        Cursor = Cursors.Default
        PictureBox_Done.Visible = True
        PictureBox_Importing.Visible = False

        Return ReturnPipline
    End Function
    ''' <summary>
    ''' Reads one record from sr character by character and treats CR or LF inside double quotes as
    ''' data, so a quoted field may span lines. Quote characters are kept in the result. At end of
    ''' stream it sets sr_EOF and returns whatever was gathered, which is empty when the last line
    ''' already ended with a break.
    ''' </summary>
    Private Function LineInput_Field_Aware() As String
        Dim vcData As Boolean = False 'value char
        Dim Buffer As String
        Dim peekChar As Boolean
        Dim iChr As Integer


        vcData = False
        Buffer = ""
        peekChar = False
        Do Until peekChar = True
            ' Peek returns -1 at end of file.
            If sr.Peek >= 0 Then
                iChr = sr.Read
                Select Case iChr
                    Case 34 '  "
                        vcData = Not vcData
                        Buffer &= Chr(iChr)
                    Case 13, 10 'CR,LF
                        If vcData = True Then
                            Buffer &= Chr(iChr)
                        Else
                            'Windows uses the CR,LF to indicated New Line
                            peekChar = True
                            ' After an unquoted break, one following LF and then one following CR
                            ' are consumed, so CR LF counts as one break; for the input a, CR, LF,
                            ' b the calls return "a" and then "b".
                            If sr.Peek = 10 Then
                                sr.Read()
                            End If
                            If sr.Peek = 13 Then
                                sr.Read()
                            End If
                        End If
                    Case Else
                        Try
                            Buffer &= ChrW(iChr)
                        Catch ex As Exception

                        End Try
                End Select
            Else
                peekChar = True
                sr_EOF = True
            End If
        Loop
        Return Buffer
    End Function
    ''' <summary>
    ''' Loads a text file into rawData in two passes: the first line fixes the column count, then
    ''' the file is reopened and every line, the first included, becomes a row. A file ending in
    ''' .csv, in any case, is split on commas outside quotes; any other extension is split on tabs.
    ''' </summary>
    Friend Sub Load_TextFile_Into_Dataset(ByVal theFilename As String)
        Dim RowCount, TableColumn, DataColumn As Integer
        Dim thisTextLine As String
        Dim dataVals() As String
        Dim thisDataRow As DataRow
        Dim fcSubstring As Integer
        Dim FileIsCommaDelimited As Boolean = False

        Cursor = Cursors.WaitCursor

        Me.rawData = New DataSet
        sr_EOF = False

        If IO.Path.GetExtension(theFilename).ToLower = ".csv" Then FileIsCommaDelimited = True

        Dim FieldCount As Integer = 0

        Try
            sr = New StreamReader(theFilename)
        Catch ex As Exception
            Cursor = Cursors.Default
            Dim m As New DevComponents.DotNetBar.MessageBoxEx
            m.Show(ex.Message, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        thisTextLine = LineInput_Field_Aware()
        ' An empty first read at end of stream means the file has no content to import.
        If sr_EOF And thisTextLine.Length = 0 Then
            Cursor = Cursors.Default
            DevComponents.DotNetBar.MessageBoxEx.Show("Unable to read information from the input file" & vbCrLf & "The information that could not be read is: " & thisTextLine, "Input Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sr.Close()
            rawData = New DataSet
            Exit Sub
        End If

        If FileIsCommaDelimited Then
            FieldCount = FieldCount_CSV(thisTextLine)
        Else
            FieldCount = FieldCountTab(thisTextLine)
        End If
        If FieldCount = 0 Then
            Cursor = Cursors.Default
            DevComponents.DotNetBar.MessageBoxEx.Show("Unable to convert this text from " & rawData.DataSetName & " into fields: " & vbCrLf & thisTextLine, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sr.Close()
            rawData = New DataSet
            Exit Sub
        Else
            rawData.DataSetName = IO.Path.GetFileNameWithoutExtension(theFilename)

            Dim dataTable As New DataTable
            dataTable.TableName = "Contacts"
            For fIndex = 0 To FieldCount - 1 'columns 0... --all
                dataTable.Columns.Add(fIndex.ToString) 'add a column for the label
            Next
            rawData.Tables.Add(dataTable)
        End If

        ' Column count taken from the first line. Values past the last column are dropped, because
        ' assigning past it throws and the Try swallows the error, and lines with fewer values
        ' leave the remaining columns DBNull.
        fcSubstring = rawData.Tables(0).Columns.Count 'maximum field count
        rawData.Tables(0).Rows.Clear()
        TableColumn = 0 '0, etc
        RowCount = 0 'number of records so far
        sr_EOF = False
        sr.Close()
        ' Reopening restarts at the beginning so the first line is also stored as a data row; the
        ' importer later skips it when the header box is checked.
        sr = New StreamReader(theFilename)

        thisTextLine = LineInput_Field_Aware()
        ' Stops only on an empty read at end of stream, so a final line without a trailing break
        ' is still stored and blank lines in the middle still become rows.
        Do Until sr_EOF And thisTextLine.Length = 0
            'thisTextLine-contains a record and is in myFormatString
            If FileIsCommaDelimited Then
                dataVals = csvText2Array(thisTextLine)
            Else
                dataVals = tabText2Array(thisTextLine)
            End If
            thisDataRow = rawData.Tables(0).NewRow
            For DataColumn = 0 To dataVals.Length - 1
                Try
                    If DataColumn <= fcSubstring Then
                        thisDataRow.Item(DataColumn) = CStr(dataVals(DataColumn))
                    End If
                Catch ex As Exception
                End Try
            Next

            rawData.Tables(0).Rows.Add(thisDataRow)
            RowCount += 1
            thisTextLine = LineInput_Field_Aware()
        Loop
        sr.Close()
        'now a table containing contact data
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The count is the number of tab-separated pieces, one more than the number of tabs.
    ''' </summary>
    Private Function FieldCountTab(ByVal theTextLine As String) As Integer
        Dim tempArray() As String
        tempArray = Split(theTextLine, vbTab)
        Return tempArray.Length
    End Function
    ''' <summary>
    ''' Removes every double quote and then splits on tabs; quotes do not protect a tab here, so a
    ''' tab inside quotes still splits the field.
    ''' </summary>
    Private Function tabText2Array(ByVal theLine As String) As Array
        Dim tempStr As String
        Dim tempArray() As String
        tempStr = Replace(theLine, Chr(34), "")
        tempArray = Split(tempStr, vbTab)
        Return tempArray
    End Function
    ''' <summary>
    ''' Counts CSV fields after unquoted commas become tabs; the quotes are still present but do not
    ''' change the count.
    ''' </summary>
    Private Function FieldCount_CSV(ByVal theTextLine As String) As Integer
        Dim tempArray() As String
        Dim tempVar As String = CSV_2_Tabs(theTextLine)
        tempArray = Split(tempVar, vbTab)
        Return tempArray.Length
    End Function
    Private Function csvText2Array(ByVal theLine As String) As Array
        Return tabText2Array(CSV_2_Tabs(theLine))
    End Function
    ''' <summary>
    ''' For example, Smith,"Jones, Ltd",5 becomes Smith, TAB, "Jones, Ltd", TAB, 5, which
    ''' csvText2Array turns into the three values Smith / Jones, Ltd / 5.
    ''' </summary>
    Private Function CSV_2_Tabs(ByVal theString As String) As String
        'converts a line from a CSV file into a line delimited by tabs
        'commas within quotes are left as commas
        Dim tempVar As String = theString
        Dim tempChars() As Char = tempVar.ToCharArray
        Dim tchar As Char = vbTab
        Dim qchar As Char = Chr(34)
        Dim IsQuotated As Boolean = False

        For x = 0 To tempChars.Length - 1
            If tempChars(x) = ","c And Not IsQuotated Then tempChars(x) = tchar
            ' A doubled quote inside a quoted value toggles the state twice and so leaves it
            ' unchanged.
            If tempChars(x) = qchar Then IsQuotated = Not IsQuotated
        Next
        tempVar = New String(tempChars)
        Return tempVar
    End Function
    ''' <summary>
    ''' Only the Fields flag has an effect: it unmaps every target field by setting it to -1.
    ''' </summary>
    Private Sub _ResetArrays(ByVal Names As Boolean, ByVal Addresses As Boolean, ByVal Fields As Boolean)
        If Fields Then

            For x = 0 To Me.m_DataFields.Length - 1
                Me.m_DataFields(x) = -1
            Next
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds ListView_Data from scratch with each labelled target field from 1 to 300. Each row
    ''' is tagged with its field number and shows the mapped column's value from the previewed
    ''' record. It then refreshes the example value of each link row.
    ''' </summary>
    Private Sub Display_Fields()
        Me.ListView_Data.Items.Clear()

        For x = 1 To Me.m_DataFields.Length - 1
            Dim LabelOfIndexX As String = Me.Labels.Label(x)
            If LabelOfIndexX.Length > 0 Then
                Dim Item As ListViewItem = Me.ListView_Data.Items.Add(x.ToString)
                Item.Tag = x
                If x = 1 Then
                    Item.SubItems.Add(LabelOfIndexX & " (Combined)")
                Else
                    Item.SubItems.Add(LabelOfIndexX)
                End If
                Dim sav As String
                ' The mapped index is an m_InputField position, which equals the source column
                ' index.
                If Me.m_DataFields(x) >= 0 Then
                    sav = CType(Me.m_InputField(Me.m_DataFields(x)), String)
                Else
                    sav = ""
                End If
                Item.SubItems.Add(sav)
            End If
        Next

        'check the links
        For Each item As ListViewItem In ListView_Links.Items
            Dim ix As Integer = CInt(item.Text)
            item.SubItems.Item(2).Text = CStr(Me.m_InputField.Item(ix))
        Next
    End Sub
    ''' <summary>
    ''' Joins the trimmed example values at up to six column indices, AddressParts 0 to 5, with +
    ''' between them. A mapped but blank value becomes [No data], and an unmapped (-1) part is left
    ''' out. For example, indices {2, -1, 4, -1, -1, -1} over the values "12 High St" and "" give
    ''' "12 High St+[No data]".
    ''' </summary>
    Private Function _BuildAddressString(ByVal AddressParts() As Integer, ByVal ExampleData As ArrayList) As String


        Dim ss As String
        Dim sp As String
        ss = ""

        For ix = 0 To 5
            If AddressParts(ix) >= 0 Then
                sp = ExampleData.Item(AddressParts(ix))
                sp = Trim(sp) 'will eliminate leading and trailing spaces
                If sp.Length = 0 Then
                    sp = form_Import_Contacts.NoData
                End If
            Else
                sp = ""
            End If
            If sp.Length > 0 Then
                ss = ss & sp & "+"
            End If
        Next
        If ss.Length > 0 Then
            ' Drops the trailing + left by the loop.
            ss = ss.Substring(0, ss.Length - 1)
        End If
        Return ss
    End Function
    Private Sub _Fill_InputField_List(ByVal DataRowIndex As Integer)
        'fills the listbox with the example data
        'and populates the field array

        If rawData Is Nothing Then Exit Sub
        If rawData.Tables.Count = 0 Then Exit Sub
        ' An out-of-range row index does nothing, so Back on the first record and Next on the last
        ' leave m_RecordIndex unchanged.
        If DataRowIndex < 0 Then Exit Sub
        If DataRowIndex > rawData.Tables(0).Rows.Count - 1 Then Exit Sub

        m_InputField = New ArrayList

        Me.ListBox_Data.Items.Clear()
        Me.ListBox_Link.Items.Clear()
        Dim datarow As DataRow = Me.rawData.Tables(0).Rows(DataRowIndex)

        Dim sdata As String

        For colindex = 0 To Me.rawData.Tables(0).Columns.Count - 1

            ' Null, empty or all-space values become [No data], so every column has a visible
            ' entry and list positions stay equal to column indices.
            If IsDBNull(datarow.Item(colindex)) Then
                sdata = ""
            Else
                sdata = CStr(datarow.Item(colindex))
            End If
            If String.IsNullOrEmpty(sdata) Then
                sdata = form_Import_Contacts.NoData
            Else
                sdata = Trim(sdata)
                If String.IsNullOrEmpty(sdata) Then
                    sdata = form_Import_Contacts.NoData
                End If
            End If
            Me.m_InputField.Add(sdata)
            Me.ListBox_Data.Items.Add(sdata)
            Me.ListBox_Link.Items.Add(sdata)
        Next

        ' One-based position for display, so row index 0 of 25 rows shows "1 of 25".
        sdata = (DataRowIndex + 1).ToString & " of " & Me.rawData.Tables(0).Rows.Count.ToString
        Me.lbl_Record_Info.Text = sdata
        Me.lbl_Record_LinkIndex.Text = sdata
        Me.m_RecordIndex = DataRowIndex
    End Sub
    ''' <summary>
    ''' Moves focus to the target list and clears the source selection, so the next mapping needs a
    ''' fresh pick.
    ''' </summary>
    Private Sub _Reset_InputFields()
        Me.ActiveControl = Me.ListView_Data
        Me.ListBox_Data.SelectedItem = Nothing
    End Sub

    Private Sub form_Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Wizard1.FooterStyle.BackColor = Me.GroupPanel_ImportFrom.Style.BackColor
        Me.Wizard1.FooterStyle.BackColor2 = Me.GroupPanel_ImportFrom.Style.BackColor2

        ' Starts with all fields unmapped; the single blank entry in m_InputField stands until a
        ' file is loaded.
        Me._ResetArrays(True, True, True)
        Me.m_InputField.Add("")

        Me.Display_Fields()

    End Sub

    Private Sub Wizard1_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.CancelButtonClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the pipeline from all rows, raises Pipeline_Merge only if the pipeline holds contacts
    ''' or opportunities, and closes the form either way.
    ''' </summary>
    Private Sub Wizard1_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.FinishButtonClick
        Me.Cursor = Cursors.WaitCursor
        Me.m_Pipe = Me.CreateContactsInPipeline()


        Me.lbl_Progress.Text = ""
        Me.ProgressBarX1.Value = Me.ProgressBarX1.Maximum
        Me.PanelEx_Processing.Text = "Updating. Please wait."

        If Me.m_Pipe.Opportunities.Count > 0 Or Me.m_Pipe.HasContacts Then
            RaiseEvent Pipeline_Merge(Me.m_Pipe)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub



    Private Sub rbtn_ImportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ImportFile.Click
        ' Clears all field mappings before a new file is chosen, because they refer to column
        ' indices of the previous one; cancelling the dialog keeps the current file name.
        Me._ResetArrays(True, True, True)
        Me.Display_Fields()

        'L o a d . . .

        Dim files As New OpenFileDialog
        files.Filter = ("Comma Delimited Text File (*.CSV)|*.CSV|Tab Delimited Text File (*.TXT)|*.TXT|Tab Delimited Text File (*.TAB)|*.tab|All files (*.*)|*.*")
        files.Title = ("I m p o r t  T e x t  F i l e...")
        files.CheckFileExists = True
        files.CheckPathExists = True
        files.ValidateNames = True
        files.AddExtension = True
        files.Multiselect = False

        If (files.ShowDialog = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If

        txt_File_ImportName.Text = files.FileName
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Field_ResetAll.Click
        _ResetArrays(False, False, True)
        Me.Display_Fields()
        Me._Reset_InputFields()
    End Sub

    ''' <summary>
    ''' Maps the selected target field, identified by its Tag, to the selected source column, whose
    ''' list index equals its column index.
    ''' </summary>
    Private Sub rbtn_Field_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Field_Update1.Click
        'the user clicked the add button
        '(1)update the data field array


        If Me.ListBox_Data.SelectedItem Is Nothing Then Exit Sub
        If Me.ListView_Data.SelectedItems.Count = 0 Then Exit Sub

        Dim sf As Integer = Me.ListBox_Data.SelectedIndex
        Dim df As Integer
        Dim lvi As Integer

        df = Me.ListView_Data.SelectedItems(0).Tag
        ' The row position is saved before Display_Fields rebuilds the list, so the same row can
        ' be scrolled back into view.
        lvi = Me.ListView_Data.SelectedItems(0).Index

        Me.m_DataFields(df) = sf
        Me.Display_Fields()
        Me._Reset_InputFields()
        Me.ListView_Data.Items(lvi).EnsureVisible()


    End Sub

    ''' <summary>
    ''' Shared by both Back buttons; Display_Fields then refreshes the shown example values.
    ''' </summary>
    Private Sub rbtn_Records_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Back.Click, rbtn_Records_Back_Link.Click
        Me._Fill_InputField_List(Me.m_RecordIndex - 1)
        Me.Display_Fields()
    End Sub

    Private Sub rbtn_Records_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Records_Next.Click, rbtn_Records_Next_Link.Click
        Me._Fill_InputField_List(Me.m_RecordIndex + 1)
        Me.Display_Fields()
    End Sub

    Private Sub rbtn_Field_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Field_Reset.Click
        If Me.ListView_Data.SelectedItems.Count = 0 Then Exit Sub
        Dim li As Integer = CInt(Me.ListView_Data.SelectedItems(0).Tag)
        Me.m_DataFields(li) = -1
        Me.Display_Fields()
        Me._Reset_InputFields()
    End Sub

    ''' <summary>
    ''' Resets the progress bar to 0 each time the Done page is shown; CreateContactsInPipeline
    ''' depends on this to recognise the first row.
    ''' </summary>
    Private Sub WizardPage4_AfterPageDisplayed(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.WizardPageChangeEventArgs) Handles WizardPage_Done.AfterPageDisplayed
        Me.PictureBox_Ready.Visible = True
        Me.PictureBox_Importing.Visible = False
        Me.PictureBox_Done.Visible = False
        Me.ProgressBarX1.Value = 0
    End Sub

    ''' <summary>
    ''' Adds a link row holding the selected column index, a description typed by the user and the
    ''' current example value. Cancelling the input box gives an empty description, but the row is
    ''' still added.
    ''' </summary>
    Private Sub rbtn_Link_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_Add.Click
        If Me.ListBox_Link.SelectedItems.Count = 0 Then Exit Sub

        Dim Index As Integer = Me.ListBox_Link.SelectedIndex

        Dim ViewItem As ListViewItem = Me.ListView_Links.Items.Add(Index.ToString)
        ViewItem.SubItems.Add(InputBox("Link Description", "Website link"))
        ViewItem.SubItems.Add(Me.ListBox_Link.SelectedItem)

    End Sub

    Private Sub rbtn_Link_ResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_ResetAll.Click
        Me.ListView_Links.Items.Clear()

    End Sub

    Private Sub rbtn_Link_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_Reset.Click
        If Me.ListView_Links.SelectedItems Is Nothing Then Exit Sub
        If Me.ListView_Links.SelectedItems.Count = 0 Then Exit Sub
        Me.ListView_Links.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' Validates the file name, clears link rows whose column indices may belong to an earlier
    ''' file, and loads the file. The page change is cancelled unless at least one row was read; on
    ''' success the first record is previewed.
    ''' </summary>
    Private Sub WizardPageFiles_NextButtonClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardPageFiles.NextButtonClick
        If Me.txt_File_ImportName.TextLength = 0 Then
            DevComponents.DotNetBar.MessageBoxEx.Show("You must enter the name or select the file to be imported", "Import a file...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If
        If Not IO.File.Exists(txt_File_ImportName.Text) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("The file you wish to import does not exist. Please check the name of the file carefully", "Import a file...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If

        Me.ListView_Links.Items.Clear()
        Me.Load_TextFile_Into_Dataset(Me.txt_File_ImportName.Text)
        If rawData Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        If rawData.Tables.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        If rawData.Tables(0).Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        Me._Fill_InputField_List(0)

    End Sub

    ''' <summary>
    ''' Asks for the name order only when field 1 is mapped; cancelling the dialog keeps the
    ''' previous m_IsFirstSurname, which starts as True.
    ''' </summary>
    Private Sub WizardPage_Fields_NextButtonClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardPage_Fields.NextButtonClick
        'see if there are enough numbers to sort the name fields out...
        If Me.m_DataFields(1) < 0 Then
            'name field not set
            'no need to raise this dialog
            Exit Sub
        End If
        Dim f As New form_Import_Contacts_NameFormat
        If f.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Me.m_IsFirstSurname = f.First_Surname

    End Sub

End Class
End Namespace
