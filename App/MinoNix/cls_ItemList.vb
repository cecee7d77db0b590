' Holds a flat list of items and a separate list of indexed string fields tied to items by IID,
' and moves both to and from XML through the dataset_ItemList typed dataset. Items is keyed by IID
' text, so duplicate checks and removals go through Collection.Contains. Fields is unkeyed and
' searched linearly by IID and field index. ToString and ToFile write the same Item and Field
' tables and drop empty and numeric-zero field values. FromFile and FromString rebuild the
' collections from those tables, and ErrorMessage carries the text of the last failure.
Namespace MinoNix
Public Class cls_ItemList
#Region "Declarations"
    ''' <summary>
    ''' Each entry is a cls_Item stored under its IID.ToString as key. ItemAdd, FieldAdd, ItemRemove
    ''' and both readers rely on that key.
    ''' </summary>
    Public Items As Collection
    ''' <summary>
    ''' Unkeyed cls_Field entries. Several may share an IID, and nothing prevents two with the same
    ''' IID and index; GetFieldData then returns the one added first.
    ''' </summary>
    Public Fields As Collection
#End Region
#Region "Inner Classes"
    ''' <summary>
    ''' One list entry. Its IID is both its key in Items and the value that Fields entries use to
    ''' point at it.
    ''' </summary>
    Public Class cls_Item
#Region "Declarations"
        Public IID As Guid
        Public ListName As String
        Public Name As String
        Public Type As Short
        Public Rating As Short
        Public Progress As Short
        Public Locked As Boolean
#End Region
#Region "Inner Classes"
#End Region
#Region "Constructors"
        Public Sub New()
            ' Every new item gets a fresh GUID, so ItemAdd never meets a key collision. The
            ' readers overwrite it with the stored IID.
            IID = Guid.NewGuid
            ListName = ""
            Name = ""
            Type = ItemType.Unknown
            Locked = False
            Progress = 0
            Rating = 0
        End Sub
#End Region
#Region "Subs/Functions"
#End Region
#Region "Reading/Writing File"
#End Region
        Enum ItemType
            Unknown
            Deal
            Contact
            Appointment
            Task
            Image
            Audio
            Video
            Message
            Text
            Document
        End Enum
    End Class
    Public Class cls_Field
#Region "Declarations"
        Public IID As Guid
        Public I As Integer
        Private m_Data As String
#End Region
#Region "Inner Classes"
#End Region
#Region "Constructors"
        Sub New()
            I = 0
            m_Data = ""
        End Sub
        Sub New(ByVal FieldIndex As Integer, ByVal Data As String)
            I = FieldIndex
            m_Data = Data
        End Sub
#End Region
#Region "Properties"
        ''' <summary>
        ''' True only when the stored string is non-null and at least one character long; whitespace
        ''' counts as data.
        ''' </summary>
        Public ReadOnly Property HasData As Boolean
            Get
                If IsNothing(m_Data) Then
                    Return False
                End If
                If m_Data.Length > 0 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
#End Region
#Region "Subs/Functions"
        Public Sub SetData(ByVal Data As String)
            m_Data = Data
        End Sub
        ''' <summary>
        ''' Stores the date as text only when common.DateAndString.IsNotNewDate accepts it.
        ''' Otherwise the field stays empty, and the save paths then skip it.
        ''' </summary>
        Public Sub SetData(ByVal Data As DateTime)
            m_Data = ""
            If common.DateAndString.IsNotNewDate(Data) Then
                m_Data = common.DateAndString.Date2String(Data, False)
            End If
        End Sub
        ''' <summary>
        ''' Turns a null value into an empty string and writes the cleaned result back into m_Data.
        ''' The change is therefore permanent, and it repeats on every later call.
        ''' </summary>
        Public Function GetString() As String
            If IsNothing(m_Data) Then
                m_Data = ""
            End If
            ' Replace double single quotes with a single
            If InStr(m_Data, "'") > 0 Then
                ' Each Replace turns every non-overlapping pair of quotes into one, halving a run.
                ' For example, four quotes become two, then one, and the third pass has nothing
                ' left; three passes reduce any run of up to eight quotes to one.
                m_Data = Replace(m_Data, "''", "'")
                m_Data = Replace(m_Data, "''", "'")
                m_Data = Replace(m_Data, "''", "'")
            End If
            Return m_Data
        End Function
