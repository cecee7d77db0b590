' Keeps an in-memory list of items, keyed by their Guid text, and a flat list of indexed field
' values that refer back to items by that Guid. Both lists move to and from XML through the typed
' dataset dataset_ItemList. ToString and ToFile copy items and fields that are neither empty nor
' zero into item and field rows, then write XML. FromFile and FromString read the same shape back
' and skip item rows whose IID is already held. FieldAdd accepts a field only when its IID already
' keys an item, so items must be added before their fields, and ItemRemove drops an item together
' with every field carrying its IID.
Imports System.Xml

Imports System.Data
Imports System.Data.Odbc

Namespace MinoNix
Public Class cls_WheelhouseItemList
    ''' <summary>
    ''' Each item is stored under the text of its IID as the collection key (ItemAdd, FromFile,
    ''' FromString), which is what the string-based Contains and Remove calls rely on.
    ''' </summary>
    Public Items As Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' Fields are added without keys, so several entries may share the same IID and index, and
    ''' every lookup scans them in insertion order.
    ''' </summary>
    Public Fields As Microsoft.VisualBasic.Collection

    ''' <summary>
    ''' Holds the message of the last caught exception from the load and save methods. FromFile and
    ''' FromString reset it on success, but a successful ToFile leaves an earlier message in place.
    ''' </summary>
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' Two items with IIDs A and B give "'A','B'", because each pass appends "'A'," and the
    ''' trailing comma is cut afterwards. With no items the result is an empty string.
    ''' </summary>
    Public Function IIDList() As String
        Dim sIIDList As String = ""
        If Me.Items.Count > 0 Then
            For Each oItem As cls_Item In Me.Items
                sIIDList = sIIDList & "'" & oItem.IID.ToString & "',"
            Next oItem
            ' Taking Length-1 characters from position 1 drops only the final comma. The Count
            ' guard keeps this from running on an empty string, where the length would be -1.
            sIIDList = Mid(sIIDList, 1, sIIDList.Length - 1)
        End If

        Return sIIDList
    End Function

    ''' <summary>
    ''' When there are no items, an empty string is returned and no fields are written, even if
    ''' Fields holds entries.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Produces XML representation of List for WPT
        Dim sXMLReturn As String = ""


        ' Add data to the dataset
        If Me.Items.Count > 0 Then
            ' Create a new dataset
            Dim oDataset As New dataset_ItemList

            ' Add Items
            For Each oItem As Object In Me.Items
                ' oItem is typed Object here, so these member reads are late-bound and resolved at
                ' run time rather than checked at compile time.
                Dim oRow As dataset_ItemList.ItemRow = oDataset.Item.NewItemRow
                oRow.IID = oItem.IID
                ' Name is cut to its first 256 characters here and in FromFile, but ToFile and
                ' FromString copy it whole, so a 300-character name keeps all 300 characters in a
                ' file.
                oRow.Name = Mid(oItem.Name, 1, 256)
                oRow.Type = oItem.Type
                oRow.Locked = oItem.Locked
                oRow.Rating = oItem.Rating
                oRow.Progress = oItem.Progress
                oDataset.Item.Rows.Add(oRow)
            Next oItem


            ' Add Fields
            If Me.Fields.Count > 0 Then
                For Each oField As cls_Field In Me.Fields
                    ' GetString also collapses doubled apostrophes in the stored value before it
                    ' is written.
                    Dim sData As String = oField.GetString
                    ' A null or empty value never produces a row.
                    If String.IsNullOrEmpty(sData) = False Then
                        Dim bRemoveField As Boolean = False
                        ' A value that parses as numeric and equals zero, such as "0" or
                        ' "000000000.0000" from the numeric SetData overloads, is left out of the
                        ' XML. If the conversion throws, the error is swallowed and the field is
                        ' kept.
                        If IsNumeric(sData) = True Then
                            Try
                                If Convert.ToDouble(CDec(sData)) = 0 Then
                                    bRemoveField = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If

                        If bRemoveField = False Then
                            Dim oRow As dataset_ItemList.FieldRow = oDataset.Field.NewFieldRow
                            oRow.IID = oField.IID
                            oRow.I = oField.I
                            oRow.D = sData
                            oDataset.Field.Rows.Add(oRow)
                        End If
                    End If
                Next oField
            End If
            Dim stringWriter As System.IO.StringWriter = New System.IO.StringWriter()
            ' WriteXml to a TextWriter uses the default mode, which writes the rows without the
            ' schema.
            oDataset.WriteXml(stringWriter)
            sXMLReturn = stringWriter.ToString()
        End If

        Return sXMLReturn
    End Function

    ''' <summary>
    ''' Builds the same rows as ToString and returns True after writing. When there are no items, an
    ''' empty dataset is still written, so the file exists but holds no rows. A failed write returns
    ''' False with ErrorMessage set.
    ''' </summary>
    Public Function ToFile(ByVal Filename As String) As Boolean
        Dim sXMLBody As String = ""

        ' Add data to the dataset
        If Me.Items.Count > 0 Then
            ' Create a new dataset
            Dim oDataset As New dataset_ItemList

            ' Add Items
            For Each oItem As cls_Item In Me.Items
                Dim oRow As dataset_ItemList.ItemRow = oDataset.Item.NewItemRow
                oRow.IID = oItem.IID
                oRow.Name = oItem.Name
                oRow.Type = oItem.Type
                oRow.Locked = oItem.Locked
                oRow.Rating = oItem.Rating
                oRow.Progress = oItem.Progress
                oDataset.Item.Rows.Add(oRow)
            Next oItem

            ' Add Fields
            If Me.Fields.Count > 0 Then
                For Each oField As cls_Field In Me.Fields
                    ' GetString turns a null value into an empty string, so Length can be read
                    ' here without a null check.
                    Dim sData = oField.GetString
                    If sData.Length > 0 Then
                        Dim bRemoveField As Boolean = False
                        If IsNumeric(sData) = True Then
                            Try
                                If Convert.ToDouble(CDec(sData)) = 0 Then
                                    bRemoveField = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If

                        If bRemoveField = False Then
                            Dim oRow As dataset_ItemList.FieldRow = oDataset.Field.NewFieldRow
                            oRow.IID = oField.IID
                            oRow.I = oField.I
                            oRow.D = sData
                            oDataset.Field.Rows.Add(oRow)
                        End If
                    End If
                Next oField
            End If

            ' Write data by ADO.NET methodology
            Try
                ' Only the write is inside Try. An exception raised while building the rows
                ' propagates to the caller instead of setting ErrorMessage.
                oDataset.WriteXml(Filename)
            Catch ex As Exception
                Me.ErrorMessage = ex.Message
                Return False
            End Try
        Else
            Try
                Dim oEmptyDataset As New dataset_ItemList
                oEmptyDataset.WriteXml(Filename)
            Catch ex As Exception
                Me.ErrorMessage = ex.Message
                Return False
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Both collections are replaced before reading, so a failed read leaves the list empty or
    ''' partly loaded rather than as it was. The method returns False with ErrorMessage set on any
    ''' exception.
    ''' </summary>
    Public Function FromFile(ByVal Filename As String) As Boolean
        Try
            Me.Items = New Microsoft.VisualBasic.Collection
            Me.Fields = New Microsoft.VisualBasic.Collection

            Dim oDataset As New dataset_ItemList
            oDataset.ReadXml(Filename)


            For Each oRow As dataset_ItemList.ItemRow In oDataset.Item
                Dim oItem As New cls_Item
                oItem.IID = oRow.IID
                ' A later row with the same IID as an earlier one is dropped, so when two rows
                ' share an IID, only the first keeps its name and values.
                If Me.Items.Contains(oItem.IID.ToString) = False Then
                    oItem.Name = Mid(oRow.Name, 1, 256)
                    oItem.Type = oRow.Type
                    oItem.Locked = oRow.Locked
                    oItem.Progress = oRow.Progress
                    oItem.Rating = oRow.Rating
                    Me.Items.Add(oItem, oItem.IID.ToString)
                End If
            Next oRow

            For Each oRow As dataset_ItemList.FieldRow In oDataset.Field
                Dim oField As New cls_Field
                oField.IID = oRow.IID
                oField.I = oRow.I
                ' Field text is stored exactly as read. Empty and zero values are filtered only
                ' when writing.
                oField.SetData(oRow.D)

                Me.Fields.Add(oField)
            Next oRow


        Catch ex As Exception
            Me.ErrorMessage = ex.Message
            Return False
        End Try
        Me.ErrorMessage = ""
        Return True
    End Function

    ''' <summary>
    ''' With Clear False the rows are merged, and an existing item wins over an incoming row with
    ''' the same IID. Any exception ends the load and is reported in ErrorMessage, and rows already
    ''' added stay.
    ''' </summary>
    Public Sub FromString(ByVal XMLString As String, ByVal Clear As Boolean)
        Try
            Me.ErrorMessage = ""
            ' With Clear set to True, only the rows from the XML remain. With False, fields are
            ' appended even when an entry with the same IID and index already exists.
            If Clear = True Then
                Me.Items = New Microsoft.VisualBasic.Collection
                Me.Fields = New Microsoft.VisualBasic.Collection
            End If

            Dim oDataset As New dataset_ItemList
            oDataset.ReadXml(New System.IO.StringReader(XMLString))


            For Each oRow As dataset_ItemList.ItemRow In oDataset.Item
                Dim oItem As New cls_Item
                oItem.IID = oRow.IID
                If Me.Items.Contains(oItem.IID.ToString) = False Then
                    oItem.Name = oRow.Name
                    oItem.Type = oRow.Type
                    oItem.Locked = oRow.Locked
                    oItem.Progress = oRow.Progress
                    oItem.Rating = oRow.Rating
                    Me.Items.Add(oItem, oItem.IID.ToString)
                End If
            Next oRow

            For Each oRow As dataset_ItemList.FieldRow In oDataset.Field
                Dim oField As New cls_Field
                oField.IID = oRow.IID
                oField.I = oRow.I
                oField.SetData(oRow.D)

                Me.Fields.Add(oField)
            Next oRow


        Catch ex As Exception
            Me.ErrorMessage = ex.Message
        End Try

    End Sub


    ''' <summary>
    ''' The new item keeps the Guid from its field initializer, and that Guid's text becomes both
    ''' the collection key and the return value. Type, Progress and Rating are narrowed to Int16
    ''' inside Try, so a Type of 40000, which exceeds 32767, throws, adds nothing and returns "".
    ''' </summary>
    Public Function ItemAdd(ByVal Name As String, ByVal Type As Integer, ByVal Progress As Integer, ByVal Rating As Integer, ByVal Locked As Boolean) As String
        Dim sIID = ""

        Dim oItem As New cls_Item
        Try
            oItem.Name = Name
            oItem.Type = Type
            oItem.Progress = Progress
            oItem.Rating = Rating
            oItem.Locked = Locked
            Me.Items.Add(oItem, oItem.IID.ToString)
            Return oItem.IID.ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the string of the earliest added field that matches both IID and index. When nothing
    ''' matches, the initial value, a single apostrophe, is returned instead of an empty string.
    ''' </summary>
    Public Function GetFieldData(ByVal IID As System.Guid, ByVal FieldIndex As Integer) As String
        Dim sData As String = "'"

        If Me.Fields.Count > 0 Then
            For Each oField As cls_Field In Me.Fields
                If oField.IID = IID And oField.I = FieldIndex Then
                    sData = oField.GetString
                    Exit For
                End If
            Next oField
        End If

        Return sData
    End Function


    ''' <summary>
    ''' Adds the field only when the IID's text keys an existing item, and returns that text on
    ''' success or "" otherwise. An existing field with the same IID and index is not replaced, so
    ''' GetFieldData keeps returning the older one.
    ''' </summary>
    Public Function FieldAdd(ByVal IID As Guid, ByVal FieldIndex As Integer, ByVal Data As String) As String
        Dim sIID = ""
        If Me.Items.Contains(IID.ToString) Then
            Dim oField As New cls_Field
            oField.IID = IID
            oField.I = FieldIndex
            oField.SetData(Data)
            Try
                Me.Fields.Add(oField)
                sIID = oField.IID.ToString
            Catch ex As Exception

            End Try

        End If
        Return sIID
    End Function

    ''' <summary>
    ''' ID is the Guid text used as the item key, and an empty ID returns at once. New Guid(ID) is
    ''' evaluated for each field, so an ID that is not a Guid throws as soon as one field exists.
    ''' </summary>
    Public Sub ItemRemove(ByVal ID As String)
        Dim oField As cls_Field

        If ID.Length = 0 Then Exit Sub

        ' Collection indexes are 1-based, and walking down from the last one keeps each removal
        ' from shifting entries still to be visited. For example, with three fields where the
        ' second and third match, the third is removed, then the second, and the first stays.
        For iField = Me.Fields.Count To 1 Step -1
            oField = Me.Fields.Item(iField)
            If oField.IID = New Guid(ID) Then
                Me.Fields.Remove(iField)
            End If
        Next
        ' The item is found only by its exact key text. An ID in another Guid format, such as one
        ' with braces, still removes the matching fields through Guid comparison but leaves the
        ' item in place.
        If Me.Items.Contains(ID) Then
            Me.Items.Remove(ID)
        End If
    End Sub

    ''' <summary>
    ''' Both collections start empty, so the list methods can be called right after construction.
    ''' </summary>
    Public Sub New()
        Me.Fields = New Microsoft.VisualBasic.Collection
        Me.Items = New Microsoft.VisualBasic.Collection
    End Sub

    ''' <summary>
    ''' Each new item gets its own Guid at construction. FromFile and FromString overwrite it with
    ''' the stored IID.
    ''' </summary>
    Public Class cls_Item
        Public IID As Guid = Guid.NewGuid
        Public ListName As String = ""

        Public Name As String = ""
        ''' <summary>
        ''' Type is held as Int16 and takes ItemType values, which fit easily in that range.
        ''' </summary>
        Public Type As Int16 = cls_Item.ItemType.Unknown

        Public Rating As Int16
        Public Progress As Int16
        Public Locked As Boolean = False

        Public Enum ItemType
            Unknown = 0
            Deal = 1
            Contact = 2
            Appointment = 3
            Task = 4
            Image = 5
            Audio = 6
            Video = 7
            Message = 8
            Text = 9
            Document = 10
        End Enum

    End Class

    ''' <summary>
    ''' Holds one value as text for the item with IID at index I. The SetData overloads format typed
    ''' values into that text, and the Get methods parse it back, falling back to a default when it
    ''' cannot be read.
    ''' </summary>
    Public Class cls_Field
        Public IID As Guid

        Public I As Integer = 0
        Private m_Data As String = ""

        ''' <summary>
        ''' Only non-null, non-empty text counts, so a zero such as "000000000.0000" still reports
        ''' True.
        ''' </summary>
        Public ReadOnly Property HasData() As Boolean
            Get
                If IsNothing(Me.m_Data) = True Then Return False
                If Me.m_Data.Length > 0 Then Return True
                Return False
            End Get
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal FieldIndex As Integer, ByVal Data As String)
            Me.I = FieldIndex
            Me.m_Data = Data
        End Sub

#Region "  Set Data "
        Public Sub SetData(ByVal Data As String)
            Me.m_Data = Data
        End Sub

        Public Sub SetData(ByVal Data As Int16)
            ' The numeric overloads pad to nine integer digits and four decimals. For example, 42
            ' becomes "000000042.0000" and 3.14159 becomes "000000003.1416", while larger values
            ' keep all their digits. The decimal separator follows the current culture.
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "000000000.0000")
        End Sub
        Public Sub SetData(ByVal Data As Single)
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "000000000.0000")
        End Sub
        Public Sub SetData(ByVal Data As Double)
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "000000000.0000")
        End Sub
        Public Sub SetData(ByVal Data As Decimal)
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "000000000.0000")
        End Sub
        Public Sub SetData(ByVal Data As Integer)
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "000000000.0000")
        End Sub
        Public Sub SetData(ByVal Data As Boolean)
            ' Boolean.ToString gives "True" or "False", which GetBoolean reads back with
            ' Boolean.Parse.
            Me.m_Data = Data.ToString
        End Sub
        Public Sub SetData(ByVal Data As DateTime)
            Me.m_Data = Microsoft.VisualBasic.Format(Data, "s")  ' s gives ISO 8601 standard sortable date time.
        End Sub
        Public Sub SetData(ByVal Data As Guid)
            Me.m_Data = Data.ToString
        End Sub

#End Region


        ''' <summary>
        ''' Normalizes the stored text in place, so later reads see the changed value. Null becomes
        ''' empty, and each Replace round halves runs of apostrophes: eight become four, then two,
        ''' then one.
        ''' </summary>
        Public Function GetString() As String
            If IsNothing(Me.m_Data) = True Then
                Me.m_Data = ""
            End If
            If InStr(Me.m_Data, "'") > 0 Then
                Me.m_Data = Replace(Me.m_Data, "''", "'")
                Me.m_Data = Replace(Me.m_Data, "''", "'")
                Me.m_Data = Replace(Me.m_Data, "''", "'")
            End If
            Return Me.m_Data
        End Function

        ''' <summary>
        ''' Non-numeric text returns 0. CInt rounds to the nearest even number, so "000000002.5000"
        ''' gives 2, and text beyond the Integer range throws without being caught.
        ''' </summary>
        Public Function GetInteger() As Integer
            Dim iReturn = 0
            If IsNumeric(Me.m_Data) Then
                iReturn = CInt(Me.m_Data)
            End If
            Return iReturn
        End Function

        ''' <summary>
        ''' Same as GetInteger, but values outside -32768 to 32767 throw on CShort.
        ''' </summary>
        Public Function GetShort() As Int16
            Dim iReturn As Int16 = 0
            If IsNumeric(Me.m_Data) Then
                iReturn = CShort(Me.m_Data)
            End If
            Return iReturn
        End Function

        Public Function GetSingle() As Single
            Dim iReturn As Single = 0
            If IsNumeric(Me.m_Data) Then
                iReturn = CSng(Me.m_Data)
            End If
            Return iReturn
        End Function

        Public Function GetDouble() As Double
            Dim iReturn As Double = 0
            If IsNumeric(Me.m_Data) Then
                iReturn = CDbl(Me.m_Data)
            End If
            Return iReturn
        End Function

        ''' <summary>
        ''' The value is read as Decimal and widened to Double on return, because the declared
        ''' return type is Double.
        ''' </summary>
        Public Function GetDecimal() As Double
            Dim iReturn As Decimal = 0
            If IsNumeric(Me.m_Data) Then
                iReturn = CDec(Me.m_Data)
            End If
            Return iReturn
        End Function

        ''' <summary>
        ''' Any text that Boolean.Parse rejects, including null, gives False.
        ''' </summary>
        Public Function GetBoolean() As Boolean
            Dim iReturn = False
            Try
                iReturn = Boolean.Parse(Me.m_Data)
            Catch ex As Exception

            End Try
            Return iReturn
        End Function

        ''' <summary>
        ''' Text that is not a valid Guid returns the value of New Guid().
        ''' </summary>
        Public Function GetGuid() As Guid
            Dim dg As New Guid()
            Try
                dg = New Guid(Me.m_Data)
            Catch
            End Try
            Return dg
        End Function

        ''' <summary>
        ''' Text that IsDate rejects returns the default DateTime.
        ''' </summary>
        Public Function GetDate() As DateTime
            Dim dtReturn As New DateTime
            If IsDate(Me.m_Data) Then
                dtReturn = CDate(Me.m_Data)
            End If
            Return dtReturn
        End Function


        ''' <summary>
        ''' Values 1 to 6 are the same in all three enums, and values specific to an item kind start
        ''' at 100.
        ''' </summary>
        Public Enum Properties_AppointmentOrTask
            Name = 1
            Created = 2
            Modified = 3
            Owner = 4
            Rating = 5
            Progress = 6
            Type = 100
            StartDate = 101
            DueDate = 102
            ReminderMinutes = 103
            Location = 104
            Mileage = 105
            Milestone = 106
            IsRecurring = 107
            IsNewRecurrance = 108
            IsRecurranceChild = 109
            Links = 110
            ShowAs = 111
            IsAddDay = 112
            Duration = 113
            Body = 114
        End Enum

        Public Enum Properties_Contact
            Name = 1
            Created = 2
            Modified = 3
            Owner = 4
            Rating = 5
            Progress = 6
            Salutation = 100
            First = 101
            Middle = 102
            Surname = 103
            Suffix = 104
            PrimaryPhone = 105
            PrimaryEmail = 106
            PrimaryAddress1 = 107
            PrimaryAddress2 = 108
            PrimaryCity = 109
            PrimaryRegion = 110
            PrimaryPostalCode = 111
            PrimaryCountry = 112
            MobilePhone = 113
            Journal = 114
            Company = 115
            JobTitle = 116
            Role = 117
            HomePhone = 118
            Email2 = 119
            InstantMessageNumber = 120
            FAX = 121
            Assistant = 122
            AssistantPhone = 123
            NextStep = 124
            NextDate = 125
            BirthDay = 126
            ID = 127
            Other = 128
            Industry = 129
            Journal1 = 130
            Journal2 = 131
            Links = 132
            Keywords = 133
        End Enum

        Public Enum Properties_Deal
            Name = 1
            Created = 2
            Modified = 3
            Owner = 4
            Rating = 5
            Progress = 6
            Revenue = 100
            ExpectedDate = 101
            Probability = 102
            Product = 103
            Journal = 104
            Price = 105
            Quantity = 106
            Discount = 107
            Journal1 = 108
            Journal2 = 109
            Links = 110
            ''' <summary>
            ''' NextDate (215) is listed after NextStep (216), so declaration order does not follow
            ''' value order, and the values jump from 110 to 215.
            ''' </summary>
            NextStep = 216
            NextDate = 215
            Conclusion = 217
            Keywords = 220

        End Enum

    End Class

End Class
End Namespace
