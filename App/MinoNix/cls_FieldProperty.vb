Namespace MinoNix
''' <summary>
''' The definition of one template field of a contact or a deal: index, label, type, validation,
''' pick list, default value, weight (column order), column visibility, what may be edited, and a
''' description. The designers create it as a component and set its properties. ToString and
''' FromString carry it in one row of the template file (dataset_Template_10, table F).
''' </summary>
Public Class cls_FieldProperty
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' The type names differ between the generations of the code, so several names share one
    ''' value: _Date and Calendar are DateField, _Integer and Integer are NumberInteger, _Decimal
    ''' and Decimal are NumberDecimal, Favorites is FavoritesList, List is ListOfChoices, Percents
    ''' and SliderPercent are Percent, Ratings and SliderRating are Rating, TextArea and Text_Area
    ''' are Journal, Check_List is Checklist, and Spacer is Text. The template file stores the
    ''' value by its current name (StringType). Within one value the names stand in the order
    ''' in which Mono's ToString gives the current name (Text, Checklist, DateField...), which
    ''' the type list of control_FieldEditor shows.
    ''' </summary>
    Public Enum TypeOfField
        Blank = 0
        Text = 1
        Spacer = 1
        Checkbox = 2
        Check_List = 3
        Checklist = 3
        _Date = 4
        DateField = 4
        Calendar = 4
        DateAndTime = 5
        Favorites = 6
        FavoritesList = 6
        List = 7
        ListOfChoices = 7
        _Integer = 8
        NumberInteger = 8
        [Integer] = 8
        _Decimal = 9
        [Decimal] = 9
        NumberDecimal = 9
        NumberCurrency = 10
        Percents = 11
        SliderPercent = 11
        Percent = 11
        Ratings = 12
        Rating = 12
        SliderRating = 12
        Journal = 13
        TextArea = 13
        Text_Area = 13
        Name = 14
    End Enum

    ''' <summary>
    ''' As with TypeOfField, the older names share the values of the current ones: Text is
    ''' TextType, Numeric is DecimalType, Integer is IntegerType, Currency is CurrencyType,
    ''' Percentage is PercentageType, DateField is DateType, Logical is LogicalType, Logical_Y_N is
    ''' LogicalYesNoType, Email is EMailType, PhoneNumber is PhoneNumberType, LinkFile is
    ''' LinkFileType, LinkWebsite is LinkWebAddressType, Formula is FormulaType, Blank is None.
    ''' </summary>
    Public Enum ValidationMethod
        None = 0
        Blank = 0
        TextType = 1
        Text = 1
        DecimalType = 2
        Numeric = 2
        IntegerType = 3
        [Integer] = 3
        Currency = 4
        CurrencyType = 4
        Percentage = 5
        PercentageType = 5
        DateField = 6
        DateType = 6
        LogicalType = 7
        Logical = 7
        LogicalYesNoType = 8
        Logical_Y_N = 8
        EMailType = 9
        Email = 9
        PhoneNumberType = 10
        PhoneNumber = 10
        LinkFileType = 11
        LinkFile = 11
        LinkWebAddressType = 12
        LinkWebsite = 12
        FormulaType = 13
        Formula = 13
    End Enum

    ' The names written to the template file, by value.
    Private Shared ReadOnly TypeNames As String() = {"Blank", "Text", "Checkbox", "Checklist", "DateField", "DateAndTime",
        "FavoritesList", "ListOfChoices", "NumberInteger", "NumberDecimal", "NumberCurrency", "Percent", "Rating", "Journal", "Name"}
    Private Shared ReadOnly ValidationNames As String() = {"None", "TextType", "DecimalType", "IntegerType", "CurrencyType",
        "PercentageType", "DateType", "LogicalType", "LogicalYesNoType", "EMailType", "PhoneNumberType", "LinkFileType",
        "LinkWebAddressType", "FormulaType"}

    Private Const Delimiter As String = "|"
    Private Const ListDelimiter As String = "^"

    Private m_Index As Integer = 0
    Private m_IsDeal As Boolean = False
    Private m_VisibleAsColumn As Boolean = False
    Private m_Weight As Integer = 0
    Private m_Label As String = ""
    Private m_Type As TypeOfField = TypeOfField.Blank
    Private m_Validation As ValidationMethod = ValidationMethod.None
    Private m_Items As New ArrayList
    Private m_DefaultValue As String = ""
    Private m_Description As String = ""

    Public EditName As Boolean = True
    Public EditType As Boolean = True
    Public EditValidation As Boolean = True
    Public EditList As Boolean = True
    Public EditDefault As Boolean = True

    '======================================================================
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The validation is left to follow the type (see Validation).
    ''' </summary>
    Public Sub New(ByVal Index As Integer, ByVal IsDeal As Boolean, ByVal VisibleAsColumn As Boolean,
                   ByVal Weight As Integer, ByVal Label As String, ByVal Type As TypeOfField,
                   ByVal DelimitedList As String, ByVal DefaultValue As String,
                   ByVal EditName As Boolean, ByVal EditType As Boolean, ByVal EditValidation As Boolean,
                   ByVal EditList As Boolean, ByVal EditDefault As Boolean, ByVal Description As String)
        Me.New(Index, IsDeal, VisibleAsColumn, Weight, Label, Type, ValidationMethod.None, DelimitedList, DefaultValue,
               EditName, EditType, EditValidation, EditList, EditDefault)
        Me.Description = Description
    End Sub

    Public Sub New(ByVal Index As Integer, ByVal IsDeal As Boolean, ByVal VisibleAsColumn As Boolean,
                   ByVal Weight As Integer, ByVal Label As String, ByVal Type As TypeOfField,
                   ByVal Validation As ValidationMethod, ByVal DelimitedList As String, ByVal DefaultValue As String)
        Me.New(Index, IsDeal, VisibleAsColumn, Weight, Label, Type, Validation, DelimitedList, DefaultValue,
               True, True, True, True, True)
    End Sub

    Public Sub New(ByVal Index As Integer, ByVal IsDeal As Boolean, ByVal VisibleAsColumn As Boolean,
                   ByVal Weight As Integer, ByVal Label As String, ByVal Type As TypeOfField,
                   ByVal Validation As ValidationMethod, ByVal DelimitedList As String, ByVal DefaultValue As String,
                   ByVal EditName As Boolean, ByVal EditType As Boolean, ByVal EditValidation As Boolean,
                   ByVal EditList As Boolean, ByVal EditDefault As Boolean)
        MyBase.New()
        Me.Index = Index
        Me.IsDeal = IsDeal
        Me.VisibleAsColumn = VisibleAsColumn
        Me.Weight = Weight
        Me.Label = Label
        Me.Type = Type
        Me.Validation = Validation
        Me.DelimitedList = DelimitedList
        Me.DefaultValue = DefaultValue
        Me.EditName = EditName
        Me.EditType = EditType
        Me.EditValidation = EditValidation
        Me.EditList = EditList
        Me.EditDefault = EditDefault
    End Sub

    '======================================================================
    ''' <summary>
    ''' The field's number in its template, and its key there. It also names the record's data
    ''' slot, so it stays the same for the life of a template.
    ''' </summary>
    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    ''' <summary>
    ''' A field belongs either to the deal template or to the contact template. IsContact is the
    ''' inverse of IsDeal and shares its value.
    ''' </summary>
    Public Property IsDeal() As Boolean
        Get
            Return m_IsDeal
        End Get
        Set(ByVal value As Boolean)
            m_IsDeal = value
        End Set
    End Property

    Public Property IsContact() As Boolean
        Get
            Return Not m_IsDeal
        End Get
        Set(ByVal value As Boolean)
            m_IsDeal = Not value
        End Set
    End Property

    Public Property VisibleAsColumn() As Boolean
        Get
            Return m_VisibleAsColumn
        End Get
        Set(ByVal value As Boolean)
            m_VisibleAsColumn = value
        End Set
    End Property

    ''' <summary>
    ''' The sort order of the columns: lower weights come first (cls_FieldPropertyWeightComparer).
    ''' </summary>
    Public Property Weight() As Integer
        Get
            Return m_Weight
        End Get
        Set(ByVal value As Integer)
            m_Weight = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return m_Label
        End Get
        Set(ByVal value As String)
            m_Label = If(value, "")
        End Set
    End Property

    Public Property FieldLabel() As String
        Get
            Return Label
        End Get
        Set(ByVal value As String)
            Label = value
        End Set
    End Property

    Public Property Type() As TypeOfField
        Get
            Return m_Type
        End Get
        Set(ByVal value As TypeOfField)
            m_Type = value
        End Set
    End Property

    Public Property FieldType() As TypeOfField
        Get
            Return Type
        End Get
        Set(ByVal value As TypeOfField)
            Type = value
        End Set
    End Property

    ''' <summary>
    ''' The type by name, as the template file and the type lists show it. Setting it takes any
    ''' name of TypeOfField, in any case and with or without spaces ("Text Area", "List Of
    ''' Choices", "Favorites List"), and "Date" for DateField. An unknown name leaves the type as
    ''' it was.
    ''' </summary>
    Public Property StringType() As String
        Get
            If CInt(m_Type) < 0 OrElse CInt(m_Type) >= TypeNames.Length Then Return CInt(m_Type).ToString
            Return TypeNames(CInt(m_Type))
        End Get
        Set(ByVal value As String)
            m_Type = _ParseType(value, m_Type)
        End Set
    End Property

    ''' <summary>
    ''' Every type that a field of a data form can have, by the names that the type's ToString
    ''' gives, so that a list filled from it can be matched against a field's Type.ToString.
    ''' </summary>
    Public ReadOnly Property TypeOfFieldAsStrings() As ArrayList
        Get
            Dim TheList As New ArrayList
            For Each TheType As TypeOfField In New TypeOfField() {TypeOfField.Text, TypeOfField.Checkbox, TypeOfField.Checklist,
                    TypeOfField.DateField, TypeOfField.DateAndTime, TypeOfField.FavoritesList, TypeOfField.ListOfChoices,
                    TypeOfField.NumberInteger, TypeOfField.NumberDecimal, TypeOfField.NumberCurrency, TypeOfField.Percent,
                    TypeOfField.Rating, TypeOfField.Journal}
                TheList.Add(TheType.ToString)
            Next
            Return TheList
        End Get
    End Property

    ''' <summary>
    ''' A field that was given no validation (None) reads the one that its type implies: DateType
    ''' for dates, LogicalType for a checkbox, the number kinds for numbers, TextType for text and
    ''' lists, and None for a blank field.
    ''' </summary>
    Public Property Validation() As ValidationMethod
        Get
            If m_Validation <> ValidationMethod.None Then Return m_Validation
            Select Case m_Type
                Case TypeOfField.Blank
                    Return ValidationMethod.None
                Case TypeOfField.DateField, TypeOfField.DateAndTime
                    Return ValidationMethod.DateType
                Case TypeOfField.Checkbox
                    Return ValidationMethod.LogicalType
                Case TypeOfField.NumberInteger, TypeOfField.Rating
                    Return ValidationMethod.IntegerType
                Case TypeOfField.NumberDecimal
                    Return ValidationMethod.DecimalType
                Case TypeOfField.NumberCurrency
                    Return ValidationMethod.CurrencyType
                Case TypeOfField.Percent
                    Return ValidationMethod.PercentageType
                Case Else
                    Return ValidationMethod.TextType
            End Select
        End Get
        Set(ByVal value As ValidationMethod)
            m_Validation = value
        End Set
    End Property

    ''' <summary>
    ''' The validation by name. Setting it takes any name of ValidationMethod, in any case and with
    ''' or without spaces; an empty or unknown name sets None, so the type decides.
    ''' </summary>
    Public Property StringValidation() As String
        Get
            If CInt(m_Validation) < 0 OrElse CInt(m_Validation) >= ValidationNames.Length Then Return CInt(m_Validation).ToString
            Return ValidationNames(CInt(m_Validation))
        End Get
        Set(ByVal value As String)
            m_Validation = _ParseValidation(value)
        End Set
    End Property

    ''' <summary>
    ''' The pick list, its entries joined by "^" ("Red^Green^Blue"). It is kept as Items, so a
    ''' change to Items shows here and the other way round. Empty entries are kept as they are.
    ''' </summary>
    Public Property DelimitedList() As String
        Get
            Return String.Join(ListDelimiter, m_Items.ToArray())
        End Get
        Set(ByVal value As String)
            m_Items = New ArrayList
            If Not String.IsNullOrEmpty(value) Then
                m_Items.AddRange(Split(value, ListDelimiter))
            End If
        End Set
    End Property

    Public ReadOnly Property Items() As ArrayList
        Get
            Return m_Items
        End Get
    End Property

    Public Property DefaultValue() As String
        Get
            Return m_DefaultValue
        End Get
        Set(ByVal value As String)
            m_DefaultValue = If(value, "")
        End Set
    End Property

    Public Property FieldDefaultValue() As String
        Get
            Return DefaultValue
        End Get
        Set(ByVal value As String)
            DefaultValue = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = If(value, "")
        End Set
    End Property

    ''' <summary>
    ''' One line for the field's tooltip that says which of its properties may be changed.
    ''' </summary>
    Public ReadOnly Property DescriptionOfEditing() As String
        Get
            Dim Parts As New List(Of String)
            If EditName Then Parts.Add("name")
            If EditType Then Parts.Add("type")
            If EditValidation Then Parts.Add("validation")
            If EditList Then Parts.Add("list")
            If EditDefault Then Parts.Add("default value")
            If Parts.Count = 0 Then Return "Field " & m_Index.ToString & " is fixed: its properties cannot be changed."
            Return "Field " & m_Index.ToString & ": the " & String.Join(", ", Parts.ToArray) & " may be changed."
        End Get
    End Property

    ''' <summary>
    ''' The merge placeholder of the field in a message: "{{C5}}" for contact field 5, "{{D5}}" for
    ''' deal field 5. All tags of a template share their first three characters, which
    ''' cls_Contact.Personalize and cls_Opportunity.Personalize test first.
    ''' </summary>
    Public ReadOnly Property Tag() As String
        Get
            Return "{{" & If(m_IsDeal, "D", "C") & m_Index.ToString & "}}"
        End Get
    End Property

    ''' <summary>
    ''' The ids and placeholder texts of the HTML spans that hold the field's value and label in a
    ''' letter or e-mail (cls_DocumentPersonalization). Contact and deal fields may share an index,
    ''' so the ids carry the record kind.
    ''' </summary>
    Public ReadOnly Property SPANFieldID() As String
        Get
            Return If(m_IsDeal, "deal", "contact") & "_field_" & m_Index.ToString
        End Get
    End Property

    Public ReadOnly Property SPANField() As String
        Get
            Return "[" & m_Label & "]"
        End Get
    End Property

    Public ReadOnly Property SPANLabelID() As String
        Get
            Return If(m_IsDeal, "deal", "contact") & "_label_" & m_Index.ToString
        End Get
    End Property

    Public ReadOnly Property SPANLabel() As String
        Get
            Return m_Label
        End Get
    End Property

    '======================================================================
    ''' <summary>
    ''' One line: Index|IsDeal|VisibleAsColumn|Weight|Type|Validation|EditName|EditType|
    ''' EditValidation|EditList|EditDefault|Label|DelimitedList|DefaultValue|Description.
    ''' Description comes last, so it may hold "|"; the other texts may not.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Join(Delimiter, New String() {
            m_Index.ToString, m_IsDeal.ToString, m_VisibleAsColumn.ToString, m_Weight.ToString,
            StringType, StringValidation,
            EditName.ToString, EditType.ToString, EditValidation.ToString, EditList.ToString, EditDefault.ToString,
            m_Label, DelimitedList, m_DefaultValue, m_Description})
    End Function

    ''' <summary>
    ''' Reads the form that ToString writes. Missing trailing parts keep their current values.
    ''' </summary>
    Public Sub FromString(ByVal DelimitedString As String)
        If DelimitedString Is Nothing Then Exit Sub
        Dim Parts As String() = Split(DelimitedString, Delimiter)
        Dim n As Integer = Parts.Length
        If n > 0 AndAlso IsNumeric(Parts(0)) Then m_Index = CInt(Parts(0))
        If n > 1 Then m_IsDeal = _ParseBoolean(Parts(1), m_IsDeal)
        If n > 2 Then m_VisibleAsColumn = _ParseBoolean(Parts(2), m_VisibleAsColumn)
        If n > 3 AndAlso IsNumeric(Parts(3)) Then m_Weight = CInt(Parts(3))
        If n > 4 Then m_Type = _ParseType(Parts(4), TypeOfField.Blank)
        If n > 5 Then m_Validation = _ParseValidation(Parts(5))
        If n > 6 Then EditName = _ParseBoolean(Parts(6), EditName)
        If n > 7 Then EditType = _ParseBoolean(Parts(7), EditType)
        If n > 8 Then EditValidation = _ParseBoolean(Parts(8), EditValidation)
        If n > 9 Then EditList = _ParseBoolean(Parts(9), EditList)
        If n > 10 Then EditDefault = _ParseBoolean(Parts(10), EditDefault)
        If n > 11 Then Label = Parts(11)
        If n > 12 Then DelimitedList = Parts(12)
        If n > 13 Then DefaultValue = Parts(13)
        If n > 14 Then Description = String.Join(Delimiter, Parts, 14, n - 14)
    End Sub

    '======================================================================
    Private Shared Function _ParseBoolean(ByVal Text As String, ByVal Fallback As Boolean) As Boolean
        Dim Result As Boolean
        If Boolean.TryParse(Trim(Text), Result) Then Return Result
        Return Fallback
    End Function

    Private Shared Function _ParseType(ByVal Text As String, ByVal Fallback As TypeOfField) As TypeOfField
        Dim Name As String = If(Text, "").Trim().Replace(" ", "")
        If Name.Length = 0 Then Return Fallback
        If String.Equals(Name, "Date", StringComparison.OrdinalIgnoreCase) Then Return TypeOfField.DateField
        Dim Result As TypeOfField
        If [Enum].TryParse(Name, True, Result) AndAlso [Enum].IsDefined(GetType(TypeOfField), Result) Then Return Result
        Return Fallback
    End Function

    Private Shared Function _ParseValidation(ByVal Text As String) As ValidationMethod
        Dim Name As String = If(Text, "").Trim().Replace(" ", "")
        Dim Result As ValidationMethod
        If Name.Length > 0 AndAlso [Enum].TryParse(Name, True, Result) AndAlso
            [Enum].IsDefined(GetType(ValidationMethod), Result) Then Return Result
        Return ValidationMethod.None
    End Function
End Class

'==========================================================================
''' <summary>
''' Orders fields by Weight, then by Index (cls_Template.SortedColumns).
''' </summary>
Public Class cls_FieldPropertyWeightComparer
    Implements IComparer
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As cls_FieldProperty = CType(x, cls_FieldProperty)
        Dim b As cls_FieldProperty = CType(y, cls_FieldProperty)
        If a.Weight <> b.Weight Then Return a.Weight.CompareTo(b.Weight)
        Return a.Index.CompareTo(b.Index)
    End Function
End Class

''' <summary>
''' Orders fields by Index (cls_Template.SortedFieldPropertiesByIndex).
''' </summary>
Public Class cls_FieldPropertyIndexComparer
    Implements IComparer
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return CType(x, cls_FieldProperty).Index.CompareTo(CType(y, cls_FieldProperty).Index)
    End Function
End Class

''' <summary>
''' Orders fields by Label, ignoring case, then by Index (cls_Template.SortedFieldPropertiesByLabel).
''' </summary>
Public Class cls_FieldPropertyLabelComparer
    Implements IComparer
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As cls_FieldProperty = CType(x, cls_FieldProperty)
        Dim b As cls_FieldProperty = CType(y, cls_FieldProperty)
        Dim Result As Integer = String.Compare(a.Label, b.Label, StringComparison.CurrentCultureIgnoreCase)
        If Result <> 0 Then Return Result
        Return a.Index.CompareTo(b.Index)
    End Function
End Class
End Namespace