#End Region
#Region "Reading/Writing File"
#End Region
        Enum Properties_Deal
            Name = 1
            Created
            Modified
            Owner
            Rating
            Progress
            Revenue = 100
            ExpectedDate
            Probability
            Product
            Journal
            Price
            Quantity
            Discount
            Journal1
            Journal2
            Links
            ''' <summary>
            ''' Keywords shares 133 with Properties_Contact. NextDate and NextStep are 115 and 116,
            ''' set apart from the run that ends at Links = 110; Conclusion is the template's 217.
            ''' </summary>
            Keywords = 133
            NextStep = 116
            NextDate = 115
            Conclusion = 217
        End Enum
        ''' <summary>
        ''' From Type at 100 the values rise by one, up to Body at 114.
        ''' </summary>
        Enum Properties_AppointmentOrTask
            Name = 1
            Created
            Modified
            Owner
            Rating
            Progress
            Type = 100
            StartDate
            DueDate
            ReminderMinutes
            Location
            Mileage
            Milestone
            IsRecurring
            IsNewRecurrance
            IsRecurranceChild
            Links
            ShowAs
            IsAddDay
            Duration
            Body
        End Enum
        ''' <summary>
        ''' From Salutation at 100 the values rise by one, reaching Links at 132, so the explicit
        ''' Keywords = 133 continues the run unchanged.
        ''' </summary>
        Enum Properties_Contact
            Name = 1
            Created
            Modified
            Owner
            Rating
            Progress
            Salutation = 100
            First
            Middle
            Surname
            Suffix
            PrimaryPhone
            PrimaryEmail
            PrimaryAddress1
            PrimaryAddress2
            PrimaryCity
            PrimaryRegion
            PrimaryPostalCode
            PrimaryCountry
            MobilePhone
            Journal
            Company
            JobTitle
            Role
            HomePhone
            Email2 ' PersonalEmail
            InstantMessageNumber
            FAX
            Assistant
            SkypeName
            NextStep
            NextDate
            BirthDay
            ID
            Other
            Industry
            Journal1
            Journal2
            Links
            Keywords = 133
        End Enum
    End Class
    ''' <summary>
    ''' Cleared at the start of FromString and ToFile and on success in FromFile. Set to the
    ''' exception text, or to a missing-file message, when one of them fails.
    ''' </summary>
    Public ErrorMessage As String
#End Region
#Region "Constructors"
    Public Sub New()
        ErrorMessage = ""
        Fields = New Collection
        Items = New Collection
    End Sub
#End Region
#Region "Properties"
#End Region
#Region "Subs/Functions"
    ''' <summary>
    ''' Builds a comma-separated list of every item's IID text wrapped in single quotes; two items
    ''' give 'x','y' with their GUID text. The Mid call drops the trailing comma, and with no items
    ''' the result is an empty string.
    ''' </summary>
    Public Function IIDList() As String
        Dim Results As String = ""
        If Items.Count > 0 Then
            Dim ActiveItem As cls_Item
            For Each ActiveItem In Items
                Results += "'" & ActiveItem.IID.ToString & "',"
            Next
            Results = Mid(Results, 1, Results.Length - 1)
        End If
        Return Results
    End Function
    ''' <summary>
    ''' Serializes to dataset XML text, with item names cut to 256 characters. With no items the
    ''' result is an empty string, even when Fields holds entries.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim Results As String = ""
        If Items.Count > 0 Then
            Dim MyDataSet As dataset_ItemList = New dataset_ItemList
            Dim ActiveItem As cls_Item
            Dim NewRow As dataset_ItemList.ItemRow
            For Each ActiveItem In Items
                NewRow = MyDataSet.Item.NewItemRow
                NewRow.IID = ActiveItem.IID
                NewRow.Name = Mid(ActiveItem.Name, 1, 256)
                NewRow.Type = ActiveItem.Type
                NewRow.Locked = ActiveItem.Locked
                NewRow.Rating = ActiveItem.Rating
                NewRow.Progress = ActiveItem.Progress
                MyDataSet.Item.Rows.Add(NewRow)
            Next
            ' A field row is written for every field that passes the checks, whether or not its
            ' IID matches an item in Items.
            If Fields.Count Then
                Dim ActiveField As cls_Field
                For Each ActiveField In Fields
                    Dim NewData As String = ActiveField.GetString
                    If Not String.IsNullOrEmpty(NewData) Then
                        Dim IsEmpty As Boolean = False
                        ' Numeric values equal to zero, such as "0" or "0.00", count as empty and
                        ' are not written, so they read back as missing fields.
                        If IsNumeric(NewData) Then
                            Try
                                If CDec(NewData) = 0 Then
                                    IsEmpty = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        If Not IsEmpty Then
                            Dim NewFieldRow As dataset_ItemList.FieldRow = MyDataSet.Field.NewFieldRow
                            NewFieldRow.IID = ActiveField.IID
                            NewFieldRow.I = ActiveField.I
                            NewFieldRow.D = NewData
                            MyDataSet.Field.Rows.Add(NewFieldRow)
                        End If
                    End If
                Next
            End If
            Dim MyStringWriter As New System.IO.StringWriter()
            ' WriteXml emits the Item and Field tables as XML text in the form that FromString
            ' reads back.
            MyDataSet.WriteXml(MyStringWriter)
            Results = MyStringWriter.ToString
        End If
        Return Results
    End Function
    ''' <summary>
    ''' With no items an empty list is written, replacing any existing file. As in ToString, a
    ''' value CDec cannot convert is kept.
    ''' </summary>
    Public Function ToFile(ByVal Filename As String) As Boolean
        Dim Results As String = ""
        ErrorMessage = ""
        If Items.Count > 0 Then
            Dim MyDataSet As New dataset_ItemList
            Dim ActiveItem As cls_Item
            Dim NewRow As dataset_ItemList.ItemRow
            For Each ActiveItem In Items
                NewRow = MyDataSet.Item.NewItemRow
                NewRow.IID = ActiveItem.IID
                ' Unlike ToString, the name is written at full length. FromFile cuts it to 256
                ' characters on reading.
                NewRow.Name = ActiveItem.Name
                NewRow.Type = ActiveItem.Type
                NewRow.Locked = ActiveItem.Locked
                NewRow.Rating = ActiveItem.Rating
                NewRow.Progress = ActiveItem.Progress
                MyDataSet.Item.Rows.Add(NewRow)
            Next
            If Fields.Count Then
                Dim ActiveField As cls_Field
                For Each ActiveField In Fields
                    Dim DataAsString As String = ActiveField.GetString
                    ' GetString turns a null value into an empty string, so Length never meets
                    ' Nothing here.
                    If DataAsString.Length > 0 Then
                        Dim IsEmpty As Boolean = False
                        If IsNumeric(DataAsString) Then
                            Try
                                If CDec(DataAsString) = 0 Then
                                    IsEmpty = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        If Not IsEmpty Then
                            Dim NewFieldRow As dataset_ItemList.FieldRow
                            NewFieldRow = MyDataSet.Field.NewFieldRow
                            NewFieldRow.IID = ActiveField.IID
                            NewFieldRow.I = ActiveField.I
                            NewFieldRow.D = DataAsString
                            MyDataSet.Field.Rows.Add(NewFieldRow)
                        End If
                    End If
                Next
            End If
            Try
                ' A write failure, such as an invalid path or denied access, returns False with
                ' the exception message in ErrorMessage.
                MyDataSet.WriteXml(Filename)
            Catch ex As Exception
                ErrorMessage = ex.Message
                Return False
            End Try
        Else
            Try
                Dim EmptyDataSet As New dataset_ItemList
                EmptyDataSet.WriteXml(Filename)
            Catch ex As Exception
                ErrorMessage = ex.Message
                Return False
            End Try
        End If
        Return True
    End Function
    ''' <summary>
    ''' Replaces both collections with the contents of an XML file. It keeps the current collections
    ''' and returns False only when the file is missing.
    ''' </summary>
    Public Function FromFile(ByVal Filename As String) As Boolean
        If Not System.IO.File.Exists(Filename) Then
            ErrorMessage = "File does not exist: " & Filename
            Return False
        End If
        ' The collections are reset before reading. A file that fails to parse therefore leaves
        ' them empty or partly filled, not as they were.
        Items = New Collection
        Fields = New Collection
        Dim TheFileInfo As New System.IO.FileInfo(Filename)
        ' A zero-length file counts as an empty list and returns True without parsing.
        If TheFileInfo.Length = 0 Then
            Return True
        End If
        Try
            Dim MyDataSet As New dataset_ItemList
            MyDataSet.ReadXml(Filename)
            Dim Active_ItemRow As dataset_ItemList.ItemRow
            For Each Active_ItemRow In MyDataSet.Item
                Dim NewItem As New cls_Item
                NewItem.IID = Active_ItemRow.IID
                ' When the file holds two rows with the same IID, the first is kept and later ones
                ' are skipped. Their field rows are still loaded.
                If Not Items.Contains(NewItem.IID.ToString) Then
                    NewItem.Name = Mid(Active_ItemRow.Name, 1, 256)
                    NewItem.Type = Active_ItemRow.Type
                    NewItem.Locked = Active_ItemRow.Locked
                    NewItem.Progress = Active_ItemRow.Progress
                    NewItem.Rating = Active_ItemRow.Rating
                    Items.Add(NewItem, NewItem.IID.ToString)
                End If
            Next
            Dim Active_FieldRow As dataset_ItemList.FieldRow
            ' Fields are loaded as stored, without checking that an item with their IID exists.
            For Each Active_FieldRow In MyDataSet.Field
                Dim NewField As New cls_Field
                NewField.IID = Active_FieldRow.IID
                NewField.I = Active_FieldRow.I
                NewField.SetData(Active_FieldRow.D)
                Fields.Add(NewField)
            Next
        Catch ex As Exception
            ErrorMessage = ex.Message
            Return False
        End Try
        ErrorMessage = ""
        Return True
    End Function
    ''' <summary>
    ''' A failed parse is reported in ErrorMessage. With Clear False, items already present win
    ''' over incoming rows that have the same IID.
    ''' </summary>
    Public Sub FromString(ByVal XMLString As String, ByVal Clear As Boolean)
        Try
            ErrorMessage = ""
            ' With Clear False the incoming rows are merged into the current lists. New items are
            ' added, and every incoming field is appended, even one whose IID and index already
            ' exist.
            If Clear Then
                Items = New Collection
                Fields = New Collection
            End If
            Dim MyDataSet As New dataset_ItemList
            MyDataSet.ReadXml(New System.IO.StringReader(XMLString))
            Dim Active_ItemRow As dataset_ItemList.ItemRow
            For Each Active_ItemRow In MyDataSet.Item
                Dim NewItem As New cls_Item
                NewItem.IID = Active_ItemRow.IID
                If Not Items.Contains(NewItem.IID.ToString) Then
                    ' Names are taken at full length here, unlike in FromFile.
                    NewItem.Name = Active_ItemRow.Name
                    NewItem.Type = Active_ItemRow.Type
                    NewItem.Locked = Active_ItemRow.Locked
                    NewItem.Progress = Active_ItemRow.Progress
                    NewItem.Rating = Active_ItemRow.Rating
                    Items.Add(NewItem, NewItem.IID.ToString)
                End If
            Next
            Dim Active_FieldRow As dataset_ItemList.FieldRow
            For Each Active_FieldRow In MyDataSet.Field
                Dim NewField As New cls_Field
                NewField.IID = Active_FieldRow.IID
                NewField.I = Active_FieldRow.I
                NewField.SetData(Active_FieldRow.D)
                Fields.Add(NewField)
            Next
        Catch ex As Exception
            ' Rows added before the failure stay in the collections.
            ErrorMessage = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Creates an item with a new IID, adds it under that key and returns the IID text. Any
    ''' exception while assigning or adding returns an empty string and leaves Items without the new
    ''' entry.
    ''' </summary>
    Public Function ItemAdd(ByVal Name As String, ByVal Type As Integer, ByVal Progress As Integer, ByVal Rating As Integer, ByVal Locked As Boolean) As String
        Dim Results As String = ""
        Dim NewItem As New cls_Item
        Try
            NewItem.Name = Name
            NewItem.Type = Type
            NewItem.Progress = Progress
            NewItem.Rating = Rating
            NewItem.Locked = Locked
            Items.Add(NewItem, NewItem.IID.ToString)
            Return NewItem.IID.ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Linear search for the first field with the given IID and index. Its GetString result is
    ''' returned, which also collapses doubled quotes in the stored value.
    ''' </summary>
    Public Function GetFieldData(ByVal IID As Guid, ByVal FieldIndex As Integer) As String
        Dim Results As String = "'"
        If Fields.Count > 0 Then
            Dim MyFields As cls_Field
            For Each MyFields In Fields
                If MyFields.IID = IID And MyFields.I = FieldIndex Then
                    Return MyFields.GetString
                End If
            Next
        End If
        Return Results
    End Function
    ''' <summary>
    ''' Adds a field only when the IID is a key in Items, and returns the IID text. An unknown IID
    ''' or a failed Add returns an empty string.
    ''' </summary>
    Public Function FieldAdd(ByVal IID As Guid, ByVal FieldIndex As Integer, ByVal Data As String) As String
        Dim Results As String = ""
        If Items.Contains(IID.ToString) Then
            Dim NewField As New cls_Field
            NewField.IID = IID
            NewField.I = FieldIndex
            NewField.SetData(Data)
            Try
                Fields.Add(NewField)
                Return NewField.IID.ToString
            Catch ex As Exception

            End Try
        End If
        Return Results
    End Function
    ''' <summary>
    ''' Removes an item and every field that carries its IID. An empty ID returns at once.
    ''' </summary>
    Public Sub ItemRemove(ByVal ID As String)
        If ID.Length = 0 Then Return
        If Fields.Count > 0 Then
            ' Walks backwards because Collection indexes are 1-based and removing entry i shifts
            ' the later ones down. A forward loop would skip the entry after each removal.
            For i As Integer = Fields.Count To 1 Step -1
                Dim myCommon As cls_Field = Fields(i)
                ' New Guid throws a FormatException when ID is not GUID text, so ID must be one
                ' whenever Fields is non-empty.
                If myCommon.IID = New Guid(ID) Then Fields.Remove(i)
            Next
        End If
        If Items.Contains(ID) Then
            Items.Remove(ID)
        End If
    End Sub
#End Region
#Region "Reading/Writing File"
#End Region

End Class
End Namespace
