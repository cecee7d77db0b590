' Holds the field layout of a record form: for each numbered field slot it keeps a label, a
' caret-separated list of choices, a default value, a control style, a validation type and an
' address-book placeholder map, plus group names, sales analysis labels and weights, journal texts
' and author details. The constructor sizes the parallel arrays and builds the standard deal
' layout, Load replaces it from a template XML file, and Set_Contacts_Data_Labels switches to a
' contact layout. The layout routines put data fields in slots 1 to 20, and Set_Property_Labels
' then labels the derived slots from 21 up using the role indexes such as ProductIndex, so it has
' to run after those are set. Save and LoadXML move a whole template dataset to and from one
' working file in per-user isolated storage, reporting failures through ErrorMessage.
Namespace Library
''' <summary>
''' Field numbers start at 1; the built-in layout routines never write element 0 of the per-field
''' arrays.
''' </summary>
Public Class cls_Template

   ''' <summary>
   ''' Count of field slots the accessors treat as valid: 82 after construction and 43 after
   ''' Set_Contacts_Data_Labels, while the arrays keep their original 83 elements when it shrinks.
   ''' </summary>
   Friend FieldCount As Integer
   ''' <summary>
   ''' Parallel arrays indexed by field number, all sized 0 to FieldCount in the constructor.
   ''' </summary>
   Private myLabels() As String
   Private myValueStrings() As String
   ''' <summary>
   ''' Scratch array refilled by ValueCount and read by Value, so those two are used as a pair.
   ''' </summary>
   Private myValues() As String
   Private myDefaultValue() As String
   Private myCtrlStyle() As multiField.ControlStyle
   ''' <summary>
   ''' Placeholder text such as "&lt;Company Name&gt;" naming address-book fields in angle brackets;
   ''' OutlookMap and OutlookMapExists only expose slots 1 to 20.
   ''' </summary>
   Private myOutlookMap() As String

   ''' <summary>
   ''' Titles of the four field groups; GroupName4 also replaces the label of slot 20 in Label.
   ''' </summary>
   Public GroupName1 As String, GroupName2 As String, GroupName3 As String, GroupName4 As String
   Public Foreground As System.Drawing.Color, Background As System.Drawing.Color

   ''' <summary>
   ''' Author details joined by Summary; filled from the Author rows in Load or by the layout
   ''' routines.
   ''' </summary>
   Public authorURL As String, templateAuthor As String, templateCopyright As String, templateRevision As Integer, templateName As String, templateDate As Date


   Public NameIndex As Integer
   ''' <summary>
   ''' Field number holding each role in the current layout; 0 means the layout has no such field,
   ''' which Load sets before reading and which DynamicLabel turns into a "(Not Used)" label.
   ''' CompanyIndex is declared Object but is assigned and passed as a number like the rest.
   ''' </summary>
   Public DiscountIndex As Integer,
          QuantityIndex As Integer,
          AmountIndex As Integer,
          StageIndex As Integer,
          ProbabilityIndex As Integer,
          ProductIndex As Integer,
          TerritoryIndex As Integer,
          TypeIndex As Integer,
          BookDateIndex As Integer,
          CompanyIndex As Object,
          ContactIndex As Integer,
          EmailIndex As Integer,
          EmailIndex_2 As Integer,
          PhoneIndex As Integer,
          AddressIndex As Integer,
          TitleRoleIndex As Integer,
          NextStepIndex As Integer,
          NextStepDateIndex As Integer,
          BirthdayIndex As Integer,
          Index_Index As Integer

   ''' <summary>
   ''' Validation kinds for a field; Load maps a Validation string from the template to the member
   ''' of the same name.
   ''' </summary>
   Public Enum ValidationType
      TextType
      NumericType
      CurrencyType
      PercentageType
      DateType
      LogicalType
      EMailType
      PhoneNumberType
      IntlPhoneNumberType
      LogicalYesNoType
      LinkFileType
      LinkWebAddressType
      FormulaType

   End Enum

   ''' <summary>
   ''' Per-slot validation, sized in the constructor to FieldCount and written by the layout
   ''' routines.
   ''' </summary>
   Public Validation() As ValidationType

   ''' <summary>
   ''' Sixteen elements, 0 to 15; the shown routines fill only 0 to 14.
   ''' </summary>
   Public AnalysisWeight(15) As Double
   Public AnalysisLabel(15) As String
   ''' <summary>
   ''' Journal names and starting texts; Load replaces each only when the template's value is not
   ''' null.
   ''' </summary>
   Public Journal1Name As String = "Research"
   Public Journal2Name As String = "Sales Plan"
   ''' <summary>
   ''' Default text is a set of headings separated by blank lines.
   ''' </summary>
   Public Journal1 As String = "News: " & vbCrLf & vbCrLf & "Financial: " & vbCrLf & vbCrLf & "Markets & Products: " & vbCrLf & vbCrLf & "Key Executives: " & vbCrLf & vbCrLf & "Other: "
   Public Journal2 As String = "Situation: " & vbCrLf & vbCrLf & "Objective: " & vbCrLf & vbCrLf & "Strategy: "

   Public Calculation As New clsCalculation

   ''' <summary>
   ''' Builds the merge tag for a field number, so 5 gives "{{D5}}"; numbers outside 1 to FieldCount
   ''' give an empty string instead of an error. Being the default property, it can be read as
   ''' template(5).
   ''' </summary>
   Default Public ReadOnly Property Tag(ByVal Index As Integer) As String
      Get
         If Index < 1 Or Index > FieldCount Then
            Tag = ""
         Else
            Tag = "{{D" & Index.ToString & "}}"
         End If
      End Get
   End Property

   Public ReadOnly Property Summary() As String
      Get

         Dim summary1 As String, summary2 As String, summary3 As String
         Dim name As String = "Name: " & Me.templateName & vbCrLf
         Dim version As String = "Version: " & Me.templateRevision & vbCrLf
         summary2 = "Date Created: " & Format(Me.templateDate, "d") & vbCrLf
         summary1 = "Author: " & Me.templateAuthor & vbCrLf
         summary3 = Me.templateCopyright

         Summary = name & version & summary2 & summary1 & summary3

      End Get
   End Property

   ''' <summary>
   ''' True unless the field number is in the listed set: 20, 30 and 64 give False, while 21 and 33
   ''' give True. Any number, including 0 or a negative one, is accepted and gives True.
   ''' </summary>
   Public ReadOnly Property IsCategory(ByVal Index As Integer) As Boolean
      Get
         IsCategory = True
         Select Case Index
            Case 20, 22, 28 To 32, 34, 35, 47 To 50, 57 To 61, 63, 64, 72 To 75
               IsCategory = False
         End Select
      End Get
   End Property

   ''' <summary>
   ''' theIndex is an Object, so the range test and lookup are late bound; only slots 1 to 20 are
   ''' mapped and any other number gives an empty string.
   ''' </summary>
   Public ReadOnly Property OutlookMap(ByVal theIndex As Object) As String
      Get
         OutlookMap = ""
         If theIndex > 0 And theIndex <= 20 Then
            OutlookMap = myOutlookMap(theIndex)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Same 1 to 20 window as OutlookMap; True only when that slot holds non-empty placeholder text.
   ''' </summary>
   Public ReadOnly Property OutlookMapExists(ByVal theIndex As Integer) As Boolean
      Get
         OutlookMapExists = False
         If theIndex > 0 And theIndex <= 20 Then
            If Not String.IsNullOrEmpty(myOutlookMap(theIndex)) Then OutlookMapExists = True
         End If
      End Get
   End Property

   ''' <summary>
   ''' Searches from FieldCount down to 1 through Label, so with duplicate labels the highest slot
   ''' wins, and slot 20 is matched by GroupName4 instead of its stored text. Returns 0 when nothing
   ''' matches. In the standard layout slot 46 copies "Product" from slot 8, so this returns 46
   ''' while IndexFromLabel returns 8.
   ''' </summary>
   Public Function Name2Index(ByVal theColumnName As String) As Integer

      Dim J As Integer = FieldCount
      Do While J >= 1
         If theColumnName = Me.Label(J) Then
            Name2Index = J
            Exit Function
         End If

         J -= 1
      Loop
      Name2Index = 0

   End Function


   ''' <summary>
   ''' Restores the built-in weights for analysis items 0 to 14; AnalysisValue divides by their sum,
   ''' so only their ratios within a range matter.
   ''' </summary>
   Public Sub AnalysisWeightDefault()
      AnalysisWeight(0) = 0.2
      AnalysisWeight(1) = 0.2
      AnalysisWeight(2) = 0.3
      AnalysisWeight(3) = 0.2
      AnalysisWeight(4) = 0.2

      AnalysisWeight(5) = 0.4
      AnalysisWeight(6) = 0.4
      AnalysisWeight(7) = 0.25
      AnalysisWeight(8) = 0.4

      AnalysisWeight(9) = 0.3
      AnalysisWeight(10) = 0.3
      AnalysisWeight(11) = 0.3
      AnalysisWeight(12) = 0.3
      AnalysisWeight(13) = 0.4
      AnalysisWeight(14) = 0.4

   End Sub

   ''' <summary>
   ''' Weighted mean of items thestartIndex to theEndIndex inclusive, using AnalysisWeight at the
   ''' same positions. The factor 100 on the weight sum and the final 100 cancel, so the result is
   ''' sum(value*weight)/sum(weight). Example: items 0 and 1, weights 0.2 and 0.2, values 50 and 100
   ''' give 30/40*100 = 75. If every weight in the range is 0 the Double division yields NaN, not an
   ''' exception; positions past 15 raise an index error. Items are read from the Array through late
   ''' binding.
   ''' </summary>
   Public Function AnalysisValue(ByVal theAnalysisItemArray As Array, ByVal thestartIndex As Integer, ByVal theEndIndex As Integer) As Double

      Dim i As Integer
      Dim theSumOfValues As Double = 0
      Dim theSumOfWeights As Double = 0

      For i = thestartIndex To theEndIndex
         theSumOfValues = theSumOfValues + (theAnalysisItemArray(i) * AnalysisWeight(i))
         theSumOfWeights = theSumOfWeights + (100 * AnalysisWeight(i))
      Next

      AnalysisValue = (theSumOfValues / theSumOfWeights) * 100

   End Function

   ''' <summary>
   ''' Clamps the field number into 1 to FieldCount before the lookup, so 0 reads slot 1 and 90
   ''' reads the last slot; returns the enum member's name, such as "TextControl".
   ''' </summary>
   Public ReadOnly Property GetControlTypeAsString(ByVal Index As Integer) As String
      Get
         If Index < 1 Then Index = 1
         If Index > Me.FieldCount Then Index = Me.FieldCount
         GetControlTypeAsString = myCtrlStyle(Index).ToString
      End Get
   End Property

   ''' <summary>
   ''' Returns the raw caret-separated choice list with no range check; declared without a type, so
   ''' callers get an Object.
   ''' </summary>
   Public ReadOnly Property Record(ByVal Index As Integer)
      Get
         Return myValueStrings(Index)
      End Get
   End Property

   ''' <summary>
   ''' No clamping, unlike Label: an out-of-range number raises an index error and a never-assigned
   ''' slot returns Nothing.
   ''' </summary>
   Public ReadOnly Property DefaultValue(ByVal index As Integer) As String
      Get
         Return myDefaultValue(index)
      End Get
   End Property

   ''' <summary>
   ''' Forward search from 1 to the label array's upper bound rather than FieldCount, so slots past
   ''' a reduced FieldCount are still searched; the lowest matching slot wins and 0 means not found.
   ''' It compares stored labels directly, so slot 20 matches its own text and not GroupName4.
   ''' </summary>
   Public ReadOnly Property IndexFromLabel(ByVal findLabel As String) As Integer
      Get
         Dim i As Integer
         Dim UpperI As Integer
         Dim LabelIndex As Integer = 0

         i = 1
         UpperI = myLabels.GetUpperBound(0)

         Do While i <= UpperI
            If myLabels(i) = findLabel Then
               LabelIndex = i
               Exit Do
            End If
            i += 1
         Loop

         Return LabelIndex
      End Get
   End Property


   ''' <summary>
   ''' Numbers below 1 read slot 1. Slot 20 returns GroupName4 instead of its stored text; in both
   ''' built-in layouts the two hold the same word, "Features" or "Categories".
   ''' </summary>
   Public ReadOnly Property Label(ByVal Index As Integer) As String
      Get

         Dim internalIndex As Integer = Index

         If Index < 1 Then internalIndex = 1
         If internalIndex > FieldCount Then Index = FieldCount

         Label = myLabels(internalIndex)

         If internalIndex = 20 Then Label = GroupName4      'Special features field

      End Get
   End Property


   ''' <summary>
   ''' Splits the slot's caret-separated list into myValues and returns the upper bound, which is
   ''' the item count minus one: "Lead^ Assess Business^ Develop Solution" gives 2, and an empty
   ''' list gives a single empty item and 0. Spaces after a caret are kept, so items can start with
   ''' a space.
   ''' </summary>
   Public ReadOnly Property ValueCount(ByVal index) As Integer
      Get
         ReDim myValues(0)
         myValues = Split(myValueStrings(index), "^", -1, CompareMethod.Text)
         Return myValues.GetUpperBound(0)
      End Get
   End Property

   ''' <summary>
   ''' One-based view of the items from the most recent ValueCount call, so Value(1) is myValues(0);
   ''' numbers below 1 read the first item and numbers past the last item raise an index error. This
   ''' property does not know which slot was split, so ValueCount must be called for the wanted slot
   ''' first.
   ''' </summary>
   Public ReadOnly Property Value(ByVal Index As Integer) As String
      Get
         Dim internalIndex As Integer = Index
         If internalIndex < 1 Then internalIndex = 1
         Value = myValues(internalIndex - 1)
      End Get
   End Property

   ''' <summary>
   ''' No range check; unlike GetControlTypeAsString it returns the enum value itself.
   ''' </summary>
   Public ReadOnly Property Style(ByVal Index As Integer) As multiField.ControlStyle
      Get
         Return myCtrlStyle(Index)
      End Get
   End Property


   ''' <summary>
   ''' Writes the caller's dataset as XML to the working file in the user's domain-scoped isolated
   ''' store; nothing from this object's own fields is written. Returns False and sets ErrorMessage
   ''' on failure. The old file is deleted first because OpenOrCreate does not truncate, so a
   ''' shorter new document would otherwise leave the end of the previous one in the file.
   ''' </summary>
   Public Function Save(ByVal ds As dataTemplate) As Boolean

      Save = True

      Dim file As System.IO.IsolatedStorage.IsolatedStorageFile
      file = System.IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain()

      Try
         Try
            ' Asking for the exact file name returns a non-empty array only when that file exists.
            If file.GetFileNames(template_Working_Filename).GetLength(0) <> 0 Then
               file.DeleteFile(template_Working_Filename)
            End If
         Catch ex As Exception
            ' A failed delete stops the save before anything is written; the outer Finally still
            ' runs.
            ErrorMessage = ex.Message
            Return False
         End Try

         Using file_stream As New System.IO.IsolatedStorage.IsolatedStorageFileStream(template_Working_Filename, IO.FileMode.OpenOrCreate, file)
            Using objWriter As New System.IO.StreamWriter(file_stream)

               ds.WriteXml(objWriter)
               objWriter.Close()
            End Using
         End Using

      Catch ex As Exception
         Save = False
         ErrorMessage = ex.Message
      Finally
         ' ds is passed ByVal, so only the local references are cleared and the caller keeps its
         ' dataset.
         file = Nothing
         ds = Nothing
      End Try

   End Function
   ''' <summary>
   ''' Reads a template dataset from any path. DTD processing is prohibited and no resolver is set,
   ''' so a document declaring a DTD throws and no external resource is fetched; any failure returns
   ''' Nothing with the message in ErrorMessage.
   ''' </summary>
   Public Function LoadXML(ByVal Filename As String) As dataTemplate

      Dim ds As New dataTemplate

      Try
         Dim readerSettings As New System.Xml.XmlReaderSettings()
         readerSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
         readerSettings.XmlResolver = Nothing
         Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(Filename, readerSettings)
            ds.ReadXml(reader)
         End Using

      Catch ex As Exception
         ErrorMessage = ex.Message
         Return Nothing
      End Try

      Return ds

   End Function

   ''' <summary>
   ''' Reads back the working file written by Save; returns Nothing with ErrorMessage set when the
   ''' file is missing or cannot be parsed.
   ''' </summary>
   Public Function LoadXML() As dataTemplate

      Dim ds As New dataTemplate
      Dim file As System.IO.IsolatedStorage.IsolatedStorageFile
      file = System.IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain()

      If file.GetFileNames(template_Working_Filename).GetLength(0) <> 0 Then
         Dim file_stream As New System.IO.IsolatedStorage.IsolatedStorageFileStream(template_Working_Filename, IO.FileMode.Open, file)
         Dim objReader As New System.IO.StreamReader(file_stream)

         Try
            ds.ReadXml(objReader)
            objReader.Close()
         Catch ex As IO.IOException
            ds = Nothing
            ErrorMessage = ex.Message
            Return Nothing
         Catch ex As Exception
            ds = Nothing
            ErrorMessage = ex.Message
            Return Nothing
         Finally
            objReader.Close()
         End Try
      Else
         ds = Nothing
         ErrorMessage = "No working template file was found."
         Return Nothing
      End If

      Return ds

   End Function

   ''' <summary>
   ''' Replaces the current layout with one read from a template XML file and returns True on
   ''' success. Labels, lists, defaults and maps of slots 1 to FieldCount are blanked first and the
   ''' role indexes drop to 0, so fields the file does not define stay blank and roles it does not
   ''' name count as unused. Control styles and validations are not cleared, so a slot the file
   ''' leaves out keeps its previous ones.
   ''' </summary>
   Shadows Function Load(ByVal TemplatePath As String) As Boolean
      Dim I As Integer

      For I = 1 To Me.FieldCount
         myLabels(I) = ""
         myValueStrings(I) = ""
         Me.myDefaultValue(I) = ""
         Me.myOutlookMap(I) = ""
      Next

      QuantityIndex = 0
      DiscountIndex = 0
      AmountIndex = 0
      BookDateIndex = 0
      StageIndex = 0
      ProbabilityIndex = 0
      ProductIndex = 0
      TypeIndex = 0
      CompanyIndex = 0
      ContactIndex = 0
      TitleRoleIndex = 0
      PhoneIndex = 0
      EmailIndex = 0
      AddressIndex = 0
      ' NameIndex is not read from the file, so the name field is slot 1 after any load.
      NameIndex = 1

      '****************************************************
      'Load new template
      '****************************************************

      Dim myTemplate As dataTemplate
      Dim author As DataTemplate.AuthorRow
      Dim environment As DataTemplate.EnvironmentRow
      Dim labelDefinitions As DataTemplate.LabelDefinitionsRow

      myTemplate = New dataTemplate

      Try
         Dim readerSettings As New System.Xml.XmlReaderSettings()
         readerSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
         readerSettings.XmlResolver = Nothing
         Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(TemplatePath, readerSettings)
            myTemplate.ReadXml(reader)
         End Using
      Catch ex As Exception
         ' The arrays were already blanked above, so the standard labels are written back to leave
         ' a usable layout before returning False.
         Set_Standard_Data_Labels()
         Set_Property_Labels()

         ErrorMessage = ex.Message
         Return False
      End Try

      Try
         Dim myValue As Object
         Dim theIndex As Integer

         ' Each LabelDefinitions row fills the slot named by its Index column. Control or
         ' Validation text that matches none of the listed names leaves that slot's previous style
         ' or validation in place, and an Index past the array bound raises an error handled by
         ' the Catch below.
         For Each labelDefinitions In myTemplate.LabelDefinitions

            theIndex = labelDefinitions.Item("Index")
            myValue = labelDefinitions.Item("Control")
            If myValue = "TextControl" Then
               myCtrlStyle(theIndex) = multiField.ControlStyle.TextControl
            ElseIf myValue = "ComboBoxControl" Then
               myCtrlStyle(theIndex) = multiField.ControlStyle.ComboBoxControl
            ElseIf myValue = "FixedComboBoxControl" Then
               myCtrlStyle(theIndex) = multiField.ControlStyle.FixedComboBox
            ElseIf myValue = "DatePickControl" Then
               myCtrlStyle(theIndex) = multiField.ControlStyle.DatePickControl
            ElseIf myValue = "CheckBoxControl" Then
               myCtrlStyle(theIndex) = multiField.ControlStyle.CheckBoxControl
            End If

            myValue = labelDefinitions.Item("Validation")

            If myValue = "TextType" Then
               Validation(theIndex) = ValidationType.TextType
            ElseIf myValue = "NumericType" Then
               Validation(theIndex) = ValidationType.NumericType
            ElseIf myValue = "CurrencyType" Then
               Validation(theIndex) = ValidationType.CurrencyType
            ElseIf myValue = "DateType" Then
               Validation(theIndex) = ValidationType.DateType
            ElseIf myValue = "PercentageType" Then
               Validation(theIndex) = ValidationType.PercentageType
            ElseIf myValue = "LogicalType" Then
               Validation(theIndex) = ValidationType.LogicalType
            ElseIf myValue = "EMailType" Then
               Validation(theIndex) = ValidationType.EMailType
            ElseIf myValue = "PhoneNumberType" Then
               Validation(theIndex) = ValidationType.PhoneNumberType
            ElseIf myValue = "IntlPhoneNumberType" Then
               Validation(theIndex) = ValidationType.IntlPhoneNumberType
            ElseIf myValue = "LogicalYesNoType" Then
               Validation(theIndex) = ValidationType.LogicalYesNoType
            ElseIf myValue = "FormulaType" Then
               Validation(theIndex) = ValidationType.FormulaType
            End If

            myLabels(theIndex) = labelDefinitions.Item("Label")
            myValueStrings(theIndex) = labelDefinitions.Item("Values")
            Me.myDefaultValue(theIndex) = labelDefinitions.Item("DefaultValue")
            Me.myOutlookMap(theIndex) = labelDefinitions.OutlookMap

         Next
         labelDefinitions = Nothing

         ' Every Environment row overwrites the same fields, so with several rows the last one
         ' wins.
         For Each environment In myTemplate.Environment

            GroupName1 = environment.GroupName1
            GroupName2 = environment.GroupName2
            GroupName3 = environment.GroupName3
            GroupName4 = environment.GroupName4

            If environment.IsJournal1NameNull = False Then Journal1Name = environment.Journal1Name
            If environment.IsJournal2NameNull = False Then Journal2Name = environment.Journal2Name
            If environment.IsJournal1Null = False Then Journal1 = environment.Journal1
            If environment.IsJournal2Null = False Then Journal2 = environment.Journal2

            ' The role indexes come from the file; NextStepIndex, NextStepDateIndex, BirthdayIndex
            ' and EmailIndex_2 are neither reset above nor loaded here, so they keep their values
            ' from before the load.
            DiscountIndex = environment.DiscountIndex
            QuantityIndex = environment.QuantityIndex
            AmountIndex = environment.AmountIndex
            BookDateIndex = environment.BookDateIndex
            ProductIndex = environment.ProductIndex
            StageIndex = environment.StageIndex
            ProbabilityIndex = environment.ProbabilityIndex
            TypeIndex = environment.TypeIndex
            TerritoryIndex = environment.TerritoryIndex
            EmailIndex = environment.EmailIndex
            CompanyIndex = environment.CompanyIndex
            ProductIndex = environment.ProductIndex
            PhoneIndex = environment.PhoneIndex
            AddressIndex = environment.AddressIndex
            TitleRoleIndex = environment.RoleIndex
            ContactIndex = environment.ContactIndex

            ' Labels and weights for analysis items 0 to 14 replace the defaults; the weights
            ' loaded here drive AnalysisValue.
            AnalysisLabel(0) = environment.SalesAnalysis1
            AnalysisLabel(1) = environment.SalesAnalysis2
            AnalysisLabel(2) = environment.SalesAnalysis3
            AnalysisLabel(3) = environment.SalesAnalysis4
            AnalysisLabel(4) = environment.SalesAnalysis5
            AnalysisLabel(5) = environment.SalesAnalysis6
            AnalysisLabel(6) = environment.SalesAnalysis7
            AnalysisLabel(7) = environment.SalesAnalysis8
            AnalysisLabel(8) = environment.SalesAnalysis9
            AnalysisLabel(9) = environment.SalesAnalysis10
            AnalysisLabel(10) = environment.SalesAnalysis11
            AnalysisLabel(11) = environment.SalesAnalysis12
            AnalysisLabel(12) = environment.SalesAnalysis13
            AnalysisLabel(13) = environment.SalesAnalysis14
            AnalysisLabel(14) = environment.SalesAnalysis15

            AnalysisWeight(0) = environment.SalesAnalysisWeight1
            AnalysisWeight(1) = environment.SalesAnalysisWeight2
            AnalysisWeight(2) = environment.SalesAnalysisWeight3
            AnalysisWeight(3) = environment.SalesAnalysisWeight4
            AnalysisWeight(4) = environment.SalesAnalysisWeight5
            AnalysisWeight(5) = environment.SalesAnalysisWeight6
            AnalysisWeight(6) = environment.SalesAnalysisWeight7
            AnalysisWeight(7) = environment.SalesAnalysisWeight8
            AnalysisWeight(8) = environment.SalesAnalysisWeight9
            AnalysisWeight(9) = environment.SalesAnalysisWeight10
            AnalysisWeight(10) = environment.SalesAnalysisWeight11
            AnalysisWeight(11) = environment.SalesAnalysisWeight12
            AnalysisWeight(12) = environment.SalesAnalysisWeight13
            AnalysisWeight(13) = environment.SalesAnalysisWeight14
            AnalysisWeight(14) = environment.SalesAnalysisWeight15

         Next
         environment = Nothing

         ' As with Environment, the last Author row wins.
         For Each author In myTemplate.Author
            templateAuthor = author.AuthorName
            templateName = author.TemplateTitle
            templateDate = author.RevisionDate
            templateRevision = author.Version
            templateCopyright = author.Copyright
            authorURL = author.AuthorURL
         Next

         author = Nothing

      Catch ex As Exception
         ' A failure while copying rows leaves a partly loaded layout, so the standard labels are
         ' written back before returning False.
         Set_Standard_Data_Labels()
         Set_Property_Labels()
         ErrorMessage = ex.Message
         Return False
      End Try

      ' Derived labels are rebuilt last, after the role indexes are loaded, so labels such as
      ' "Product (Not Used)" follow the template's fields.
      Set_Property_Labels()

      Return True

   End Function

   ''' <summary>
   ''' Switches to the contact layout: slots 1 to 20 become contact fields, 21 to 43 get fixed
   ''' derived labels and FieldCount drops to 43. Only default values are cleared first, so choice
   ''' lists and address-book maps already in slots that get none here stay as they were. Role
   ''' indexes this layout does not assign, such as ProductIndex and AddressIndex, keep their
   ''' earlier values, as do the analysis settings and journals.
   ''' </summary>
   Public Sub Set_Contacts_Data_Labels()

      Dim clsA As clsAddress

      For I As Integer = 1 To 20
         myDefaultValue(I) = ""
      Next

      ' J starts at 0 and is raised before each field, so the fields fill slots 1 to 20 in order.
      Dim J As Integer = 0

      'Name: First Name Last Name
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ContactField
      myLabels(J) = "Name"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<First Name> <Last Name>"
      ' The Name field doubles as the contact role, so NameIndex and ContactIndex both point at
      ' slot 1.
      NameIndex = J
      ContactIndex = J

      'Company
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Company"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<Company Name>"
      CompanyIndex = J

      'Title
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Title"
      Validation(J) = ValidationType.TextType

      'Role
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Role"
      myValueStrings(J) = "Business User^" & _
                          "Decision Maker^" & _
                          "Economic Buyer^" & _
                          "Economic Decision Maker^" & _
                          "Evaluator^" & _
                          "Executive Sponsor^" & _
                          "Influencer^" & _
                          "Not Yet Known^" & _
                          "Technical Buyer^" & _
                          "Other"
      Validation(J) = ValidationType.TextType
      TitleRoleIndex = J

      'Phone
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Bus Phone"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Business Phone>"
      PhoneIndex = J

      'Mobile
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Mobile"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Mobile Phone>"

      'Fax
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Fax"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Business FAX Number>"

      'Home
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Home"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Home Phone>"

      'Email
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Email"
      Validation(J) = ValidationType.EMailType
      myOutlookMap(J) = "<Email Address (1)>"
      EmailIndex = J

      'Email 2
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Email 2"
      Validation(J) = ValidationType.EMailType
      myOutlookMap(J) = "<Email Address (2)>"
      EmailIndex_2 = J

      'IM
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "IM"
      Validation(J) = ValidationType.EMailType

      'Ass't
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ContactField
      myLabels(J) = "Assistant"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<Assistant Name>"

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Ass't Phone"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Assistant Phone>"

      'Next Step
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Next Step"
      myValueStrings(J) = "Not Determined Yet^Cold Call^Telephone Call^Visit^Meeting^Demonstration^Evaluation^Letter^Email^Proposal^Quote^Close^Installation^Implementation"
      myDefaultValue(J) = "Not Determined Yet"
      Validation(J) = ValidationType.TextType
      NextStepIndex = J

      'Next Date
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.DatePickControl
      myLabels(J) = "Next Date"
      myDefaultValue(J) = ""
      Validation(J) = ValidationType.DateType
      ' The next-step date also serves as the booking date, so both indexes point at slot 15.
      BookDateIndex = J
      NextStepDateIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.DatePickControl
      myLabels(J) = "Birthday"
      myDefaultValue(J) = ""
      Validation(J) = ValidationType.DateType
      BirthdayIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "ID"
      Validation(J) = ValidationType.TextType

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Other"
      Validation(J) = ValidationType.TextType
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Industry"
      myValueStrings(J) = "Accident & Health Insurance^Advertising Agencies^Aerospace/Defense - Major Diversified^Aerospace/Defense Products & Services^Agricultural Chemicals^Air Delivery & Freight Services^Air Services, Other^Aluminum^Apparel Stores^Appliances^Application Software^Asset Management^Auto Dealerships^Auto Manufacturers - Major^Auto Parts^Auto Parts Stores^Auto Parts Wholesale^Basic Materials Wholesale^Beverages - Brewers^Beverages - Soft Drinks^Beverages - Wineries & Distillers^Biotechnology^Broadcasting - Radio^Broadcasting - TV^Building Materials Wholesale^Business Equipment^Business Services^Business Software & Services^Catalog & Mail Order Houses^CATV Systems^Cement^Chemicals - Major Diversified^Cigarettes^Cleaning Products^Closed-End Fund - Debt^Closed-End Fund - Equity^Closed-End Fund - Foreign^Communication Equipment^Computer Based Systems^Computer Peripherals^Computers Wholesale^Confectioners^Conglomerates^Consumer Services^Copper^Credit Services^Dairy Products^Data Storage Devices^Department Stores^Diagnostic Substances^Discount, Variety Stores^Diversified Communication Services^Diversified Computer Systems^Diversified Electronics^Diversified Investments^Diversified Machinery^Diversified Utilities^Drug Delivery^Drug Manufacturers - Major^Drug Manufacturers - Other^Drug Related Products^Drug Stores^Drugs - Generic^Drugs Wholesale^Education & Training Services^Electric Utilities^Electronic Equipment^Electronics Stores^Electronics Wholesale^Entertainment - Diversified^Farm & Construction Machinery^Farm Products^Food - Major Diversified^Food Wholesale^Foreign Money Center Banks^Foreign Regional Banks^Foreign Utilities^Gaming Activities^Gas Utilities^General Building Materials^General Contractors^General Entertainment^Gold^Grocery Stores^Health Care Plans^Healthcare Information Services^Heavy Construction^Home Furnishing Stores^Home Furnishings & Fixtures^Home Health Care^Home Improvement Stores^Hospitals^Housewares & Accessories^Independent Oil & Gas^Industrial Electrical Equipment^Industrial Equipment & Components^Industrial Equipment Wholesale^Industrial Metals & Minerals^Information & Delivery Services^Information Technology Services^Insurance Brokers^Internet Information Providers^Internet Service Providers^Internet Software & Services^Investment Brokerage - National^Investment Brokerage - Regional^Jewelry Stores^Life Insurance^Lodging^Long Distance Carriers^Long-Term Care Facilities^Lumber, Wood Production^Machine Tools & Accessories^Major Airlines^Major Integrated Oil & Gas^Management Services^Manufactured Housing^Marketing Services^Meat Products^Medical Appliances & Equipment^Medical Equipment Wholesale^Medical Instruments & Supplies^Medical Laboratories & Research^Medical Practitioners^Metal Fabrication^Money Center Banks^Mortgage Investment^Movie Production, Theaters^Multimedia & Graphics Software^Music & Video Stores^Networking & Communication Devices^Nonmetallic Mineral Mining^Office Supplies^Oil & Gas Drilling & Exploration^Oil & Gas Equipment & Services^Oil & Gas Pipelines^Oil & Gas Refining & Marketing^Packaging & Containers^Paper & Paper Products^Personal Computers^Personal Products^Personal Services^Photographic Equipment & Supplies^Pollution & Treatment Controls^Printed Circuit Boards^Processed & Packaged Goods^Processing Systems & Products^Property & Casualty Insurance^Property Management^Publishing - Books^Publishing - Newspapers^Publishing - Periodicals^Railroads^Real Estate Development^Recreational Goods, Other^Recreational Vehicles^Regional - Mid-Atlantic Banks^Regional - Midwest Banks^Regional - Northeast Banks^Regional - Pacific Banks^Regional - Southeast Banks^Regional - Southwest Banks^Regional Airlines^REIT - Diversified^REIT - Healthcare Facilities^REIT - Hotel/Motel^REIT - Industrial^REIT - Office^REIT - Residential^REIT - Retail^Rental & Leasing Services^Research Services^Residential Construction^Resorts & Casinos^Restaurants^Rubber & Plastics^Savings & Loans^Scientific & Technical Instruments^Security & Protection Services^Security Software & Services^Semiconductor - Broad Line^Semiconductor - Integrated Circuits^Semiconductor - Specialized^Semiconductor Equipment & Materials^Semiconductor- Memory Chips^Shipping^Silver^Small Tools & Accessories^Specialized Health Services^Specialty Chemicals^Specialty Eateries^Specialty Retail, Other^Sporting Activities^Sporting Goods^Sporting Goods Stores^Staffing & Outsourcing Services^Steel & Iron^Surety & Title Insurance^Synthetics^Technical & System Software^Technical Services^Telecom Services - Domestic^Telecom Services - Foreign^Textile - Apparel Clothing^Textile - Apparel Footwear & Accessories^Textile Industrial^Tobacco Products, Other^Toy & Hobby Stores^Toys & Games^Trucking^Trucks & Other Vehicles^Waste Management^Water Utilities^Wholesale, Other^Wireless Communications"
      myDefaultValue(J) = "Not Yet Known"
      Validation(J) = ValidationType.TextType
      ' The Industry list takes the Type role, so TypeIndex is slot 19.
      TypeIndex = J

      ' Slot 20 gets no control style or validation here, so it keeps what earlier layout code
      ' left; Label shows GroupName4 for it.
      J += 1
      myLabels(J) = "Categories"
      myValueStrings(J) = "Call^" & _
                          "Do Not Call^" & _
                          "Mail list^" & _
                          "Email List^" & _
                          "Newsletters^" & _
                          "Announcements^" & _
                          "Events^" & _
                          "Social^" & _
                          "Networking^" & _
                          "Vendor^" & _
                          "Colleague^" & _
                          "Competitor^" & _
                          "Key Contact^" & _
                          "Analyst^" & _
                          "Press^" & _
                          "Executive"
      myDefaultValue(J) = ""

      ' Fixed derived labels for the contact layout; unlike Set_Property_Labels, none of them
      ' depend on the role indexes.
      myLabels(21) = "Week of Next Step"
      myLabels(22) = "Month of Next Step"
      myLabels(23) = "Quarter  of Next Step"
      myLabels(24) = "Year of Next Step"
      myLabels(25) = "Age In Days"
      myLabels(26) = "Overdue"
      myLabels(27) = "Created"
      myLabels(28) = "Last Modified"
      myLabels(29) = "Owner"
      myLabels(30) = "Rating"
      myLabels(31) = "Progress"
      myLabels(32) = "Status"
      myLabels(33) = "Birthday"

      myLabels(34) = "First"
      myLabels(35) = "Last"

      clsA = New clsAddress
      ' Six address-part labels come from clsAddress in its order 0 to 5.
      myLabels(36) = clsA.Label(0)
      myLabels(37) = clsA.Label(1)
      myLabels(38) = clsA.Label(2)
      myLabels(39) = clsA.Label(3)
      myLabels(40) = clsA.Label(4)
      myLabels(41) = clsA.Label(5)

      clsA = Nothing

      myLabels(42) = "Index"
      myLabels(43) = "Locked"

      ' Set after the labels, so Tag, Label, Name2Index and the other clamped accessors now stop
      ' at slot 43; the arrays keep their larger size.
      FieldCount = 43
      Foreground = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
      Background = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

      GroupName1 = "Personal"
      GroupName2 = "Communication"
      GroupName3 = "Action & Information"
      GroupName4 = "Categories"
      templateAuthor = "Sample Author"
      templateName = "Contact"
      templateDate = "November 17, 2007"
      templateRevision = 3
      templateCopyright = "Copyright 2007, Sample Author. All rights reserved."
      authorURL = "http://www.author-b.example"


   End Sub
   ''' <summary>
   ''' Fills slots 1 to 20 with the built-in deal layout and sets matching role indexes, analysis
   ''' labels, group names, colors and author details. J starts at 1 and rises before each later
   ''' field, placing Deal Name in slot 1 and Conclusion in slot 19, while slot 20 is set directly.
   ''' It leaves FieldCount and the analysis weights alone and does not clear slots first.
   ''' </summary>
   Public Sub Set_Standard_Data_Labels()

      Dim J As Integer = 1

      'Personal Information
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Deal Name"
      myDefaultValue(J) = "New"
      Validation(J) = ValidationType.TextType
      NameIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Contact"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<Last Name>, <First Name> <Middle Name>"
      ContactIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Role"
      myValueStrings(J) = "Business User^Decision Maker^Economic Buyer^Economic Decision Maker^Evaluator^Executive Sponsor^Influencer^Not Yet Known^Technical Buyer^Other"

      Validation(J) = ValidationType.TextType
      TitleRoleIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Company"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<Company Name>"
      CompanyIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Email"
      Validation(J) = ValidationType.EMailType
      myOutlookMap(J) = "<Email Address (1)>"
      EmailIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Phone"
      Validation(J) = ValidationType.PhoneNumberType
      myOutlookMap(J) = "<Business Phone>"
      PhoneIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Address"
      Validation(J) = ValidationType.TextType
      myOutlookMap(J) = "<Business Address Street><Newline><Business Address City>, <Business Address State> <Business Address Zip Code>"
      AddressIndex = J


      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Product"
      Validation(J) = ValidationType.TextType
      ProductIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Discount"
      myDefaultValue(J) = "0%"
      ' Choices after the first keep a leading space, which ValueCount and Value return unchanged.
      myValueStrings(J) = "0%^ 5%^ 10%^ 15%^ 20%^ 25%^ 30%^ 35%^ 40%^ 45%^ 50%"
      Validation(J) = ValidationType.PercentageType
      DiscountIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Quantity"
      myDefaultValue(J) = "1"
      Validation(J) = ValidationType.NumericType
      QuantityIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.TextControl
      myLabels(J) = "Price"
      Validation(J) = ValidationType.CurrencyType
      AmountIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Stage"
      myValueStrings(J) = "Lead^ Assess Business^ Develop Solution^ Present/Propose^ Gain Commitment^ Implement/Confirm"
      myDefaultValue(J) = "Lead"
      Validation(J) = ValidationType.TextType
      StageIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Probability"
      myValueStrings(J) = "0% - Lost^ 25% - Long Shot^ 50% - Competitive^ 75% - Favored^ 90% - Verbal Commitment^ 100% - Won"
      ' The default includes the leading space so it equals the second list item exactly as split.
      myDefaultValue(J) = " 25% - Long Shot"
      Validation(J) = ValidationType.TextType
      ProbabilityIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Next Step"
      myValueStrings(J) = "Not Determined Yet^Cold Call^Telephone Call^Visit^Meeting^Demonstration^Evaluation^Letter^Email^Proposal^Quote^Close^Installation^Implementation"
      myDefaultValue(J) = "Not Determined Yet"
      Validation(J) = ValidationType.TextType
      NextStepIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.DatePickControl
      myLabels(J) = "Next Date"
      myDefaultValue(J) = ""
      Validation(J) = ValidationType.DateType
      NextStepDateIndex = J

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Lead Source"
      myValueStrings(J) = "Advertisement^ Internet^ Campaign^ Trade Show^ Call In^ Prospecting^ Cold Call^ Reference"
      Validation(J) = ValidationType.TextType

      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Type"
      myValueStrings(J) = "Not Yet Known^Direct^Indirect^Federal Government^Fortune 100^ Fortune 500^Public^ Private^Small Business^State and Local Government^Partner^ Reseller"
      myDefaultValue(J) = "Not Yet Known"
      Validation(J) = ValidationType.TextType

      ' Set before J moves on, so TypeIndex points at the Type field, slot 17.
      TypeIndex = J
      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.DatePickControl
      myLabels(J) = "Order Date"
      myDefaultValue(J) = ""
      Validation(J) = ValidationType.DateType
      BookDateIndex = J


      J += 1
      myCtrlStyle(J) = multiField.ControlStyle.ComboBoxControl
      myLabels(J) = "Conclusion"
      Validation(J) = ValidationType.TextType
      myValueStrings(J) = "Won - Price^Won - Cost of Ownership^Won - Financing^Won - Delivery^Won - Product Features^Won - Service/Support^Won - Relationship^Won - Brand^No Decision^Lost - Price^Lost - Cost of Ownership^Lost - Financing^Lost - Delivery^Lost - Product Features^Lost - Service/Support^Lost - Relationship^Lost - Brand"

      ' Slot 20 is written by number rather than through J; only its label, list and default are
      ' set here, and its control style and validation are left as they were.
      myLabels(20) = "Features"
      myValueStrings(20) = "Price^ Cost of Ownership^ Financing^ Delivery^ Product features^ Service/Support^ Relationship^Brand"
      myDefaultValue(20) = ""

      ' Labels for analysis items 0 to 14, the same positions AnalysisWeight weighs.
      AnalysisLabel(0) = "Location"
      AnalysisLabel(1) = "Financial Condition"
      AnalysisLabel(2) = "Funding"
      AnalysisLabel(3) = "Timeframe"
      AnalysisLabel(4) = "Compelling Reason"
      AnalysisLabel(5) = "Features"
      AnalysisLabel(6) = "Pricing"
      AnalysisLabel(7) = "Compatible"
      AnalysisLabel(8) = "Buzz"
      AnalysisLabel(9) = "References"
      AnalysisLabel(10) = "Relationship"
      AnalysisLabel(11) = "Momentum"
      AnalysisLabel(12) = "Alignment"
      AnalysisLabel(13) = "Dominance"
      AnalysisLabel(14) = "Politics"

      ' Set default colors:
      Foreground = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
      Background = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
      GroupName1 = "Identification"
      GroupName2 = "Product"
      GroupName3 = "Environment"
      GroupName4 = "Features"
      templateAuthor = "Example Vendor"
      templateName = "Business-To-Business"
      templateDate = "March 14, 2007"
      templateRevision = 3
      templateCopyright = "Copyright 2007, Example Vendor. All rights reserved."
      authorURL = "http://www.vendor-a.example"

   End Sub


   ''' <summary>
   ''' Labels for the derived slots 21 to 81. Most slots from 46 to 62 mirror a role field and copy
   ''' its label through DynamicLabel, so this must run after the role indexes and slots 1 to 20 are
   ''' set; the constructor and Load both call it last. With ProductIndex 8 slot 46 reads "Product",
   ''' and with ProductIndex 0 it reads "Product (Not Used)".
   ''' </summary>
   Public Sub Set_Property_Labels()

      myLabels(21) = "Revenue"
      myLabels(22) = "Weighted Revenue"
      myLabels(23) = "Booking Week"
      myLabels(24) = "Booking Month"
      myLabels(25) = "Booking Quarter"
      myLabels(26) = "Booking Year"
      myLabels(27) = "Age In Days"
      myLabels(28) = "User Name"
      myLabels(29) = "User Company"
      myLabels(30) = "User Identification"
      myLabels(31) = "User Email"
      myLabels(32) = "User Phone"
      myLabels(33) = "Overdue"
      myLabels(34) = "Date/Time Created"
      myLabels(35) = "Date/Time Last Modified"
      myLabels(36) = "Sales Owner"
      myLabels(37) = "Rating"
      myLabels(38) = "Solution Impact"
      myLabels(39) = "Sales Impact"
      myLabels(40) = "Position"
      myLabels(41) = "Competitive Solution Impact"
      myLabels(42) = "Competitive Sales Impact"
      myLabels(43) = "Competitive Position"
      myLabels(44) = "Advantage"
      myLabels(45) = "Watched / Not Watched"

      myLabels(46) = DynamicLabel(ProductIndex, "Product (Not Used)")
      myLabels(47) = DynamicLabel(BookDateIndex, "Booking Date (Not Used)")
      myLabels(48) = DynamicLabel(QuantityIndex, "Quantity (Not Used)")
      myLabels(49) = DynamicLabel(DiscountIndex, "Discount (Not Used)")
      myLabels(50) = DynamicLabel(AmountIndex, "Amount (Not Used)")
      myLabels(51) = DynamicLabel(StageIndex, "Stage (Not Used)")
      myLabels(52) = DynamicLabel(ProbabilityIndex, "Probability (Not Used)")
      myLabels(53) = "Territory"
      myLabels(54) = DynamicLabel(TypeIndex, "Type (Not Used)")
      myLabels(55) = "Status"
      ' CompanyIndex is an Object and is converted to Integer for this call.
      myLabels(56) = DynamicLabel(CompanyIndex, "Company (Not Used)")
      myLabels(57) = DynamicLabel(ContactIndex, "Contact (Not Used)")
      myLabels(58) = DynamicLabel(EmailIndex, "Email (Not Used)")
      myLabels(59) = DynamicLabel(PhoneIndex, "Phone (Not Used)")
      myLabels(60) = DynamicLabel(AddressIndex, "Address (Not Used)")
      myLabels(61) = "Journal"
      myLabels(62) = DynamicLabel(TitleRoleIndex, "Role (Not Used)")
      myLabels(63) = "Closed Date"
      myLabels(64) = "Sales Cycle Days"
      myLabels(65) = "Active"
      myLabels(66) = "FY Booking Day"
      myLabels(67) = "FY Booking Month"
      myLabels(68) = "FY Booking Quarter"
      myLabels(69) = "FY Closed Day"
      myLabels(70) = "FY Closed Month"
      myLabels(71) = "FY Closed Quarter"

      myLabels(72) = "First_Name"
      myLabels(73) = "Last_Name"
      Dim theClass As New clsAddress
      myLabels(74) = theClass.Label(0)
      myLabels(75) = theClass.Label(1)
      myLabels(76) = theClass.Label(2)
      myLabels(77) = theClass.Label(3)
      myLabels(78) = theClass.Label(4)
      myLabels(79) = theClass.Label(5)
      theClass = Nothing

      myLabels(80) = "Index"
      myLabels(81) = "Locked"

   End Sub

   ''' <summary>
   ''' Returns the label stored at the given role's slot, or the fallback text when the index is 0
   ''' or negative; an index above the label array's bound raises an error.
   ''' </summary>
   Private Function DynamicLabel(ByVal theIndex As Integer, ByVal defaultString As String) As String
      DynamicLabel = defaultString
      If theIndex > 0 Then
         DynamicLabel = myLabels(theIndex)
      End If
   End Function

   ' Main application working data template file.
   ' After a successfull load, if the final file needs to be changed
   ' then this is the only file that is changed; the main template 
   ' will remain intact.
   Public Const template_Working_Filename As String = "template.sos"   'The current template for new sales opportunities
   Public ErrorMessage As String = "" 'Information returned if an error occurs.

   ''' <summary>
   ''' Sizes every per-field array to FieldCount + 1 elements so field numbers 1 to 82 index them
   ''' directly, then builds the standard layout. Most role indexes assigned here are overwritten by
   ''' Set_Standard_Data_Labels, for instance ContactIndex ends as 2 and CompanyIndex as 4, while
   ''' TerritoryIndex, EmailIndex_2, BirthdayIndex and Index_Index keep these values. The author
   ''' fields are likewise replaced by the standard layout's.
   ''' </summary>
   Public Sub New()
      MyBase.New()
      ' The shown routines label slots up to 81 within this count.
      FieldCount = 82

      ReDim myLabels(FieldCount)
      ReDim myValueStrings(FieldCount)
      ReDim myDefaultValue(FieldCount)
      ReDim myCtrlStyle(FieldCount)
      ReDim myOutlookMap(FieldCount)

      ' Initialize default values:
      GroupName1 = ""
      GroupName2 = ""
      GroupName3 = ""
      GroupName4 = ""
      Foreground = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
      Background = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

      authorURL = "http://www.vendor-a.example"
      templateAuthor = "Example Vendor"
      templateCopyright = "Copyright 2008, Example Vendor. All rights reserved."
      templateRevision = 1
      templateName = "Standard"
      templateDate = "August 7, 2008"

      NameIndex = 1
      DiscountIndex = 9
      QuantityIndex = 10
      AmountIndex = 11
      StageIndex = 12
      ProbabilityIndex = 13
      ProductIndex = 8
      TerritoryIndex = 28
      TypeIndex = 17
      BookDateIndex = 18
      CompanyIndex = 2
      ContactIndex = 3
      EmailIndex = 5
      EmailIndex_2 = 10
      PhoneIndex = 6
      AddressIndex = 7
      TitleRoleIndex = 4
      NextStepIndex = 16
      NextStepDateIndex = 17
      BirthdayIndex = 17
      Index_Index = 80

      ' Validation is sized before the layout routines run because they write to it.
      ReDim Validation(FieldCount)

      Set_Standard_Data_Labels()
      ' Property labels follow the data labels so DynamicLabel copies the labels just set; weights
      ' come last because Set_Standard_Data_Labels does not set them.
      Set_Property_Labels()
      AnalysisWeightDefault()
   End Sub

End Class
End Namespace
