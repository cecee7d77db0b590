Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace Library
Partial Public Class form_Import
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " W i z a r d  -  F i l e  I m p o r t "

#Region " L o a d   D a t a s e t "

    ' *****************************************************************************************
    '  Load_TextFile_Into_Dataset
    '
    '  This Function reads the text file specified by file_Name and attempts to
    '  build a dataset from the commas or tab characters in the file.
    ' *****************************************************************************************
    Friend Sub Load_TextFile_Into_Dataset(ByVal theFilename As String)
        Dim FieldCount As Int32
        Dim ColumnCount As Int32
        Dim i As Int32
        Dim ExampleText As String
        Dim CSVFile As Boolean = False

        Me.Cursor = Cursors.WaitCursor

        ' Create our new DataSet
        rawData = New DataSet
        sr_EOF = False
        ' Read data from the text file into a dataset

        If System.IO.Path.GetExtension(theFilename).ToLower = ".csv" Then CSVFile = True

        FieldCount = 0
        ExampleText = ""

        ' Open the TEXT File
        Try
            sr = New StreamReader(theFilename)

        Catch exception As Exception

            Me.Cursor = Cursors.Default
            Dim TheMessageBox As New MessageBoxEx()
            MessageBoxEx.Show(exception.Message, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

        ExampleText = LineInput_Field_Aware()
        ' An empty file lands here.
        If sr_EOF AndAlso ExampleText.Length = 0 Then

            Me.Cursor = Cursors.Default
            MessageBoxEx.Show("Unable to read information from the input file" + ControlChars.CrLf + _
            "The information that could not be read is: " + ExampleText, _
            "Input Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)

            sr.Close()
            rawData = New DataSet
            Exit Sub
        End If

        If CSVFile Then
            FieldCount = FieldCount_CSV(ExampleText)
        Else
            FieldCount = FieldCountTab(ExampleText)
        End If

        If FieldCount = 0 Then
            Me.Cursor = Cursors.Default
            MessageBoxEx.Show("Unable to convert this text from " + rawData.DataSetName + " into fields: " + ControlChars.CrLf + _
            ExampleText, _
            "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sr.Close()
            rawData = New DataSet
            Exit Sub
        End If

        ' The dataset takes the file name without its extension.
        rawData.DataSetName = System.IO.Path.GetFileNameWithoutExtension(theFilename)

        ' Create our new DataTable
        Dim newTable As New DataTable
        ' Columns are named "0", "1", and so on by position. The mapping arrays store these
        ' positions as integers.
        newTable.TableName = "Contacts"
        ' Define all the columns for the new data table
        For i = 0 To FieldCount - 1
            ' Add a new column to the table
            newTable.Columns.Add(i.ToString)
        Next

        rawData.Tables.Add(newTable)

        ColumnCount = rawData.Tables(0).Columns.Count
        ' Clear all rows from the table
        rawData.Tables(0).Rows.Clear()

        ' Read the whole file into the table
        Dim TextArray() As String
        Dim theRow As System.Data.DataRow
        Dim Counter As Int32
        Dim RowIndex As Int32

        Counter = 0
        RowIndex = 0
        sr_EOF = False
        ' Reopen the text file
        sr.Close()
        sr = New StreamReader(theFilename)
        ' The file is read again from the start, so the first line is stored as row 0 too. A
        ' heading line is dropped later, in CreateContactsInPipeline, not here.
        ExampleText = LineInput_Field_Aware()
        Do Until sr_EOF AndAlso ExampleText.Length = 0

            If CSVFile Then
                TextArray = csvText2Array(ExampleText)
            Else
                TextArray = tabText2Array(ExampleText)
            End If

            theRow = rawData.Tables(0).NewRow
            For Counter = 0 To TextArray.Length - 1
                Try
                    ' Only the first line sets the column count. A later line with more fields
                    ' raises on the extra items, and the empty Catch drops them. A line with fewer
                    ' fields leaves the remaining columns DBNull.
                    If Counter <= ColumnCount Then theRow.Item(Counter) = CType(TextArray(Counter), String)
                Catch
                End Try
            Next
            rawData.Tables(0).Rows.Add(theRow)
            RowIndex = RowIndex + 1

            ExampleText = LineInput_Field_Aware()
        Loop
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

#End Region ' L o a d   D a t a s e t

#Region " C S V  a n d  T A B   T e x t   P a r s i n g "

    Private Function FieldCountTab(ByVal theTextLine As String) As Int32
        ' Split on an empty string returns one empty element, so an empty first line gives one
        ' column.
        Dim FieldTextArray() As String = Split(theTextLine, ControlChars.Tab)

        FieldCountTab = FieldTextArray.Length
    End Function

    Private Function tabText2Array(ByVal theLine As String) As Array
        ' This Routine converts the text between tab characters into an data array
        Dim TextArray() As String
        ' Strip the double quotes out of the tab delimited text array
        Dim TempString As String = Replace(theLine, """", "")
        ' Split at the tab characters.
        TextArray = Split(TempString, ControlChars.Tab)

        Return TextArray
    End Function

    Private Function FieldCount_CSV(ByVal theTextLine As String) As Int32
        ' This variable will contain the line converted to a tab delimited line
        Dim TabDelimitedText As String
        ' Convert the comma delimited (".csv") line to a tab delimited line
        TabDelimitedText = CSV_2_Tabs(theTextLine)
        ' Split at the tab characters.
        Dim FieldTextArray() As String = Split(TabDelimitedText, ControlChars.Tab)
        Return FieldTextArray.Length
    End Function

    Private Function csvText2Array(ByVal theLine As String) As Array
        ' This variable will contain the line converted to a tab delimited line
        Dim TabDelimitedText As String

        ' Convert the comma delimited (".csv") line to a tab delimited line
        TabDelimitedText = CSV_2_Tabs(theLine)

        Return tabText2Array(TabDelimitedText)
    End Function

    Private Function CSV_2_Tabs(ByVal theString As String) As String
        Dim i As Int32
        Dim DelimeterCharacter As Char = ","c
        Dim ProtectionCharacter As Char = ControlChars.Quote

        Dim Line As String = theString
        Dim theChars() As Char = Line.ToCharArray
        Dim inQuo As Boolean = False
        For i = 0 To theChars.Length - 1
            If theChars(i) = DelimeterCharacter And inQuo = False Then
                theChars(i) = ControlChars.Tab
            End If
            ' Each quote flips the state, so a doubled quote inside a field leaves it unchanged
            ' and the commas after it stay protected. Example: a,"b,c",d becomes
            ' a<tab>"b,c"<tab>d. Tabs already in the text also end up as separators.
            If theChars(i) = ProtectionCharacter Then
                inQuo = Not (inQuo)
            End If
        Next
        Line = New String(theChars)
        Return Line
    End Function

#End Region ' C S V  a n d  T A B   T e x t   P a r s i n g

    ' *****************************************************************************************
    '  Function:   LineInput_Field_Aware
    '
    '  Inputs:     Opened Stream
    '
    '  Outputs:    Characters until the end of a line outside double quotes.
    '
    '  Purpose:    Read one line of a delimited file, keeping line breaks inside quotes
    ' *****************************************************************************************
    Private Function LineInput_Field_Aware() As String

        Dim inQuo As Boolean = False
        Dim eofFound As Boolean = False
        Dim e As Exception

        LineInput_Field_Aware = ""
        eofFound = False
        ' ^^^^^^^^^^^^^  R e a d   t h e   C S V   t e x t   f i l e  ^^^^^^^^^^^^^
        Do Until eofFound
            ' Peek returns -1 at the end of the stream.
            If sr.Peek() >= 0 Then
                ' Read one character at a time
                Dim RawIn_Integer As Int32 = sr.Read()
                Select Case RawIn_Integer
                    Case DQ
                        ' Quotes stay in the returned text. They decide whether CR and LF end the
                        ' line, so a quoted field may span several physical lines.
                        inQuo = Not (inQuo)
                        LineInput_Field_Aware += Chr(RawIn_Integer)
                    Case 13, 10 ' CR or LF
                        If inQuo Then
                            LineInput_Field_Aware += Chr(RawIn_Integer)
                        Else
                            eofFound = True
                            ' A CR followed by LF, or an LF followed by CR, counts as one break.
                            ' In "\r\n\r\n" the second CR is eaten here, so the next call meets
                            ' the lone LF and returns an empty line, which becomes a row with one
                            ' empty field.
                            If sr.Peek() = 10 Then sr.Read()
                            If sr.Peek() = 13 Then sr.Read()
                        End If
                    Case Else
                        Try 'THE try IS TO COVER AGAINST LEGACY CODE PAGE EURO VALUES
                            LineInput_Field_Aware += ChrW(RawIn_Integer)
                        Catch e
                        End Try
                End Select
            Else
                ' sr.peek returns an integer (-1) when all the data has been read
                eofFound = True
                ' If the stream ends before a line break, the text gathered so far is still
                ' returned with sr_EOF set. The read loop still stores it when it is not empty.
                sr_EOF = True
            End If
        Loop
    End Function

#Region " A d d r e s s "

    Private Sub _ResetArrays(ByVal Names As Boolean, ByVal Addresses As Boolean, ByVal Fields As Boolean)
        Dim i As Int32
        If Fields Then
            For i = 0 To 31
                ' -1 marks a slot as unmapped, and the readers here test for >= 0 before using a
                ' slot as a column index. Of the 32 data slots, this form reads 0 to 24.
                m_DataFields(i) = -1
            Next
        End If
        If Addresses Then
            For i = 0 To 5
                m_AddressFields(i) = -1
            Next
        End If
        If Names Then
            For i = 0 To 4
                m_NameFields(i) = -1
            Next
        End If

    End Sub

#End Region ' A d d r e s s

#Region " C o n t a c t "

    Private Function CreateContactsInPipeline() As cls_Pipeline
        Dim theField As Int32
        Dim theContact As cls_Contact
        Dim DefaultName As String
        Dim thePipe As New cls_Pipeline
        Dim i As Int32
        Dim theRow As DataRow
        Dim ContactName As String
        Dim j As Int32
        Dim LinkColumn As Int32
        Dim LinkName As String
        Dim theItem As ListViewItem
        Dim LinkValue As String

        If rawData Is Nothing Then Return thePipe
        If rawData.Tables(0).Rows.Count = 0 Then Return thePipe

        Me.Cursor = Cursors.WaitCursor
        PictureBox_Importing.Visible = True
        PictureBox_Ready.Visible = False
        DefaultName = Labels.DefaultValue(Labels.NameIndex)
        theContact = New cls_Contact
        ProgressBarX1.Maximum = rawData.Tables(0).Rows.Count + 1

        For Each theRow In rawData.Tables(0).Rows
            ' ProgressBarX1.Value also serves as the row counter. It must start at 0 so that it
            ' reads 1 on the first row, which the heading test below relies on when CheckBoxX1 is
            ' checked.
            ProgressBarX1.Value += 1
            PanelEx_Processing.Text = "Processing " + ProgressBarX1.Value.ToString + " of " + rawData.Tables(0).Rows.Count.ToString

            theContact = New cls_Contact
            ' Data fields
            For i = 0 To 19
                ' Slot i maps to Data(i + 1) because Data counts from 1. A slot of -1 leaves Data
                ' as cls_Contact set it, and a mapped DBNull stores "".
                theField = m_DataFields(i)
                If theField >= 0 Then
                    If Not IsDBNull(theRow(theField)) Then
                        theContact.Data(i + 1) = Trim(CStr(theRow(theField)))
                    Else
                        theContact.Data(i + 1) = ""
                    End If
                End If
            Next

            ' Build the contact name from its parts when no field is mapped to it
            If Labels.ContactIndex > 0 AndAlso m_DataFields(Labels.ContactIndex - 1) = -1 Then
                ' Labels.ContactIndex counts from 1, hence the -1 in the slot lookup. The name is
                ' built from its parts only when no column is mapped to that field directly.
                ContactName = _BuildName(m_NameFields, theRow)
                theContact.Data(Labels.ContactIndex) = ContactName
            End If

            ' Journals
            theField = m_DataFields(20)
            ' Slots 20 to 22 are the three journals. An unmapped journal is set to "", while a
            ' mapped DBNull keeps whatever cls_Contact started with.
            If theField >= 0 Then
                If Not IsDBNull(theRow(theField)) Then theContact.Journal = Trim(CStr(theRow(theField)))
            Else
                theContact.Journal = ""
            End If
            theField = m_DataFields(21)
            If theField >= 0 Then
                If Not IsDBNull(theRow(theField)) Then theContact.Journal1 = Trim(CStr(theRow(theField)))
            Else
                theContact.Journal1 = ""
            End If
            theField = m_DataFields(22)
            If theField >= 0 Then
                If Not IsDBNull(theRow(theField)) Then theContact.Journal2 = Trim(CStr(theRow(theField)))
            Else
                theContact.Journal2 = ""
            End If

            ' Sales owner
            theField = m_DataFields(23)
            If theField >= 0 Then
                If Not IsDBNull(theRow(theField)) Then theContact.SalesOwner = CStr(theRow(theField))
            End If

            ' Date created
            theField = m_DataFields(24)
            If theField >= 0 Then
                If Not IsDBNull(theRow(theField)) Then
                    ' A value that IsDate rejects leaves DateCreated unchanged instead of failing
                    ' the import.
                    If IsDate(theRow(theField)) Then theContact.DateCreated = CDate(theRow(theField))
                End If
            End If

            ' Address
            For j = 0 To 5
                If m_AddressFields(j) >= 0 Then
                    If Not IsDBNull(theRow(m_AddressFields(j))) Then theContact.Address(j) = Trim(CStr(theRow(m_AddressFields(j))))
                End If
            Next

            ' An empty name is replaced with the label default read before the loop.
            If theContact.Data(Labels.NameIndex).Length = 0 Then theContact.Data(Labels.NameIndex) = DefaultName

            ' Links
            If ListView_Links.Items.Count > 0 Then
                For Each theItem In ListView_Links.Items
                    ' Each link item holds the source column number in its text and the link name
                    ' in SubItems(1). Empty values add no link.
                    LinkColumn = CInt(theItem.Text)
                    LinkName = theItem.SubItems(1).Text
                    If Not IsDBNull(theRow(LinkColumn)) Then
                        LinkValue = Trim(CStr(theRow(LinkColumn)))
                        If LinkValue.Length > 0 Then theContact.Link_Add(LinkName, LinkValue)
                    End If
                Next
            End If

            ' Skip the first record when it holds the column headings
            If Not (ProgressBarX1.Value = 1 And CheckBoxX1.Checked) Then thePipe.Contacts.Add(theContact.ID, theContact)
        Next

        Me.Cursor = Cursors.Default
        PictureBox_Done.Visible = True
        PictureBox_Importing.Visible = False
        Return thePipe
    End Function

#Region " B u i l d  T h e  N a m e "

    Private Function _BuildName(ByVal NameArray As Int32(), ByVal TheRow As DataRow) As String

        Dim i As Int32
        Dim NameString As String
        Dim theField As Int32

        Dim ResultString As String = ""

        For i = 0 To 4
            theField = m_NameFields(i)
            If theField >= 0 Then
                ' Check for Null values
                If Not (TheRow.IsNull(theField)) Then
                    ' Add a comma when appropriate
                    If i = 4 Then
                        ' The fifth part is placed after a comma. Example: parts "Ann", "", "Lee",
                        ' unmapped, "PhD" give "Ann  Lee, PhD" before the replaces and "Ann Lee,
                        ' PhD" after.
                        NameString = CType(TheRow(theField), String)
                        If NameString.Length > 0 Then
                            ResultString = Trim(ResultString) + ", " + NameString + " "
                        End If
                    Else
                        ResultString = ResultString & TheRow(theField) & " "
                    End If
                End If
            End If
        Next

        ' Trim off leading and trailing spaces
        ResultString = Trim(ResultString)
        ' replace any double spaces with a single space
        ResultString = Replace(ResultString, "  ", " ")
        ' Each pass halves a run of spaces, rounding up, so three passes bring runs of up to eight
        ' spaces down to one.
        ResultString = Replace(ResultString, "  ", " ")
        ResultString = Replace(ResultString, "  ", " ")
        ' Check for NULL result (should never happen)
        If ResultString Is Nothing Then ResultString = ""

        Return ResultString
    End Function

    Private Function _BuildName(ByVal NameArray As Int32(), ByVal ExampleData As System.Collections.ArrayList) As String

        Dim i As Int32
        Dim NameString As String
        Dim theField As Int32

        Dim ResultString As String = ""

        For i = 0 To 4
            theField = m_NameFields(i)
            If theField >= 0 Then
                ' Add a comma when appropriate
                If i = 4 Then
                    ' Empty source fields are held in m_InputField as NoData, so the preview name
                    ' can show that marker, and the comma before it, where the imported name would
                    ' have nothing.
                    NameString = CType(ExampleData(theField), String)
                    If NameString.Length > 0 Then
                        ResultString = Trim(ResultString) + ", " + NameString + " "
                    End If
                Else
                    ResultString = ResultString & ExampleData(theField) & " "
                End If
            End If
        Next i

        ' Trim off leading and trailing spaces
        ResultString = Trim(ResultString)
        ' replace any double spaces with a single space
        ResultString = Replace(ResultString, "  ", " ")
        ResultString = Replace(ResultString, "  ", " ")
        ResultString = Replace(ResultString, "  ", " ")

        ' Check for NULL result (should never happen)
        If ResultString Is Nothing Then ResultString = ""

        Return ResultString
    End Function

#End Region ' B u i l d  T h e  N a m e

#End Region ' C o n t a c t

#Region " D a t a  F i e l d  L i s t s "

    Private Sub Display_Fields()
        Dim i As Int32
        Dim FieldText As String
        Dim LinkItem As ListViewItem
        Dim theItem As ListViewItem
        Dim NameText As String
        Dim j As Int32
        Dim k As Int32
        Dim LinkColumn As Int32

        ' Data fields
        ListView_Data.Items.Clear()
        For i = 1 To 20
            theItem = ListView_Data.Items.Add(i.ToString)
            theItem.SubItems.Add(Labels.Label(i))
            If m_DataFields(i - 1) >= 0 Then
                FieldText = CStr(m_InputField(m_DataFields(i - 1)))
            Else
                FieldText = ""
            End If
            theItem.SubItems.Add(FieldText)
        Next

        NameText = ""
        If Labels.ContactIndex > 0 Then
            If m_DataFields(Labels.ContactIndex - 1) = -1 Then
                NameText = _BuildName(m_NameFields, m_InputField)
                ' Rows 1 to 20 sit at list indices 0 to 19, so ContactIndex - 1 is the contact
                ' name row. The built name fills its text.
                theItem = ListView_Data.Items(Labels.ContactIndex - 1)
                theItem.SubItems(2).Text = NameText
            End If
        End If
        NameText = ""

        ' Rows 21 to 25 mirror slots 20 to 24: the three journals, the sales owner and the date
        ' created.
        theItem = ListView_Data.Items.Add((21).ToString)
        theItem.SubItems.Add("Journal")
        If m_DataFields(20) >= 0 Then
            FieldText = CStr(m_InputField(m_DataFields(20)))
        Else
            FieldText = ""
        End If
        theItem.SubItems.Add(FieldText)

        theItem = ListView_Data.Items.Add((22).ToString)
        theItem.SubItems.Add(Labels.Journal1Name)
        If m_DataFields(21) >= 0 Then
            FieldText = CStr(m_InputField(m_DataFields(21)))
        Else
            FieldText = ""
        End If
        theItem.SubItems.Add(FieldText)

        theItem = ListView_Data.Items.Add((23).ToString)
        theItem.SubItems.Add(Labels.Journal2Name)
        If m_DataFields(22) >= 0 Then
            FieldText = CStr(m_InputField(m_DataFields(22)))
        Else
            FieldText = ""
        End If
        theItem.SubItems.Add(FieldText)

        theItem = ListView_Data.Items.Add((24).ToString)
        theItem.SubItems.Add("SalesOwner")
        If m_DataFields(23) >= 0 Then
            FieldText = CStr(m_InputField(m_DataFields(23)))
        Else
            FieldText = ""
        End If
        theItem.SubItems.Add(FieldText)

        theItem = ListView_Data.Items.Add((25).ToString)
        theItem.SubItems.Add("Date Created")
        If m_DataFields(24) >= 0 Then
            FieldText = CStr(m_InputField(m_DataFields(24)))
        Else
            FieldText = ""
        End If
        theItem.SubItems.Add(FieldText)

        ' Address fields
        ListView_Addresses.Items.Clear()
        ' An AddressIndex of 0 means there is no address field. The list then shows a single
        ' "None" row and both address controls are disabled.
        If Labels.AddressIndex > 0 Then
            For j = 0 To 5
                theItem = ListView_Addresses.Items.Add((j + 1).ToString)
                theItem.SubItems.Add(m_address.Label(j))
                If m_AddressFields(j) >= 0 Then
                    FieldText = CStr(m_InputField(m_AddressFields(j)))
                Else
                    FieldText = ""
                End If
                theItem.SubItems.Add(FieldText)
            Next
        Else
            theItem = ListView_Addresses.Items.Add("0")
            theItem.SubItems.Add("None")
            ListView_Addresses.Enabled = False
            ListBox_Address.Enabled = False
        End If

        ' Name fields
        ListView_Name.Items.Clear()
        If Labels.ContactIndex > 0 Then
            NameText = Labels.Label(Labels.ContactIndex)
            ListView_Name.Columns(1).Text = NameText
            For k = 0 To 4
                theItem = ListView_Name.Items.Add((k + 1).ToString)
                theItem.SubItems.Add(m_address.NameLabel(k))
                If m_NameFields(k) >= 0 Then
                    FieldText = CStr(m_InputField(m_NameFields(k)))
                Else
                    FieldText = ""
                End If
                theItem.SubItems.Add(FieldText)
            Next
        Else
            theItem = ListView_Name.Items.Add("0")
            theItem.SubItems.Add("None")
            ListView_Name.Enabled = False
            ListBox_Names.Enabled = False
        End If

        ' Link fields
        For Each LinkItem In ListView_Links.Items
            ' Link items are not rebuilt here; only their preview text changes. Each stored column
            ' number must exist in m_InputField.
            LinkColumn = CInt(LinkItem.Text)
            LinkItem.SubItems(2).Text = CStr(m_InputField(LinkColumn))
        Next

    End Sub

    Private Function _BuildAddressString(ByVal AddressParts As Int32(), ByVal ExampleData As System.Collections.ArrayList) As String
        ' This function creates an example of the address
        Dim AddressString As String = ""
        Dim i As Int32
        Dim AddressItem As String
        For i = 0 To 5
            If AddressParts(i) >= 0 Then
                ' A part mapped to an empty field shows as NoData, and unmapped parts are left
                ' out. Example: "1 Main St", an empty field and "Springfield" join as "1 Main St+"
                ' & NoData & "+Springfield".
                AddressItem = ExampleData(AddressParts(i))
                AddressItem = Trim(AddressItem)
                If AddressItem.Length = 0 Then AddressItem = NoData
            Else
                AddressItem = ""
            End If
            If AddressItem.Length > 0 Then AddressString += AddressItem + "+"
        Next
        ' Drops the trailing "+" that the loop leaves.
        If AddressString.Length > 0 Then AddressString = Strings.Left(AddressString, AddressString.Length - 1)

        Return AddressString
    End Function

    Private Sub _Fill_InputField_List(ByVal DataRowIndex As Int32)
        ' This routine builds a list of the input fields from the selected row
        Dim i As Int32
        Dim theRowText As DataRow
        Dim s As String
        Dim RecordCount As Int32
        Dim infoText As String

        If rawData Is Nothing Then Exit Sub
        If rawData.Tables.Count = 0 Then Exit Sub
        ' An index out of range returns without touching the lists, so the record already shown
        ' stays on screen.
        If DataRowIndex < 0 Then Exit Sub
        If DataRowIndex > rawData.Tables(0).Rows.Count - 1 Then Exit Sub

        ' Clear the collection of input field names
        ' Input Field List (IFL) {text from the source file}
        m_InputField = New ArrayList
        ListBox_Data.Items.Clear()
        ListBox_Names.Items.Clear()
        ListBox_Address.Items.Clear()
        ListBox_Link.Items.Clear()
        theRowText = rawData.Tables(0).Rows(DataRowIndex)

        For i = 0 To rawData.Tables(0).Columns.Count - 1
            s = theRowText.Item(i).ToString
            ' Remove any leading or trailing space
            s = Trim(s)
            ' If the field has no data then enter "(No Data)" as an indicator
            If s.Length = 0 Then
                s = NoData
            End If

            ' Add the item to the Input Field List (IFL)
            m_InputField.Add(s)
            ListBox_Data.Items.Add(s)
            ListBox_Names.Items.Add(s)
            ListBox_Address.Items.Add(s)
            ListBox_Link.Items.Add(s)
        Next

        ' The display counts from 1, so index 0 shows "1 of N".
        RecordCount = DataRowIndex + 1
        infoText = RecordCount.ToString + " of " + rawData.Tables(0).Rows.Count.ToString
        lbl_Record_Info.Text = infoText
        lbl_Record_AddressIndex.Text = infoText
        lbl_Record_NameIndex.Text = infoText
        lbl_Record_LinkIndex.Text = infoText

        ' Kept so that the record shown can be found again later.
        m_RecordIndex = DataRowIndex

    End Sub

#End Region ' D a t a  F i e l d  L i s t s

    Private Sub _Reset_InputFields(ByVal Names As Boolean, ByVal Addresses As Boolean, ByVal Fields As Boolean)
        If Names Then
            ' When more than one flag is set, focus ends on the last list handled, which is
            ' ListView_Data whenever Fields is set.
            ActiveControl = ListView_Name
            ListBox_Names.SelectedItem = Nothing
        End If
        If Addresses Then
            ActiveControl = ListView_Addresses
            ListBox_Address.SelectedItem = Nothing
        End If
        If Fields Then
            Me.ActiveControl = ListView_Data
            ListBox_Data.SelectedItem = Nothing
        End If

    End Sub

    Private Sub form_Import_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Wizard1.FooterStyle.BackColor = GroupPanel_ImportFrom.Style.BackColor
        Wizard1.FooterStyle.BackColor2 = GroupPanel_ImportFrom.Style.BackColor2

        ' Resetting first marks every slot unmapped, so Display_Fields reads no source column
        ' before a file is loaded.
        _ResetArrays(True, True, True)

        ' Use a dummy ("empty") line for a reference point
        m_InputField.Add("")

        ' File Import Source Filename
        ' The information below is based on the import file
        ' Get the filename and the Fields from the import file
        Display_Fields()

    End Sub

    Private Sub Wizard1_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Me.Close()
    End Sub

    Private Sub Wizard1_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Me.Cursor = Cursors.WaitCursor

        If ImportingContacts Then
            ' CreateContactsInPipeline returns an empty pipeline instead of Nothing when there is
            ' no data, so Location can be set without a check.
            m_Pipe = CreateContactsInPipeline()
        Else
            m_Pipe = CreateOpportunitiesInPipeline()
        End If
        m_Pipe.Location = txt_File_DestinationName.Text

        ' Fills the bar even when rows were skipped or nothing was created.
        ProgressBarX1.Value = ProgressBarX1.Maximum
        PanelEx_Processing.Text = "Updating. Please wait."

        ' Update (merge) or replace?
        If m_Pipe.Opportunities.Count > 0 Or m_Pipe.Contacts.Count > 0 Then
            ' Reached only when something was created. Either way, the form closes below.
            If rdo_File_Destination_New.Checked Then
                RaiseEvent Pipeline_New(m_Pipe)
            Else
                RaiseEvent Pipeline_Merge(m_Pipe)
            End If
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub rbtn_File_Destimation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The New option is selected before the dialog opens, so it stays selected even if the
        ' dialog is cancelled.
        rdo_File_Destination_New.Checked = True
        '-----( Open Dialog Box )-----
        Dim OpenDialog1 As New OpenFileDialog
        OpenDialog1.Filter = "Desktop Sales Manager Sales Pipelines (*.XML)|*.xml|All files (*.*)|*.*"
        OpenDialog1.Title = "O p e n  S a l e s  P i p e l i n e..."
        ' CheckFileExists is off so that the name of a pipeline that does not exist yet can be
        ' entered.
        OpenDialog1.CheckFileExists = False
        OpenDialog1.CheckPathExists = True
        OpenDialog1.ValidateNames = True
        OpenDialog1.AddExtension = True
        OpenDialog1.Multiselect = False

        If OpenDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        txt_File_DestinationName.Text = OpenDialog1.FileName

    End Sub

#End Region ' W i z a r d  -  F i l e  I m p o r t

End Class
End Namespace
