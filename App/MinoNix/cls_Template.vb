' Holds one record template: field definitions keyed by field index, plus a small set of
' template-wide text values keyed by TemplateIndexes. It moves both to and from a typed dataset
' and an XML file in the user's Templates folder. A Set...FieldProperties method clears both
' collections and fills them with the built-in contact, deal or appointment definitions, while
' FromDataSet merges definitions read from a dataset and tops up the user-defined slots.
' Add2TemplateDataSet turns both collections into text rows, Install writes such a dataset to the
' installed file, and LoadInstalledTemplate reads it back. Most indexed properties are thin
' getters and setters over FieldProperties that return an empty or default value for an index with
' no entry.
Imports System.IO
Imports System.Drawing.Color

Namespace MinoNix
''' <summary>
''' Each instance holds one template at a time. ClearProperties and the Set...FieldProperties
''' methods empty both collections before refilling them, whereas FromDataSet adds to
''' FieldProperties without clearing it.
''' </summary>
Public Class cls_Template
    ''' <summary>
    ''' Field definitions as cls_FieldProperty objects keyed by their Index as a string, so a field
    ''' with Index 112 lives under the key "112" and every Contains, lookup and Remove uses
    ''' Index.ToString. Enumeration follows insertion order, which sets the order of saved rows,
    ''' exported lines and first matches in label searches.
    ''' </summary>
    Public FieldProperties As New Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' Template-wide values as cls_TemplateInfoItem objects keyed by a TemplateIndexes value as a
    ''' string. Every writer removes an existing key before adding, so each key holds at most one
    ''' item.
    ''' </summary>
    Public TemplateProperties As New Microsoft.VisualBasic.Collection
    Public Const FileExtension As String = ".template"
    ''' <summary>
    ''' Fixed file name of the installed template; InstalledTemplateFilename joins it to the user's
    ''' Templates folder.
    ''' </summary>
    Public Const WorkingTemplateName As String = "template.template"
    ''' <summary>
    ''' Highest field index that index-based searches consider: Name2Index counts down from it and
    ''' LabelRestricted limits its index to it.
    ''' </summary>
    Public Const FieldCount As Integer = 300
    Public ContactColor As Color = MintCream
    Public DealColor As Color = AliceBlue
    Public TaskColor As Color = Azure
    ''' <summary>
    ''' Message from the last failure in LoadInstalledTemplate, Install or ExportToCSVFile. Only
    ''' Install clears it at the start, so after a successful load or export it can still hold an
    ''' earlier message.
    ''' </summary>
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' Source of the country choices and the region-to-name lookup for the contact Country field.
    ''' SetContactFieldProperties calls Countries_Setup on it before reading CountryNames or
    ''' DelimitedCountryList.
    ''' </summary>
    Private m_address As New cls_Address()

    ''' <summary>
    ''' Keys for TemplateProperties: the numeric value converted to a string is the collection key,
    ''' and it is also stored as the item's Index, so FromDataSet can key the item again after
    ''' parsing it back.
    ''' </summary>
    Public Enum TemplateIndexes
        TemplateName = 1
        TemplateVersion = 2
        TabContactLabel1 = 3
        TabContactLabel2 = 4
        TabContactLabel3 = 5
        TabContactLabel4 = 6
        TabDealLabel1 = 7
        TabDealLabel2 = 8
        TabDealLabel3 = 9
        TabDealLabel4 = 10
        ContactLabel = 11
        DealLabel = 12
        HelpURL = 13
    End Enum

    '======================================================================
    Public Function ContactMailFields() As ArrayList
        ' Builds a new list on every call, so a caller may change it freely. Entries are
        ' Properties_Contact values in a fixed order: name parts, then company and job title, then
        ' primary phone, email and the postal address lines.
        ContactMailFields = New ArrayList
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.Salutation)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.First)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.Middle)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.Surname)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.Suffix)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.Company)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.JobTitle)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryCity)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode)
        ContactMailFields.Add(cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry)
    End Function

    '======================================================================
    Public Function InstalledTemplateFilename() As String
        ' Joins the current user's Templates special folder with WorkingTemplateName. Install
        ' writes to this path and LoadInstalledTemplate reads from it, so the two always agree on
        ' one file.
        InstalledTemplateFilename = Environment.GetFolderPath(Environment.SpecialFolder.Templates) + "/" + WorkingTemplateName
    End Function

    '======================================================================
    Public Function LoadInstalledTemplate(ByRef Dataset2BLoaded As dataset_Template_10) As Boolean
        ' Succeeds unless reading fails: a missing file is not an error and gives True with an
        ' empty dataset.
        LoadInstalledTemplate = True
        ' The ByRef argument is replaced by a fresh dataset before any reading, so whatever the
        ' caller passed in is discarded, even when the load then fails.
        Dataset2BLoaded = New dataset_Template_10
        Dim FilePath As String = InstalledTemplateFilename()
        If File.Exists(FilePath) Then
            Try
                ' ReadXml fills the typed dataset's F and T tables from the file. Any exception,
                ' such as malformed XML or a locked file, becomes a False result with its message
                ' kept in ErrorMessage.
                Dataset2BLoaded.ReadXml(FilePath)
            Catch ex As Exception
                ErrorMessage = ex.Message
                Return False
            End Try
        End If
        Beep()
        Return True
    End Function
    '=======================================================================
    Public Function Install(ByVal TheOtherTemplate As cls_Template) As Boolean
        ' Merges two templates into one dataset. This template's field and template rows go in
        ' first, then the other template's, and the combined dataset is written through the
        ' dataset overload of Install.
        Dim NewTemplatedataset As dataset_Template_10 = New dataset_Template_10
        Me.Add2TemplateDataSet(NewTemplatedataset, True)
        ' Rows from the second template are appended, not merged, so a field index present in both
        ' templates is written twice. When reloaded, FromDataSet keeps the first field row, which
        ' is this template's, but for template properties the later row, the other template's,
        ' replaces the earlier one.
        TheOtherTemplate.Add2TemplateDataSet(NewTemplatedataset, True)
        Return Me.Install(NewTemplatedataset)
    End Function

    ''' <summary>
    ''' Writes a ready-made dataset as the installed template, replacing any earlier file at
    ''' InstalledTemplateFilename.
    ''' </summary>
    Public Function Install(ByVal TheTemplatedataset As dataset_Template_10) As Boolean
        ' The result stays True unless a step below fails. ErrorMessage is cleared first, so a
        ' stale message cannot be mistaken for one from this call.
        Install = True
        ErrorMessage = ""
        Dim FilePath As String = InstalledTemplateFilename()
        ' The existing file is deleted first so the new content replaces it entirely. If deletion
        ' fails, the method returns False before writing and the old file stays in place.
        If File.Exists(FilePath) Then
            Try
                File.Delete(FilePath)
            Catch ex As Exception
                ErrorMessage = "Error removing " & FilePath & vbCrLf & "Error: " & ex.Message
                Return False
            End Try
        End If
        Try
            ' Writes every table of the dataset as XML to the path LoadInstalledTemplate reads. A
            ' write failure returns False, with both the path and the exception message in
            ' ErrorMessage.
            TheTemplatedataset.WriteXml(FilePath)
        Catch ex As Exception
            ErrorMessage = "Error installing " & FilePath & vbCrLf & "Error: " & ex.Message
            Return False
        End Try
    End Function


    '=======================================================================
    Public Function SortedColumns() As ArrayList
        ' Returns a new ArrayList of the cls_FieldProperty objects held in FieldProperties,
        ' ordered by cls_FieldPropertyWeightComparer. Sorting the list leaves FieldProperties in
        ' its own insertion order.
        Dim TheArrayList As New ArrayList
        Dim TheOriginal As cls_FieldProperty
        Dim TheItem As cls_FieldProperty
        For Each TheOriginal In Me.FieldProperties
            TheItem = New cls_FieldProperty
            ' The list receives the collection's own object, not a copy, so changes made through
            ' the sorted list show up in this template.
            TheItem = TheOriginal
            TheArrayList.Add(TheItem)
        Next
        TheArrayList.Sort(New cls_FieldPropertyWeightComparer)
        Return TheArrayList
    End Function

    '=======================================================================
    Public Function SortedFieldPropertiesByIndex() As ArrayList
        ' Same pattern as SortedColumns but ordered by cls_FieldPropertyIndexComparer. This gives
        ' index order regardless of insertion order; for example, the appointment set adds 106
        ' before 105.
        Dim TheArrayList As New ArrayList
        Dim TheOriginal As cls_FieldProperty
        Dim TheItem As cls_FieldProperty
        For Each TheOriginal In Me.FieldProperties
            TheItem = New cls_FieldProperty
            TheItem = TheOriginal
            TheArrayList.Add(TheItem)
        Next
        TheArrayList.Sort(New cls_FieldPropertyIndexComparer)
        Return TheArrayList
    End Function

    '=======================================================================
    Public Function SortedFieldPropertiesByLabel() As ArrayList
        ' Same pattern again, this time ordered by cls_FieldPropertyLabelComparer.
        Dim TheArrayList As New ArrayList
        Dim TheOriginal As cls_FieldProperty
        Dim TheItem As cls_FieldProperty
        For Each TheOriginal In Me.FieldProperties
            TheItem = New cls_FieldProperty
            TheItem = TheOriginal
            TheArrayList.Add(TheItem)
        Next
        TheArrayList.Sort(New cls_FieldPropertyLabelComparer)
        Return TheArrayList
    End Function

    '=======================================================================
    Default Public Property TemplateProperty(ByVal index As Integer) As String
        Get
            ' Default property: reading Me(TemplateIndexes.HelpURL) looks up the item stored under
            ' key "13" and returns its Value. An index with no entry reads as an empty string.
            Dim value As String = String.Empty
            If TemplateProperties.Contains(index.ToString) Then
                Dim TheTemplatePropertyInfo As New cls_TemplateInfoItem
                TheTemplatePropertyInfo = CType(TemplateProperties(index.ToString), cls_TemplateInfoItem)
                value = TheTemplatePropertyInfo.Value
            End If
            Return value
        End Get
        Set(ByVal value As String)
            ' Collection items cannot be updated by key, so an existing item is removed and a new
            ' one added, which keeps one item per key. The replaced item moves to the end of the
            ' enumeration order, and that order is the order in which Add2TemplateDataSet writes
            ' rows.
            If TemplateProperties.Contains(index.ToString) Then
                TemplateProperties.Remove(index.ToString)
            End If
            Dim TheTemplatePropertyInfo As New cls_TemplateInfoItem
            TheTemplatePropertyInfo.Index = index
            TheTemplatePropertyInfo.Value = value
            TemplateProperties.Add(TheTemplatePropertyInfo, index.ToString)
        End Set
    End Property

    '======================================================================
    Friend Property TemplateName() As String
        Get
            ' TemplateName and TemplateVersion are Friend, so only this assembly reaches them.
            ' Both read through the default property and write through _AddTemplateProperty.
            Return TemplateProperty(TemplateIndexes.TemplateName)
        End Get
        Set(ByVal value As String)
            _AddTemplateProperty(TemplateIndexes.TemplateName, value)
        End Set
    End Property

    '======================================================================
    Friend Property TemplateVersion() As String
        Get
            Return TemplateProperty(TemplateIndexes.TemplateVersion)
        End Get
        Set(ByVal value As String)
            _AddTemplateProperty(TemplateIndexes.TemplateVersion, value)
        End Set
    End Property

    '======================================================================
    Public Property LabelForDeals() As String
        Get
            ' Falls back to "Deals" when no DealLabel is stored or the stored one is empty. The
            ' appointment set, for example, never sets DealLabel, yet it still yields a usable
            ' label.
            LabelForDeals = "Deals"
            If TemplateProperty(TemplateIndexes.DealLabel).Length > 0 Then
                LabelForDeals = TemplateProperty(TemplateIndexes.DealLabel)
            End If
            Return LabelForDeals

        End Get
        Set(ByVal value As String)
            _AddTemplateProperty(TemplateIndexes.DealLabel, value)
        End Set
    End Property

    '======================================================================
    Public Property LabelForContacts() As String
        Get
            ' Same fallback as LabelForDeals, using "Contacts". The result is returned through the
            ' property name itself.
            LabelForContacts = "Contacts"
            If TemplateProperty(TemplateIndexes.ContactLabel).Length > 0 Then
                LabelForContacts = TemplateProperty(TemplateIndexes.ContactLabel)
            End If
        End Get
        Set(ByVal value As String)
            _AddTemplateProperty(TemplateIndexes.ContactLabel, value)
        End Set
    End Property

    '======================================================================
    Public Property HelpURL() As String
        Get
            ' No fallback here: an unset HelpURL reads as an empty string, which is the state
            ' after SetAppointTasklFieldProperties.
            Return TemplateProperty(TemplateIndexes.HelpURL)
        End Get
        Set(ByVal value As String)
            _AddTemplateProperty(TemplateIndexes.HelpURL, value)
        End Set
    End Property

    '======================================================================
    Public ReadOnly Property Tag(ByVal Index As Integer) As String
        Get
            ' A field's Tag, or an empty string when no field has this index.
            Dim TheCookie As String = ""
            If FieldProperties.Contains(Index.ToString) Then
                TheCookie = CType(FieldProperties(Index.ToString), cls_FieldProperty).Tag
            End If
            Return TheCookie
        End Get
    End Property

    '======================================================================
    Public Function Summary_html(Optional ByVal FullVersion As Boolean = False,
                           Optional ByVal IsFirstLine As Boolean = False)
        ' Emits the name and version lines only when at least one template property exists; an
        ' empty template yields an empty string. Neither optional argument changes the output, and
        ' a missing name or version reaches common.g.Summary_Line as an empty string.
        Dim TheSummary As String = ""
        If TemplateProperties.Count > 0 Then
            TheSummary = common.g.Summary_Line("Template", TemplateProperty(TemplateIndexes.TemplateName), True)
            TheSummary += common.g.Summary_Line("Version", TemplateProperty(TemplateIndexes.TemplateVersion), True)
        End If
        Return TheSummary
    End Function

    '======================================================================
    Public Function GetFieldProperty(ByVal Label As String) As cls_FieldProperty
        ' Linear search in insertion order for the first field whose Label exactly equals the
        ' given text, case included. An empty label returns Nothing without searching, and so does
        ' no match.
        GetFieldProperty = Nothing
        If Label.Length > 0 Then
            For Each TheFieldProperty As cls_FieldProperty In FieldProperties
                If Label = TheFieldProperty.Label Then
                    Return TheFieldProperty
                End If
            Next
        End If
        Return GetFieldProperty
    End Function

    '======================================================================
    Public Function Name2Index(ByVal theColumnName As String) As Integer
        ' Checks indexes from FieldCount (300) down to 1 through the Label property, so when two
        ' fields share a label the higher index wins. For the deal set, "Other" is found after
        ' checking 300 down to 212 and returns 211. No match returns 0.
        Dim TheIndex As Integer = FieldCount
        Do
            If theColumnName = Label(TheIndex) Then
                Return TheIndex
            End If
            TheIndex = TheIndex - 1
        Loop While TheIndex >= 1
        Return 0
    End Function
    '======================================================================
    Public Function ExportToCSVFile(Path As String) As Boolean
        ' A blank or whitespace-only path returns False without setting ErrorMessage. Otherwise
        ' the file is replaced and each field definition is written on its own line.
        ExportToCSVFile = False
        If Not String.IsNullOrWhiteSpace(Path) Then
            Try
                ' Deleting an existing file first means OpenMode.Output starts from nothing. A
                ' failure here, or in opening or writing, lands in the outer Catch.
                If IO.File.Exists(Path) Then
                    File.Delete(Path)
                End If
                Dim sw As Integer
                ' FreeFile supplies an unused VB file number. The inner Finally closes it even
                ' when a write throws, and the outer Catch then records the error and returns
                ' False.
                sw = FreeFile()
                FileOpen(sw, Path, OpenMode.Output, OpenAccess.Write)
                Try
                    Dim TheFieldProperty As cls_FieldProperty
                    For Each TheFieldProperty In FieldProperties
                        ' The VB runtime's WriteLine writes the string in double quotes followed
                        ' by a line break, giving one line per field in insertion order. The text
                        ' of each line comes from cls_FieldProperty.ToString.
                        WriteLine(sw, TheFieldProperty.ToString)
                    Next
                Finally
                    FileClose(sw)
                End Try
            Catch ex As Exception
                ErrorMessage = ex.Message
                Return False
            End Try
            ' Reached only when every write and the close have succeeded.
            ExportToCSVFile = True
        End If
    End Function
    '======================================================================
    Public Property DelimitedList(ByVal Index As Integer) As String
        Get
            ' An unknown index reads as an empty string. This setter and the setters of the other
            ' per-index properties below do nothing for an unknown index, so they never create a
            ' field; only _addFieldProperty and FromDataSet add fields.
            DelimitedList = ""
            If FieldProperties.Contains(Index.ToString) Then
                DelimitedList = CType(FieldProperties(Index.ToString), cls_FieldProperty).DelimitedList
            End If
            Return DelimitedList
        End Get
        Set(ByVal value As String)
            If FieldProperties.Contains(Index.ToString) Then
                CType(FieldProperties(Index.ToString), cls_FieldProperty).DelimitedList = value
            End If
        End Set
    End Property

    '======================================================================
    Public Property DefaultValue(ByVal index As Integer) As String
        Get
            ' Same pattern as DelimitedList: an unknown index reads empty, and setting an unknown
            ' index is ignored.
            DefaultValue = ""
            If FieldProperties.Contains(index.ToString) Then
                DefaultValue = CType(FieldProperties(index.ToString), cls_FieldProperty).DefaultValue
            End If
            Return DefaultValue
        End Get
        Set(ByVal value As String)
            If FieldProperties.Contains(index.ToString) Then
                CType(FieldProperties(index.ToString), cls_FieldProperty).DefaultValue = value
            End If
        End Set
    End Property

    '======================================================================
    Public ReadOnly Property IndexFromLabel(ByVal findLabel As String) As Integer
        Get
            ' Returns the stored Index of the first field, in insertion order, whose label equals
            ' findLabel. Unlike Name2Index, it returns the earliest-added match rather than the
            ' highest index, and it is not limited to 1..FieldCount. No match returns 0.
            IndexFromLabel = 0
            For Each field As cls_FieldProperty In FieldProperties
                ' Fields with an empty label are never matched, so an empty findLabel always gives
                ' 0.
                If field.Label = findLabel And
                    field.Label.Length > 0 Then
                    Return field.Index
                End If
            Next
            IndexFromLabel = 0
            Return IndexFromLabel
        End Get
    End Property


    '======================================================================
    Public Property IsAColumn(ByVal index As Integer) As Boolean
        Get
            ' The field's VisibleAsColumn flag; an unknown index reads False.
            IsAColumn = False
            If FieldProperties.Contains(index.ToString) Then
                IsAColumn = CType(FieldProperties(index.ToString), cls_FieldProperty).VisibleAsColumn
            End If
            Return IsAColumn
        End Get
        Set(ByVal value As Boolean)
            If FieldProperties.Contains(index.ToString) Then
                CType(FieldProperties(index.ToString), cls_FieldProperty).VisibleAsColumn = value
            End If
        End Set
    End Property

    '======================================================================
    Public Property Label(ByVal Index As Integer) As String
        Get
            ' Backs Name2Index and LabelRestricted; an unknown index reads as an empty string.
            Label = ""
            If FieldProperties.Contains(Index.ToString) Then
                Label = CType(FieldProperties(Index.ToString), cls_FieldProperty).Label
            End If
            Return Label
        End Get
        Set(ByVal value As String)
            If FieldProperties.Contains(Index.ToString) Then
                CType(FieldProperties(Index.ToString), cls_FieldProperty).Label = value
            End If
        End Set
    End Property

    '======================================================================
    Public Property Type(ByVal Index As Integer) As cls_FieldProperty.TypeOfField
        Get
            ' For an unknown index the result stays Nothing, which for an enum is its zero value,
            ' whichever TypeOfField member that happens to be.
            Type = Nothing
            If FieldProperties.Contains(Index.ToString) Then
                Type = CType(FieldProperties(Index.ToString), cls_FieldProperty).Type
            End If
            Return Type
        End Get
        Set(ByVal value As cls_FieldProperty.TypeOfField)
            If FieldProperties.Contains(Index.ToString) Then
                CType(FieldProperties(Index.ToString), cls_FieldProperty).Type = value
            End If
        End Set
    End Property

    '======================================================================
    Public ReadOnly Property Validation(ByVal Index As Integer) As cls_FieldProperty.ValidationMethod
        Get
            ' For an unknown index this returns ValidationMethod.None.
            Validation = cls_FieldProperty.ValidationMethod.None
            If FieldProperties.Contains(Index.ToString) Then
                Validation = CType(FieldProperties(Index.ToString), cls_FieldProperty).Validation
            End If
            Return Validation
        End Get
    End Property

    '======================================================================
    Public Property TypeByString(ByVal Index As Integer) As String
        Get
            ' The field type in the string form held by StringType; an unknown index reads empty.
            TypeByString = ""
            If FieldProperties.Contains(Index.ToString) Then
                TypeByString = CType(FieldProperties(Index.ToString), cls_FieldProperty).StringType
            End If
            Return TypeByString
        End Get
        Set(ByVal value As String)
            If FieldProperties.Contains(Index.ToString) Then
                CType(FieldProperties(Index.ToString), cls_FieldProperty).StringType = value
            End If
        End Set
    End Property

    '======================================================================
    Public ReadOnly Property LabelRestricted(ByVal Index As Integer,
                                             ByVal IsDeal As Boolean,
                                             ByVal Omitname As Boolean,
                                             ByVal OmitJournals As Boolean,
                                             ByVal OmitKeywords As Boolean,
                                             ByVal OmitLinks As Boolean) As String
        Get
            ' Returns a field's label unless one of the omit options hides it. An index below 1
            ' reads the label of field 1. The omit checks compare the Index argument as passed in,
            ' not TheIndex.
            Dim TheIndex As Integer = Index
            If TheIndex < 1 Then
                TheIndex = 1
            End If
            If TheIndex > FieldCount Then
                Index = FieldCount
            End If

            Dim TheLabel As String = Label(TheIndex)
            ' Only a non-empty label can be hidden; a missing field already comes back empty.
            If TheLabel.Length > 0 Then
                ' Deal and contact templates put the same kinds of field at different indexes, so
                ' each branch has its own numbers. Deals use 110 for links and 104, 108 and 109
                ' for journals; contacts use 132 for links and 114, 130 and 131 for journals. Name
                ' (1) and Keywords (133) are common to both.
                If IsDeal Then
                    If Omitname And Index = 1 Then
                        TheLabel = ""
                    End If
                    If OmitKeywords And Index = 133 Then
                        TheLabel = ""
                    End If
                    If OmitLinks And Index = 110 Then
                        TheLabel = ""
                    End If
                    ' Example: a deal call with Index 108 and OmitJournals True returns an empty
                    ' string, even though field 108 is labelled "Research".
                    If OmitJournals And (Index = 104 Or
                        Index = 108 Or Index = 109) Then
                        TheLabel = ""
                    End If
                Else
                    If Omitname And Index = 1 Then
                        TheLabel = ""
                    End If
                    If OmitKeywords And Index = 133 Then
                        TheLabel = ""
                    End If
                    If OmitLinks And Index = 132 Then
                        TheLabel = ""
                    End If
                    If OmitJournals And (Index = 114 Or
                         Index = 130 Or Index = 131) Then
                        TheLabel = ""
                    End If
                End If

            End If
            Return TheLabel
        End Get
    End Property

    '======================================================================
    Public Sub Add2TemplateDataSet(ByRef TheTemplateDataset As dataset_Template_10,
                                   ByVal AddTemplateProperties As Boolean)
        ' Appends rows to the given dataset's F and T tables without clearing them. Calling it
        ' twice on one dataset, as Install(cls_Template) does with two templates, accumulates both
        ' sets of rows.
        Dim Fielddatarow As dataset_Template_10.FRow

        If FieldProperties.Count > 0 Then
            Dim TheField As cls_FieldProperty
            For Each TheField In FieldProperties
                ' Fields with an Index of 0 or less are not written, so they do not survive a save
                ' and reload.
                If TheField.Index > 0 Then
                    Fielddatarow = TheTemplateDataset.F.NewFRow
                    ' Each field becomes one row whose V column holds cls_FieldProperty.ToString;
                    ' FromDataSet reverses this with FromString.
                    Fielddatarow.V = TheField.ToString
                    TheTemplateDataset.F.Rows.Add(Fielddatarow)
                End If
            Next
        End If
        ' Template properties are written only when requested, and only non-empty values. A
        ' property set to "" is therefore absent after reloading and reads back as empty or as its
        ' fallback.
        If TemplateProperties.Count > 0 And AddTemplateProperties = True Then
            Dim TheTemplateInfo As cls_TemplateInfoItem
            For Each TheTemplateInfo In TemplateProperties
                If TheTemplateInfo.Value.Length > 0 Then
                    Dim Templatedatarow As dataset_Template_10.TRow
                    Templatedatarow = TheTemplateDataset.T.NewTRow
                    Templatedatarow.V = TheTemplateInfo.ToString
                    TheTemplateDataset.T.Rows.Add(Templatedatarow)
                End If
            Next
        End If
    End Sub

    '======================================================================
    Public Sub FromDataSet(ByVal TheTemplateDataSet As dataset_Template_10,
                            ByVal LoadDeals As Boolean,
                            ByVal LoadContacts As Boolean)

        ' Adds field definitions from the F rows to whatever FieldProperties already holds. The
        ' collection is not cleared, so calling a Set...FieldProperties method first and then this
        ' one merges the two, with definitions already present winning.
        For Each TheFdr As dataset_Template_10.FRow In TheTemplateDataSet.F
            Dim TheFieldProperties As New cls_FieldProperty
            ' Rows with a null V are skipped; every other row's text is parsed by FromString.
            If TheFdr.IsVNull = False Then
                TheFieldProperties.FromString(TheFdr.V)
                ' A field is taken when it is a deal and deals are wanted, otherwise when it is a
                ' contact and contacts are wanted. The key is the index alone, so the first row
                ' for an index is kept and later rows with that index, deal or contact, are
                ' dropped. With both flags set, a deal field 201 read first keeps a contact field
                ' 201 out.
                If TheFieldProperties.IsDeal And LoadDeals Then
                    If FieldProperties.Contains(TheFieldProperties.Index.ToString) = False Then
                        FieldProperties.Add(TheFieldProperties, TheFieldProperties.Index.ToString)
                    End If
                ElseIf TheFieldProperties.IsContact And LoadContacts Then
                    If FieldProperties.Contains(TheFieldProperties.Index.ToString) = False Then
                        FieldProperties.Add(TheFieldProperties, TheFieldProperties.Index.ToString)
                    End If
                End If
            End If
        Next
        ' The user-defined slots are topped up after reading. _addFieldProperty skips keys already
        ' present, so only the slots the dataset left empty (221 to 230 for deals, 201 to 210 for
        ' contacts) receive the default "User n" definitions.
        If LoadDeals Then
            AddUserDefinedDealFields()
        End If
        If LoadContacts Then
            AddUserDefinedContactFields()
        End If
        ' Unlike fields, template properties are replaced wholesale. The collection is emptied and
        ' rebuilt from the T rows, and when an index repeats, the later row replaces the earlier
        ' one.
        TemplateProperties.Clear()
        For Each TheTdr As dataset_Template_10.TRow In TheTemplateDataSet.T
            If TheTdr.IsVNull = False Then
                ' Empty text is skipped as well as null, which matches Add2TemplateDataSet, since
                ' it never writes empty values.
                If TheTdr.V.Length > 0 Then
                    Dim TheTemplateInfo As New cls_TemplateInfoItem
                    TheTemplateInfo.FromString(TheTdr.V)
                    If TemplateProperties.Contains(TheTemplateInfo.Index.ToString) Then
                        TemplateProperties.Remove(TheTemplateInfo.Index.ToString)
                    End If
                    TemplateProperties.Add(TheTemplateInfo, TheTemplateInfo.Index.ToString)
                End If
            End If
        Next
    End Sub
    '======================================================================
    Private Sub _AddTemplateProperty(ByVal Index As Integer, ByVal TheValue As String)
        ' Same remove-then-add logic as the default property's setter, but built through the
        ' two-argument cls_TemplateInfoItem constructor.
        Dim TemplatePropertyInfo As cls_TemplateInfoItem
        If TemplateProperties.Contains(Index.ToString) Then
            TemplateProperties.Remove(Index.ToString)
        End If
        TemplatePropertyInfo = New cls_TemplateInfoItem(Index, TheValue)
        TemplateProperties.Add(TemplatePropertyInfo, Index.ToString)
    End Sub

    '======================================================================
    Private Sub _addFieldProperty(ByVal Index As Integer,
                                 ByVal IsDeal As Boolean,
                                 ByVal ShowAsColumn As Boolean,
                                 ByVal TheWeight As Integer,
                                 ByVal Label As String,
                                 ByVal Type As cls_FieldProperty.TypeOfField,
                                 ByVal DelimitedList As String,
                                 ByVal Defaultvalue As String,
                                 ByVal CanEditName As Boolean,
                                 ByVal CanEditType As Boolean,
                                 ByVal CanEditList As Boolean,
                                 ByVal CanEditDefault As Boolean,
                                 ByVal Description As String)
        ' A definition is added only when its index is free, so the first registration for an
        ' index wins and later calls with that index are silently ignored. This is what lets
        ' FromDataSet and the user-defined methods fill gaps without overwriting anything.
        If FieldProperties.Contains(Index.ToString) = False Then
            ' The constructor receives every edit flag as True and no description. The caller's
            ' values are then applied through the properties below.
            Dim TheFieldProperties As New cls_FieldProperty(Index, IsDeal, ShowAsColumn, TheWeight, Label, Type,
                                                        DelimitedList, Defaultvalue,
                                                        True, True, True, True, True, "")
            TheFieldProperties.Description = Description
            TheFieldProperties.EditDefault = CanEditDefault
            TheFieldProperties.EditList = CanEditList
            TheFieldProperties.EditName = CanEditName
            TheFieldProperties.EditType = CanEditType
            FieldProperties.Add(TheFieldProperties, Index.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Short overload for fields with no list and no default, with all four edit flags True. A call
    ''' with seven arguments ending in a description string resolves here, for example the "IM"
    ''' field and all the user-defined fields.
    ''' </summary>
    Private Sub _addFieldProperty(ByVal Index As Integer,
                                 ByVal IsDeal As Boolean,
                                 ByVal ShowAsColumn As Boolean,
                                 ByVal TheWeight As Integer,
                                 ByVal Label As String,
                                 ByVal Type As cls_FieldProperty.TypeOfField,
                                 ByVal Description As String)
        If FieldProperties.Contains(Index.ToString) = False Then
            Dim TheFieldProperties As New cls_FieldProperty(Index, IsDeal, ShowAsColumn, TheWeight, Label, Type,
                                                        "", "",
                                                        True, True, True, True, True, "")
            TheFieldProperties.Description = Description
            TheFieldProperties.EditDefault = True
            TheFieldProperties.EditList = True
            TheFieldProperties.EditName = True
            TheFieldProperties.EditType = True
            FieldProperties.Add(TheFieldProperties, Index.ToString)
        End If
    End Sub


    '==============================================================================================
    Public Function Keywords(ByVal IndexField As Integer) As ArrayList
        ' Splits the field's DelimitedList on "|" and drops the empty pieces, so "a||b" gives two
        ' keywords. The index must exist, because Collection indexing throws for a missing key
        ' instead of returning Nothing.
        Dim TheKeywords As New ArrayList
        Dim TheField As cls_FieldProperty
        TheField = CType(FieldProperties(IndexField.ToString), cls_FieldProperty)
        Dim TheList As String() = Split(TheField.DelimitedList, "|")
        For Each Keyword As String In TheList
            If Not String.IsNullOrEmpty(Keyword) Then
                TheKeywords.Add(Keyword)
            End If
        Next
        Return TheKeywords
    End Function
    '======================================================================
    Public Sub ClearProperties()
        ' Empties both collections. Every Set...FieldProperties method starts here, so no
        ' definition or template value from a previous template remains.
        TemplateProperties.Clear()
        FieldProperties.Clear()
    End Sub
    '======================================================================
    Public Sub SetContactFieldProperties()
        ' Builds the built-in contact template from scratch. Indexes 1 to 6 hold the record
        ' basics, 100 to 133 the standard contact fields, and 201 to 210 the user fields. The
        ' fourth argument is the weight that SortedColumns orders by.
        ClearProperties()
        _addFieldProperty(1, False, True, 0, "Name", cls_FieldProperty.TypeOfField.Text,
            "", "", False, False, False, False,
            "The full, sortable name of this contact.")
        _addFieldProperty(2, False, False, 70, "Created", cls_FieldProperty.TypeOfField.DateAndTime,
            "", "", False, False, False, False,
            "The date that this contact was created.")
        _addFieldProperty(3, False, True, 71, "Modified", cls_FieldProperty.TypeOfField.DateAndTime,
            "", "", False, False, False, False,
            "The date that this contact was last changed.")
        _addFieldProperty(4, False, False, 95, "Owner", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", False, False, False, True,
            "The name of the sales person responsible for this contact.")
        _addFieldProperty(5, False, True, 60, "Rating", cls_FieldProperty.TypeOfField.Rating,
            "", "", False, False, False, False,
            "How good/important is this contact? 0 stars = low, 5 stars = high")
        _addFieldProperty(6, False, True, 65, "Progress", cls_FieldProperty.TypeOfField.Percent,
            "", "", False, False, False, False,
            "The amount of progress for this contact in your sales process.")
        ' List values here are separated by "^". The four booleans after the default are the edit
        ' flags for name, type, list and default in that order; for Salutation, users may rename
        ' it, edit its list and change its default, but not change its type.
        _addFieldProperty(100, False, False, 100, "Salutation", cls_FieldProperty.TypeOfField.FavoritesList,
            "Mr.^Mrs.^Ms.^Madam^Miss^Dr.^Rev.^Hon.^The Honurable^His Excellency^Her Excellency^Gen.^Adm.^Lt.^Capt.^Sgt.^Pvt.",
            "", True, False, True, True, "")
        _addFieldProperty(101, False, True, 10, "First", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "")
        _addFieldProperty(102, False, False, 100, "Middle", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "")
        _addFieldProperty(103, False, True, 10, "Last", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "")

        _addFieldProperty(104, False, False, 100, "Suffix", cls_FieldProperty.TypeOfField.FavoritesList,
            "Jr.^Sr.^II^III^IV^A.B.^^B.A.^B.F.A.^LL.B.^B.Sc.^K.B.E.^O.B.E.^D.D.^CSA^ASCAP^CA^CPA^CFA^P.E.^P.G.^CPL^CEng^AIA^RIBA^PT^DPT^MCSP^SRP^RGN^USMC^USN^LPC^LPC/I",
            "", True, False, True, True, "")
        _addFieldProperty(105, False, False, 40, "Bus. Phone", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "The business telephone number")
        _addFieldProperty(106, False, False, 50, "Email", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "The business email address")
        _addFieldProperty(107, False, False, 100, "Address", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "The business mail address")
        _addFieldProperty(108, False, False, 100, "Address 2", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "The second line of the business mail address")
        _addFieldProperty(109, False, True, 53, "City", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", True, False, True, True, "City or town")
        _addFieldProperty(110, False, True, 55, "State", cls_FieldProperty.TypeOfField.FavoritesList,
            "Alabama^Alaska^American Samoa^Arizona^Arkansas^California^Colorado^Connecticut^Delaware^District of Columbia^Florida" _
            + "^Georgia^Guam^Hawaii^Idaho^Illinois^Indiana^Iowa^Kansas^Kentucky^Louisiana^Maine^Maryland^Massachusetts^Michigan^Minnesota" _
            + "^Mississippi^Missouri^Montana^Nebraska^Nevada^New Hampshire^New Jersey^New Mexico^New York^North Carolina^North Dakota" _
            + "^Northern Marianas Islands^Ohio^Oklahoma^Oregon^Pennsylvania^Puerto Rico^Rhode Island^South Carolina^South Dakota^Tennessee" _
            + "^Texas^Utah^Vermont^Virginia^Virgin Islands^Washington^West Virginia^Wisconsin^Wyoming",
            "", True, False, True, True, "State or region")
        _addFieldProperty(111, False, False, 100, "Post. Code", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, True, "Postal code")
        ' Countries_Setup has to run before CountryNames and DelimitedCountryList are read below.
        m_address.Countries_Setup()
        ' The default country comes from the current regional settings. The region's three-letter
        ' ISO code is looked up in CountryNames, and the name found there becomes the Country
        ' default.
        Dim TheCountry As String = System.Globalization.RegionInfo.CurrentRegion.ThreeLetterISORegionName
        ' A region that the country list does not hold (the invariant one, say) gives no default.
        If m_address.CountryNames.ContainsKey(TheCountry) Then TheCountry = m_address.CountryNames(TheCountry) Else TheCountry = ""
        ' Country is a fixed ListOfChoices built from the address country list. Its name and type
        ' are locked, but its list and default stay editable.
        _addFieldProperty(112, False, False, 58, "Country", cls_FieldProperty.TypeOfField.ListOfChoices,
            m_address.DelimitedCountryList, TheCountry, False, False, True, True, "Country")
        _addFieldProperty(113, False, False, 100, "Mobile", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "Mobile phone number.")
        _addFieldProperty(114, False, False, 100, "Journal", cls_FieldProperty.TypeOfField.Journal,
            "", "", False, False, False, False, "Primary journal fpor notes.")
        _addFieldProperty(115, False, True, 20, "Company", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "Business or organization's name.")
        _addFieldProperty(116, False, True, 30, "Title", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "Job title")
        _addFieldProperty(117, False, False, 90, "Role", cls_FieldProperty.TypeOfField.FavoritesList,
            "Business User^Decision Maker^Economic Buyer^Economic Decision Maker^Evaluator^Executive Sponsor^Influencer^Not Yet Known^Technical Buyer^Other",
            "Not Yet Known", True, False, True, True, "This persons role in the decision process")
        _addFieldProperty(118, False, False, 100, "Home", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "Home telephone number")
        _addFieldProperty(119, False, False, 100, "Email 2", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False,
            "An alternate email address")
        ' Seven arguments select the short overload, so IM gets an empty list and default with all
        ' edit flags True. Fax, ID and Other below are added the same way.
        _addFieldProperty(120, False, False, 100, "IM", cls_FieldProperty.TypeOfField.Text,
            "An instant messgener name or account for this person.")
        _addFieldProperty(121, False, False, 100, "Fax", cls_FieldProperty.TypeOfField.Text,
             "The fax number for this person")
        _addFieldProperty(122, False, False, 100, "Assistant", cls_FieldProperty.TypeOfField.Text,
                         "", "", True, True, True, True, _
                         "An assistant, spouse, or colleague of this person")
        _addFieldProperty(123, False, False, 100, "Skype Name", cls_FieldProperty.TypeOfField.Text,
              "", "", False, False, False, False, "The name for contacting this person via Skype")
        _addFieldProperty(124, False, True, 85, "Next Step", cls_FieldProperty.TypeOfField.FavoritesList,
            "Not Determined Yet^Cold Call^Telephone Call^Visit^Meeting^Demonstration^Evaluation^Letter^Email^Proposal^Quote^Close^Installation^Implementation",
            "Not Determined Yet", True, False, True, True,
            "The next step in the sales process to be undetaken with this person")
        _addFieldProperty(125, False, True, 80, "Next Date", cls_FieldProperty.TypeOfField.DateField,
              "", "", True, False, False, False,
              "The date of the next step in the sales process. The next step date can be displayed on the calendar.")
        _addFieldProperty(126, False, False, 75, "Birthday", cls_FieldProperty.TypeOfField.DateField,
            "", "", True, True, True, True,
            "Birthday or any type of anniversary date - became a member, was hired, etc.")
        _addFieldProperty(127, False, False, 100, "ID", cls_FieldProperty.TypeOfField.Text,
            "A unique identifier for this client - account number, customer number, etc. This information is NOT encrypted so use caution.")
        _addFieldProperty(128, False, False, 100, "Other", cls_FieldProperty.TypeOfField.Text,
            "")
        _addFieldProperty(129, False, False, 100, "Industry", cls_FieldProperty.TypeOfField.FavoritesList,
            "Not Yet Known^Accident & Health Insurance^Advertising Agencies^Aerospace/Defense - Major Diversified^Aerospace/Defense Products & Services^Agricultural Chemicals^Air Delivery & Freight Services^Air Services, Other^Aluminum^Apparel Stores^Appliances^Application Software^Asset Management^Auto Dealerships^Auto Manufacturers - Major^Auto Parts^Auto Parts Stores^Auto Parts Wholesale^Basic Materials Wholesale^Beverages - Brewers^Beverages - Soft Drinks^Beverages - Wineries & Distillers^Biotechnology^Broadcasting - Radio^Broadcasting - TV^Building Materials Wholesale^Business Equipment^Business Services^Business Software & Services^Catalog & Mail Order Houses^CATV Systems^Cement^Chemicals - Major Diversified^Cigarettes^Cleaning Products^Closed-End Fund - Debt^Closed-End Fund - Equity^Closed-End Fund - Foreign^Communication Equipment^Computer Based Systems^Computer Peripherals^Computers Wholesale^Confectioners^Conglomerates^Consumer Services^Copper^Credit Services^Dairy Products^Data Storage Devices^Department Stores^Diagnostic Substances^Discount, Variety Stores^Diversified Communication Services^Diversified Computer Systems^Diversified Electronics^Diversified Investments^Diversified Machinery^Diversified Utilities^Drug Delivery^Drug Manufacturers - Major^Drug Manufacturers - Other^Drug Related Products^Drug Stores^Drugs - Generic^Drugs Wholesale^Education & Training Services^Electric Utilities^Electronic Equipment^Electronics Stores^Electronics Wholesale^Entertainment - Diversified^Farm & Construction Machinery^Farm Products^Food - Major Diversified^Food Wholesale^Foreign Money Center Banks^Foreign Regional Banks^Foreign Utilities^Gaming Activities^Gas Utilities^General Building Materials^General Contractors^General Entertainment^Gold^Grocery Stores^Health Care Plans^Healthcare Information Services^Heavy Construction^Home Furnishing Stores^Home Furnishings & Fixtures^Home Health Care^Home Improvement Stores^Hospitals^Housewares & Accessories^Independent Oil & Gas^Industrial Electrical Equipment^Industrial Equipment & Components^Industrial Equipment Wholesale^Industrial Metals & Minerals^Information & Delivery Services^Information Technology Services^Insurance Brokers^Internet Information Providers^Internet Service Providers^Internet Software & Services^Investment Brokerage - National^Investment Brokerage - Regional^Jewelry Stores^Life Insurance^Lodging^Long Distance Carriers^Long-Term Care Facilities^Lumber, Wood Production^Machine Tools & Accessories^Major Airlines^Major Integrated Oil & Gas^Management Services^Manufactured Housing^Marketing Services^Meat Products^Medical Appliances & Equipment^Medical Equipment Wholesale^Medical Instruments & Supplies^Medical Laboratories & Research^Medical Practitioners^Metal Fabrication^Money Center Banks^Mortgage Investment^Movie Production, Theaters^Multimedia & Graphics Software^Music & Video Stores^Networking & Communication Devices^Nonmetallic Mineral Mining^Office Supplies^Oil & Gas Drilling & Exploration^Oil & Gas Equipment & Services^Oil & Gas Pipelines^Oil & Gas Refining & Marketing^Packaging & Containers^Paper & Paper Products^Personal Computers^Personal Products^Personal Services^Photographic Equipment & Supplies^Pollution & Treatment Controls^Printed Circuit Boards^Processed & Packaged Goods^Processing Systems & Products^Property & Casualty Insurance^Property Management^Publishing - Books^Publishing - Newspapers^Publishing - Periodicals^Railroads^Real Estate Development^Recreational Goods, Other^Recreational Vehicles^Regional - Mid-Atlantic Banks^Regional - Midwest Banks^Regional - Northeast Banks^Regional - Pacific Banks^Regional - Southeast Banks^Regional - Southwest Banks^Regional Airlines^REIT - Diversified^REIT - Healthcare Facilities^REIT - Hotel/Motel^REIT - Industrial^REIT - Office^REIT - Residential^REIT - Retail^Rental & Leasing Services^Research Services^Residential Construction^Resorts & Casinos^Restaurants^Rubber & Plastics^Savings & Loans^Scientific & Technical Instruments^Security & Protection Services^Security Software & Services^Semiconductor - Broad Line^Semiconductor - Integrated Circuits^Semiconductor - Specialized^Semiconductor Equipment & Materials^Semiconductor- Memory Chips^Shipping^Silver^Small Tools & Accessories^Specialized Health Services^Specialty Chemicals^Specialty Eateries^Specialty Retail, Other^Sporting Activities^Sporting Goods^Sporting Goods Stores^Staffing & Outsourcing Services^Steel & Iron^Surety & Title Insurance^Synthetics^Technical & System Software^Technical Services^Telecom Services - Domestic^Telecom Services - Foreign^Textile - Apparel Clothing^Textile - Apparel Footwear & Accessories^Textile Industrial^Tobacco Products, Other^Toy & Hobby Stores^Toys & Games^Trucking^Trucks & Other Vehicles^Waste Management^Water Utilities^Wholesale, Other^Wireless Communications",
            "Not yet known", True, True, True, True,
            "The type of business or industry for this person.")
        _addFieldProperty(130, False, False, 5, "Research", cls_FieldProperty.TypeOfField.Journal,
"", "", True, False, False, True, "Information about this person - their bio, articles about them, etc. Search the Internet for information about this person.")
        _addFieldProperty(131, False, False, 5, "Other Notes", cls_FieldProperty.TypeOfField.Journal,
"", "", True, False, False, True, "")
        ' Links also goes through the short overload and therefore stays fully editable.
        _addFieldProperty(132, False, False, 5, "Links", cls_FieldProperty.TypeOfField.Text, "")
        _addFieldProperty(133, False, False, 100, "Keywords", cls_FieldProperty.TypeOfField.Checklist,
            "Call^Do Not Call^Mail list^Email List^Newsletters^Announcements^Events^Social^Networking^Vendor^Colleague^Competitor^Key Contact^Analyst^Press^Executive^C-Level",
            "", False, False, True, False, "")

        '----------------------------------------------------------------
        'User Defined Fields
        AddUserDefinedContactFields()
        '----------------------------------------------------------------
        _AddTemplateProperty(TemplateIndexes.TemplateVersion, "12")
        ' These values are written after ClearProperties, so only the keys set here exist. The
        ' deal tab labels are therefore absent and read as empty strings.
        _AddTemplateProperty(TemplateIndexes.TemplateName, "Business2Business")
        _AddTemplateProperty(TemplateIndexes.HelpURL, "http://crm-help.example/crm_sales_university/data-fields-using-standard-standard-template")
        _AddTemplateProperty(TemplateIndexes.ContactLabel, "Contacts")
        _AddTemplateProperty(TemplateIndexes.DealLabel, "Deals")
        _AddTemplateProperty(TemplateIndexes.TabContactLabel1, "Personal")
        _AddTemplateProperty(TemplateIndexes.TabContactLabel2, "Communication")
        ' In Windows Forms text "&&" displays a single ampersand, because a lone "&" marks a
        ' keyboard mnemonic.
        _AddTemplateProperty(TemplateIndexes.TabContactLabel3, "Action && Information")
        _AddTemplateProperty(TemplateIndexes.TabContactLabel4, "Keywords")
    End Sub
    '======================================================================
    Public Sub AddUserDefinedContactFields()
        ' Contact user fields take indexes 201 to 210. Each call skips an index already present,
        ' so running this again, as FromDataSet does, only restores missing slots.
        _addFieldProperty(201, False, False, 50, "User 1", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(202, False, False, 50, "User 2", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(203, False, False, 50, "User 3", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(204, False, False, 50, "User 4", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(205, False, False, 50, "User 5", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(206, False, False, 50, "User 6", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(207, False, False, 50, "User 7", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(208, False, False, 50, "User 8", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(209, False, False, 50, "User 9", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(210, False, False, 50, "User 10", cls_FieldProperty.TypeOfField.Text, "User defined field")
    End Sub
    '======================================================================
    Public Sub SetDealFieldProperties()
        ' Builds the built-in deal template. Its fields are flagged IsDeal True, which is how
        ' FromDataSet selects them when deals are loaded.
        ClearProperties()
        '----------------------------------------------------------------
        'Deal Info
        _addFieldProperty(1, True, True, 0, "Name", cls_FieldProperty.TypeOfField.Text,
        "", "", True, False, False, False, "")
        _addFieldProperty(2, True, False, 60, "Created", cls_FieldProperty.TypeOfField.DateAndTime,
            "", "", False, False, False, False, _
            "The date that this deal was created. Used in age calculations.")
        _addFieldProperty(3, True, True, 60, "Modified", cls_FieldProperty.TypeOfField.DateAndTime,
            "", "", False, False, False, False, _
            "The date that this deal was last changed.")
        _addFieldProperty(4, True, True, 75, "Owner", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", False, False, False, True, _
            "The name of the sales person responsible for this deal.")
        _addFieldProperty(5, True, True, 30, "Rating", cls_FieldProperty.TypeOfField.Rating,
            "", "", False, False, False, False, _
            "How good/important is this deal? 0 stars = low, 5 stars = high")
        _addFieldProperty(6, True, True, 40, "Progress", cls_FieldProperty.TypeOfField.Percent,
            "", "", True, False, False, False, _
            "The amount of progress for this contact in your sales process.")
        ' Defaults are stored as text. Because Quantity starts at "1" and Discount at "0", the
        ' revenue formula in these descriptions reduces to the Price alone until those values are
        ' changed.
        _addFieldProperty(100, True, True, 20, "Revenue", cls_FieldProperty.TypeOfField.NumberCurrency,
            "", "", True, False, False, False, _
            "Revenue = [Price - Discount] * Quantity")
        _addFieldProperty(101, True, True, 65, "Expected", cls_FieldProperty.TypeOfField.DateField,
            "", "", True, False, False, False, _
            "The date you expect to receive an order, signed contract, or buying commitment")
        _addFieldProperty(102, True, True, 35, "Probability", cls_FieldProperty.TypeOfField.Percent,
            "", "10", True, False, False, True,
            "Lost = 0%, Won = 100%. Default is 10%.")
        _addFieldProperty(103, True, True, 10, "Product", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", True, False, True, True, _
            "The product(s) or services for this deal.")
        _addFieldProperty(104, True, False, 100, "Journal", cls_FieldProperty.TypeOfField.Journal,
            "", "", True, False, False, False, "Primary journal for notes.")
        _addFieldProperty(105, True, False, 100, "Price", cls_FieldProperty.TypeOfField.NumberCurrency,
            "", "", True, False, False, True, _
            "The expected price for this deal. Revenue = [Price - Discount] * Quantity.")
        _addFieldProperty(106, True, False, 100, "Quantity", cls_FieldProperty.TypeOfField.NumberInteger,
            "", "1", True, False, False, False, _
            "Revenue = [Price - Discount] * Quantity")
        _addFieldProperty(107, True, False, 100, "Discount", cls_FieldProperty.TypeOfField.NumberDecimal,
            "", "0", True, False, False, False, _
            "Revenue = [Price - Discount] * Quantity")
        _addFieldProperty(108, True, False, 100, "Research", cls_FieldProperty.TypeOfField.Journal,
            "", "", True, False, False, False, _
            "Background information about this deal. Other parties involved, financial background, etc.")
        _addFieldProperty(109, True, False, 100, "Sales Plan", cls_FieldProperty.TypeOfField.Journal,
            "", "", True, False, False, False, _
            "Your sales plan for winning this business.")
        _addFieldProperty(110, True, False, 100, "Links", cls_FieldProperty.TypeOfField.Text,
            "", "", False, False, False, False, _
            "Links to other deals, contacts, documents, web pages, etc.")
        ' The deal set leaves 111 to 114 unused, so Label and LabelRestricted return an empty
        ' string for those indexes.
        _addFieldProperty(115, True, True, 70, "Next Date", cls_FieldProperty.TypeOfField.DateField,
            "", "", False, False, False, False, _
            "The date of the next step in your sales process.")
        _addFieldProperty(116, True, True, 71, "Next Step", cls_FieldProperty.TypeOfField.FavoritesList,
            "Not Determined Yet^Cold Call^Telephone Call^Visit^Meeting^Demonstration^Evaluation^Letter^Email^Proposal^Quote^Close^Installation^Implementation", _
            "Not Determined Yet", False, False, True, True, _
            "The next step in your sales process for this deal.")
        _addFieldProperty(133, True, False, 100, "Keywords", cls_FieldProperty.TypeOfField.Checklist,
            "New Business^Repeat Business^Key Account^Forecast^Upside^At Risk^Direct^Indirect^Partner^Reseller^Advantage: Price^Advantage: Cost of Ownership^Advantage: Financing^Advantage: Delivery^Advantage: Product features^Advantage: Service/Support^Advantage: Relationship^Advantage: Brand",
            "", False, False, True, False,
            "Check the keywords that apply to this deal. These can be helpful in searches.")
        ' Standard deal fields occupy 201 to 219, so the deal user fields sit at 221 to 230 and
        ' never share a key with them.
        _addFieldProperty(201, True, False, 100, "Strength", cls_FieldProperty.TypeOfField.Text,
            "Advantages of proposition? Capabilities? Competitive advantages? USP() 's (unique selling points)? Resources, Assets, People? Experience, knowledge, data? Philosophy and values?")
        _addFieldProperty(202, True, False, 100, "Weakness", cls_FieldProperty.TypeOfField.Text,
            "Disadvantages of proposition? Gaps in capabilities? Lack of competitive strength? Reputation, presence and reach? Financials? Processes and systems, etc, Management cover, succession?")
        _addFieldProperty(203, True, False, 100, "Opportunity", cls_FieldProperty.TypeOfField.Text,
            "Market developments? Competitor vulnerabilities? Industry or lifestyle trends? Technology development and innovation? Global influences?")
        _addFieldProperty(204, True, False, 100, "Threats", cls_FieldProperty.TypeOfField.Text,
            "Political effects? Legislative effects? Environmental effects? IT developments? Competitor intentions - various? Market demand? New technologies, services, ideas?")
        _addFieldProperty(205, True, False, 80, "Territory", cls_FieldProperty.TypeOfField.Text,
            "For sales teams, the sales territory for this deal.")
        _addFieldProperty(206, True, False, 90, "Region", cls_FieldProperty.TypeOfField.Text,
            "For sales teams, the region or group that this deal and territory are a part of.")
        _addFieldProperty(207, True, False, 100, "Mkt Segment", cls_FieldProperty.TypeOfField.FavoritesList,
            "Manufacturing^Retail^Wholesale^Services^Commercial^Domestic^International^Government", "", True, True, True, True,
            "For marketing purposes, the market segment for this deal.")
        _addFieldProperty(208, True, False, 100, "Customer ID", cls_FieldProperty.TypeOfField.Text,
            "A unique identifier for this deal - a customer number, Dun-Bradstreet number, etc.")
        _addFieldProperty(209, True, False, 100, "Competitor", cls_FieldProperty.TypeOfField.Text, _
            "The primary competitor in this deal")
        _addFieldProperty(210, True, False, 100, "Campaign", cls_FieldProperty.TypeOfField.Text, _
            "The secondary competitor to this deal")
        _addFieldProperty(211, True, False, 100, "Other", cls_FieldProperty.TypeOfField.FavoritesList,
            "")
        _addFieldProperty(212, True, True, 50, "Sales Stage", cls_FieldProperty.TypeOfField.FavoritesList,
            "Lead^Assess Business^Develop Solution^Present/Propose^Gain Commitment^Implement/Confirm", "Lead", True, True, True, True,
            "The stage of this deal in your sales process.")
        _addFieldProperty(213, True, False, 100, "Source", cls_FieldProperty.TypeOfField.FavoritesList,
            "Advertisement^Internet^Campaign^Trade Show^Call In^Prospecting^Cold Call^Reference",
            "", True, True, True, True, "")
        _addFieldProperty(214, True, False, 100, "Channel", cls_FieldProperty.TypeOfField.FavoritesList,
            "Not Yet Known^Direct^Indirect^Federal Government^Fortune 100^ Fortune 500^Public^ Private^Small Business^State and Local Government^Partner^ Reseller",
            "Not Yet Known", True, True, True, True,
            "The sales channel that will book this deal.")
        _addFieldProperty(217, True, False, 55, "Conclusion", cls_FieldProperty.TypeOfField.FavoritesList,
            "Open^Won - Price^Won - Cost of Ownership^Won - Financing^Won - Delivery^Won - Product Features^Won - Service/Support^Won - Relationship^Won - Brand" _
            + "^No Decision" _
            + "^Lost - Price^Lost - Cost of Ownership^Lost - Financing^Lost - Delivery^Lost - Product Features^Lost - Service/Support^Lost - Relationship^Lost - Brand",
            "Not Yet Known", True, True, True, True,
            "What was the outcome of this deal? Won? Lost?")
        _addFieldProperty(218, True, False, 100, "Other Keywords", cls_FieldProperty.TypeOfField.Text,
            "Other searchable keywords for this deal.")
        ' Forecast is a Checkbox shown as a column, with weight 48.
        _addFieldProperty(219, True, True, 48, "Forecast", cls_FieldProperty.TypeOfField.Checkbox,
            "Check if this deal should be included in your sales forecast.")

        '----------------------------------------------------------------
        'User Defined Fields
        AddUserDefinedDealFields()
        '----------------------------------------------------------------
        _AddTemplateProperty(TemplateIndexes.TemplateVersion, "12.0")
        _AddTemplateProperty(TemplateIndexes.TemplateName, "Business To Business")
        _AddTemplateProperty(TemplateIndexes.HelpURL, "http://crm-help.example/crm_sales_university/data-fields-using-standard-standard-template")
        _AddTemplateProperty(TemplateIndexes.ContactLabel, "Contacts")
        _AddTemplateProperty(TemplateIndexes.DealLabel, "Deals")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel1, "Deal Profile")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel2, "Sales Environment")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel3, "Marketing")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel4, "Keywords")
    End Sub
    '======================================================================
    Public Sub AddUserDefinedDealFields()
        ' Deal user fields take 221 to 230 and follow the same skip-if-present rule as the contact
        ' user fields.
        _addFieldProperty(221, True, False, 50, "User 1", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(222, True, False, 50, "User 2", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(223, True, False, 50, "User 3", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(224, True, False, 50, "User 4", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(225, True, False, 50, "User 5", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(226, True, False, 50, "User 6", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(227, True, False, 50, "User 7", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(228, True, False, 50, "User 8", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(229, True, False, 50, "User 9", cls_FieldProperty.TypeOfField.Text, "User defined field")
        _addFieldProperty(230, True, False, 50, "User 10", cls_FieldProperty.TypeOfField.Text, "User defined field")
    End Sub
    '======================================================================
    Public Sub SetAppointTasklFieldProperties()
        '-------------------------------------------------------------
        'Appointments and Tasks
        '-------------------------------------------------------------
        ClearProperties()
        ' Appointment and task fields are flagged IsDeal True and reuse the deal index layout, so
        ' FromDataSet loads them only when LoadDeals is set. This set has no user-defined fields.
        _addFieldProperty(1, True, True, 0, "Subject", cls_FieldProperty.TypeOfField.Text,
            "", "", True, False, False, False, "")
        _addFieldProperty(2, True, True, 60, "Created", cls_FieldProperty.TypeOfField.DateAndTime,
            "")
        _addFieldProperty(3, True, False, 100, "Modified", cls_FieldProperty.TypeOfField.DateAndTime,
            "")
        _addFieldProperty(4, True, True, 75, "Owner", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", True, False, False, True, "")
        _addFieldProperty(5, True, True, 30, "Priority", cls_FieldProperty.TypeOfField.Rating,
            "")
        _addFieldProperty(6, True, True, 40, "Progress", cls_FieldProperty.TypeOfField.Percent,
            "")
        _addFieldProperty(100, True, True, 20, "Type", cls_FieldProperty.TypeOfField.Text,
            "", "", False, False, False, False, "")
        _addFieldProperty(101, True, True, 65, "Start", cls_FieldProperty.TypeOfField.DateField,
            "")
        _addFieldProperty(102, True, True, 35, "End", cls_FieldProperty.TypeOfField.DateField,
            "")
        _addFieldProperty(103, True, True, 10, "Reminder", cls_FieldProperty.TypeOfField.FavoritesList,
            "", "", True, False, False, True, "")
        _addFieldProperty(104, True, False, 100, "Location", cls_FieldProperty.TypeOfField.Text,
            "", "", False, False, False, False, "")
        ' Mileage (106) is added before Milestone (105). Enumeration, saving and export follow
        ' this insertion order, while SortedFieldPropertiesByIndex restores numeric order.
        _addFieldProperty(106, True, False, 100, "Mileage", cls_FieldProperty.TypeOfField.NumberInteger,
            "", "", True, False, False, False, "")
        _addFieldProperty(105, True, False, 100, "Milestone", cls_FieldProperty.TypeOfField.Checkbox,
            "", "", True, False, False, False, "")
        _addFieldProperty(107, True, False, 100, "Recuring", cls_FieldProperty.TypeOfField.Checkbox,
            "", "", True, False, False, False, "")
        _addFieldProperty(108, True, False, 100, "New Recurrance", cls_FieldProperty.TypeOfField.Checkbox,
            "", "", True, False, False, False, "")

        _addFieldProperty(109, True, False, 100, "Recurrance Child", cls_FieldProperty.TypeOfField.Checkbox,
            "", "", True, False, False, False, "")
        _addFieldProperty(110, True, False, 100, "Links", cls_FieldProperty.TypeOfField.Text,
            "")
        _addFieldProperty(111, True, False, 100, "Show As", cls_FieldProperty.TypeOfField.Text, _
            "", "", True, False, False, False, "")
        _addFieldProperty(112, True, False, 100, "All Day", cls_FieldProperty.TypeOfField.Checkbox, _
            "", "", True, False, False, False, "")
        _addFieldProperty(113, True, False, 100, "Duration", cls_FieldProperty.TypeOfField.NumberInteger, _
            "", "", True, False, False, False, "")
        _addFieldProperty(114, True, False, 100, "Notes", cls_FieldProperty.TypeOfField.Journal, _
            "", "", True, False, False, False, "")

        '========================================================================
        _AddTemplateProperty(TemplateIndexes.TemplateVersion, "12.0")
        ' Only the name, the version and four empty deal tab labels are set. Add2TemplateDataSet
        ' drops the empty tab labels on save, and LabelForContacts and LabelForDeals return their
        ' defaults because ClearProperties removed those keys.
        _AddTemplateProperty(TemplateIndexes.TemplateName, "Appointments or Tasks")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel1, "")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel2, "")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel3, "")
        _AddTemplateProperty(TemplateIndexes.TabDealLabel4, "")

    End Sub

End Class
End Namespace
