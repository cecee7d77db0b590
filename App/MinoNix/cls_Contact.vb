' Holds one contact as a fixed array of string slots, indexed by the contact template's field
' numbers, plus a keyed collection of links and a GUID identifier. The typed properties read and
' write those slots: they parse and format dates, clamp rating and progress, and keep the sortable
' Name slot in step with the first and last names. Data is the main indexed accessor, and most
' output paths go through it: labelled text in ToString, vCard and item-list files, calendar
' appointments, list rows, log records and mail-merge text. Journals take new entries at the top
' through the journalizer, and each entry also updates the modified date.
Option Compare Binary
Imports System.Text.RegularExpressions
Imports Thought.vCards
Imports DevComponents.Schedule.Model
Namespace MinoNix
Public Class cls_Contact
    <Flags()>
    Public Enum dataFieldType
        Text = 1
        Quantity
        Price
        Percentage
        NotableDate
        Logical
        Agreement
    End Enum
    ''' <summary>
    ''' Data indexes under the names the calling screen uses (cls_ItemList.cls_Field.Properties_Contact).
    ''' </summary>
    Public Enum Fields
        ''' <summary>
        ''' Each member is the same number as a template slot, so it can index myFields or Data once
        ''' converted to Integer. For example, Fields.Email_1 and ContactField.Email1 are both
        ''' PrimaryEmail and name the same slot.
        ''' </summary>
        Address_1 = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1
        Address_2 = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2
        City = cls_ItemList.cls_Field.Properties_Contact.PrimaryCity
        Region = cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion
        PostalCode = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode
        Country = cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry
        Company_Name = cls_ItemList.cls_Field.Properties_Contact.Company
        Role_Title = cls_ItemList.cls_Field.Properties_Contact.JobTitle
        Email_1 = cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail
        Phone_Business_1 = cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone
        Phone_Mobile_1 = cls_ItemList.cls_Field.Properties_Contact.MobilePhone
        Phone_Home_1 = cls_ItemList.cls_Field.Properties_Contact.HomePhone
        Common_IM_Skype_Name = cls_ItemList.cls_Field.Properties_Contact.SkypeName
    End Enum
    ''' <summary>
    ''' Data indexes under the card names that the vCard import and cls_Pipeline.ToString use. Each
    ''' name is one field of the contact template (cls_ItemList.cls_Field.Properties_Contact); the names
    ''' that have no field of their own hold the remaining template fields, one each, so that ToString,
    ''' which writes every name, saves each field of a contact once (rating and progress go with the item).
    ''' </summary>
    Public Enum ContactField
        ''' <summary>
        ''' NameFirstLast is the Name slot. The Name_First and Name_Surname setters rewrite it with
        ''' Name_Sortable, so a value stored here directly lasts only until one of those setters
        ''' runs.
        ''' </summary>
        NameFirstLast = cls_ItemList.cls_Field.Properties_Contact.Name
        DateCreated = cls_ItemList.cls_Field.Properties_Contact.Created
        DateModified = cls_ItemList.cls_Field.Properties_Contact.Modified
        SalesOwner = cls_ItemList.cls_Field.Properties_Contact.Owner
        NameSalutation = cls_ItemList.cls_Field.Properties_Contact.Salutation
        NameFirst = cls_ItemList.cls_Field.Properties_Contact.First
        NameMiddle = cls_ItemList.cls_Field.Properties_Contact.Middle
        NameLast = cls_ItemList.cls_Field.Properties_Contact.Surname
        NameSuffix = cls_ItemList.cls_Field.Properties_Contact.Suffix
        PhoneWork = cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone
        Email1 = cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail
        AddressStreet = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1
        AddressStreet2 = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2
        AddressCity = cls_ItemList.cls_Field.Properties_Contact.PrimaryCity
        AddressState = cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion
        AddressZipCode = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode
        AddressCountry = cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry
        PhoneCell = cls_ItemList.cls_Field.Properties_Contact.MobilePhone
        Journal = cls_ItemList.cls_Field.Properties_Contact.Journal
        Company = cls_ItemList.cls_Field.Properties_Contact.Company
        Title = cls_ItemList.cls_Field.Properties_Contact.JobTitle
        Tags = cls_ItemList.cls_Field.Properties_Contact.Role
        PhoneHome = cls_ItemList.cls_Field.Properties_Contact.HomePhone
        Email2 = cls_ItemList.cls_Field.Properties_Contact.Email2
        PhoneEMail = cls_ItemList.cls_Field.Properties_Contact.InstantMessageNumber
        PhoneWorkFax = cls_ItemList.cls_Field.Properties_Contact.FAX
        PhonePager = cls_ItemList.cls_Field.Properties_Contact.Assistant
        WebUrl = cls_ItemList.cls_Field.Properties_Contact.SkypeName
        NextDateTxt = cls_ItemList.cls_Field.Properties_Contact.NextStep
        NextDate = cls_ItemList.cls_Field.Properties_Contact.NextDate
        JournalDate = cls_ItemList.cls_Field.Properties_Contact.BirthDay
        JournalFirst10 = cls_ItemList.cls_Field.Properties_Contact.ID
        PhoneOther = cls_ItemList.cls_Field.Properties_Contact.Other
        RatingImgURL = cls_ItemList.cls_Field.Properties_Contact.Industry
        JournalFirstHalf = cls_ItemList.cls_Field.Properties_Contact.Journal1
        Notes = cls_ItemList.cls_Field.Properties_Contact.Journal2
        Links = cls_ItemList.cls_Field.Properties_Contact.Links
        Keywords = cls_ItemList.cls_Field.Properties_Contact.Keywords
    End Enum
    ''' <summary>
    ''' The six address slots again as plain Integer constants, so callers can index without
    ''' converting an enum.
    ''' </summary>
    Public Const ContactAddress1 As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress1
    Public Const ContactAddress2 As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryAddress2
    Public Const ContactCity As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryCity
    Public Const ContactState_Region As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryRegion
    Public Const ContactPostal_Code As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode
    Public Const ContactCountry As Integer = cls_ItemList.cls_Field.Properties_Contact.PrimaryCountry
    ''' <summary>
    ''' Members start at 1 and go up by one, so name is 2 and address is 5.
    ''' </summary>
    Public Enum CopyTextFormat
        all = 1
        name
        name_phone
        email
        address
    End Enum
    ''' <summary>
    ''' The slot arrays are ReDim'ed to this bound, which gives indexes 0 to 300. Data, ToString,
    ''' the log routines and the copy loops all use 1 to FieldCount, and Data rejects index 0.
    ''' </summary>
    Public Const FieldCount As Integer = 300

    ''' <summary>
    ''' New fills every slot with "".
    ''' </summary>
    Public myFields() As String
    ''' <summary>
    ''' Field labels - Default are in cls_Template
    ''' </summary>
    ''' <remarks></remarks>
    Private myLabels() As String
    ''' <summary>
    ''' FieldType used to format data for display
    ''' </summary>
    ''' <remarks></remarks>
    Private myFieldTypes() As dataFieldType

    Private newDate As Date
    ''' <summary>
    ''' Keyed by each link's ID, so adding a second link with the same ID makes Collection.Add
    ''' throw. Links_From_String and Link_Add catch that. New creates the collection, and
    ''' Summary_Html, Links_To_String and Links_To_FormattedString expect it to exist.
    ''' </summary>
    Public Links As Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' A GUID string set by New and NewID. The Item getter parses it with New Guid, so it must stay
    ''' in GUID text form.
    ''' </summary>
    Public ID As String
    Private myVisible As Boolean
    Private myFYYear As clsFY_Year
    Public IsVisible_In_Category As Boolean
    Public IsVisibleInList As Boolean
    Private myJournalizer As cls_Journalizer
    ''' <summary>
    ''' Separator for the serialised form of Links only. Keywords use a literal "^", which is the
    ''' same character by default, but only Links follows changes to this field.
    ''' </summary>
    Public Delimiter As String = "^"
    Public Locked As Boolean
    Public Previous_Name As String
    Public IsNotFiltered As Boolean
    Public Pipeline_ID As String
    Private NullDate As Date
    ''' <summary>
    ''' Filled by LogRecentActivityViaChanges. LogEntry(EventSource, Comments) uses it when no
    ''' comment is given, and Clone copies it.
    ''' </summary>
    Public LogRecentActivity As String
    ''' <summary>
    ''' Next Step
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NextStep As String
        Get
            ' Goes through Data, so a next step longer than 256 characters is cut to its first
            ' 256.
            Return Data(cls_ItemList.cls_Field.Properties_Contact.NextStep)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Contact.NextStep) = value
        End Set
    End Property
    ''' <summary>
    ''' Next Step Date
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NextDate As Date
        Get
            ' Date Nothing is Date.MinValue, and the getter returns it when the slot does not
            ' parse as a date. HasNextDate relies on this. The setter writes through Date2String
            ' straight into the slot.
            Dim ThisDate As Date = Nothing
            Dim DateString As String = myFields(cls_ItemList.cls_Field.Properties_Contact.NextDate)
            If IsDate(DateString) Then ThisDate = common.DateAndString.String2Date(DateString)
            Return ThisDate
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Contact.NextDate) = common.DateAndString.Date2String(value, False)
        End Set
    End Property
    ''' <summary>
    ''' Test date to see if it should be set
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HasNextDate As Boolean
        Get
            Dim Result As Boolean = True
            ' False when the Next Date slot is empty or not a date, because NextDate then returns
            ' Nothing.
            If NextDate = Nothing Then Result = False
            Return Result
        End Get
    End Property
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Dim RetVal As Boolean = True
            ' Only slots 100 to FieldCount are checked, so a contact whose data is all below slot
            ' 100 reports empty. Each slot must be non-Nothing, which New ensures by filling every
            ' slot with "".
            For I As Integer = 100 To FieldCount
                If Not myFields(I).Length = 0 Then
                    RetVal = False
                    Exit For
                End If
            Next
            Return RetVal
        End Get
    End Property
    ''' <summary>
    ''' See if the contact has any data in the key words field
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KeyWordSearch(ByVal TheWord As String) As Boolean
        ' InStr compares binary here because of Option Compare Binary, so the match is
        ' case-sensitive. It is also a substring match on the whole "^"-joined keyword text, so
        ' "art" matches a keyword "party".
        If InStr(myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords), TheWord) > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' The default property. contact(0) to contact(5) map to slots 107 to 112, so contact(2) reads
    ''' slot 109. Indexes outside 0 to 5 read "" and are ignored on write. Reads go through Data,
    ''' which applies the postal-code trim, and writes store the raw value.
    ''' </summary>
    Default Public Property Address(ByVal Index As Integer) As String
        Get
            Dim RetVal As String = ""
            If Index > -1 And Index < 6 Then RetVal = Me.Data(107 + Index)
            Return RetVal
        End Get
        Set(value As String)
            If Index > -1 And Index < 6 Then myFields(107 + Index) = value
        End Set
    End Property
    Public Property Rating() As Integer
        Get
            ' Text that is not numeric, including "", gives 0. Numeric text goes through CShort,
            ' which rounds, and is then clamped to 0..5: "7" gives 5 and "2.6" gives 3. The setter
            ' stores the clamped value, so Rating = 9 saves "5".
            Dim RetVal As Short = 0
            If IsNumeric(myFields(cls_ItemList.cls_Field.Properties_Contact.Rating)) Then
                RetVal = CShort(myFields(cls_ItemList.cls_Field.Properties_Contact.Rating))
                If RetVal < 0 Then RetVal = 0
                If RetVal > 5 Then RetVal = 5
            End If
            Return RetVal
        End Get
        Set(value As Integer)
            If value < 0 Then value = 0
            If value > 5 Then value = 5
            myFields(cls_ItemList.cls_Field.Properties_Contact.Rating) = value.ToString()
        End Set
    End Property
    Public Property Progress() As Short
        Get
            Dim RetVal As Short = 0
            ' Same pattern as Rating with a 0..100 range. Summary and Summary_Html divide by 100
            ' to show a percentage, so 45 displays as 45%.
            If IsNumeric(myFields(cls_ItemList.cls_Field.Properties_Contact.Progress)) Then
                RetVal = CShort(myFields(cls_ItemList.cls_Field.Properties_Contact.Progress))
                If RetVal < 0 Then RetVal = 0
                If RetVal > 100 Then RetVal = 100
            End If
            Return RetVal
        End Get
        Set(value As Short)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            myFields(cls_ItemList.cls_Field.Properties_Contact.Progress) = value.ToString()
        End Set
    End Property
    Public Property Journal() As String
        Get
            Return myFields(cls_ItemList.cls_Field.Properties_Contact.Journal)
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Journal) = value
        End Set
    End Property
    Public Function JournalAbbreviation(ByVal Length As Integer) As String
        ' Line breaks become spaces first, so the result stays on one line. With Length 10 and a
        ' 25-character journal, the result is the first 10 characters plus "...", 13 in all. A
        ' null or empty result is returned as "".
        Dim RetVal As String = Replace(Journal, vbCrLf, " ")
        If String.IsNullOrEmpty(RetVal) Then
            RetVal = ""
        Else
            If RetVal.Length > Length Then
                RetVal = RetVal.Substring(0, Length) & "..."
            End If
        End If
        Return RetVal
    End Function
    Public Property Journal1() As String
        Get
            Return myFields(cls_ItemList.cls_Field.Properties_Contact.Journal1)
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Journal1) = value
        End Set
    End Property
    Public Property Journal2() As String
        Get
            Return myFields(cls_ItemList.cls_Field.Properties_Contact.Journal2)
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Journal2) = value
        End Set
    End Property
    Public Property Name_FullName() As String
        Get
            Dim RetVal As String = ""
            ' The four parts are joined with spaces, and the regex folds the runs of spaces that
            ' missing parts leave. For example, "" & " " & "AB" & " " & "cd" & " " & "" gives "AB
            ' cd", which TitleCase turns into "Ab Cd". The middle name is not included.
            RetVal = Name_Salutation & " " & Name_First & " " & Name_Surname & " " & Name_Suffix
            RetVal = Regex.Replace(RetVal, "\s+", " ").Trim()
            Return TitleCase(RetVal)

        End Get
        Set(value As String)

        End Set
    End Property
    Public Property Name_Surname As String
        Get
            Return Trim(myFields(cls_ItemList.cls_Field.Properties_Contact.Surname))
        End Get
        Set(ByVal value As String)
            ' The raw value is stored before Name_Sortable runs, because Name_Sortable reads this
            ' slot back. The Name slot therefore always reflects the surname just set.
            myFields(cls_ItemList.cls_Field.Properties_Contact.Surname) = value
            myFields(cls_ItemList.cls_Field.Properties_Contact.Name) = Name_Sortable
        End Set
    End Property
    Public Property Name_First As String
        Get
            ' Returns the slot untrimmed. Name_Sortable and TitleCase trim it when they build
            ' names.
            Return myFields(cls_ItemList.cls_Field.Properties_Contact.First)
        End Get
        Set(ByVal value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.First) = value
            myFields(cls_ItemList.cls_Field.Properties_Contact.Name) = Name_Sortable
        End Set
    End Property
    Public Property Name_Middle As String
        Get
            Return Trim(myFields(cls_ItemList.cls_Field.Properties_Contact.Middle))
        End Get
        Set(ByVal value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Middle) = value
        End Set
    End Property
    Public Property Name_Salutation() As String
        Get
            Return Trim(myFields(cls_ItemList.cls_Field.Properties_Contact.Salutation))
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Salutation) = value
        End Set
    End Property
    Public Property Name_Suffix() As String
        Get
            Return Trim(myFields(cls_ItemList.cls_Field.Properties_Contact.Suffix))
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Suffix) = value
        End Set
    End Property
    Public Property DateCreated() As Date
        Get
            ' When the Created slot holds no valid date, reading this property stamps the current
            ' time into the slot. The first read therefore fixes the creation time, and later
            ' reads return that stored value. AgeInDays, AgeString and Summary_Html can all
            ' trigger the stamp.
            Dim RetVal As Date = Now
            If IsDate(myFields(cls_ItemList.cls_Field.Properties_Contact.Created)) Then
                RetVal = common.DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Contact.Created))
            Else
                myFields(cls_ItemList.cls_Field.Properties_Contact.Created) = common.DateAndString.Date2String(Now, False)
            End If
            Return RetVal
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Created) = common.DateAndString.Date2String(value, False)
        End Set
    End Property
    Public Property DateModified() As Date
        Get
            ' Unlike DateCreated, a missing Modified date is not stored. Now is returned instead,
            ' so ModifiedDaysAgo reports 0.
            Dim RetVal As Date = Now
            If IsDate(myFields(cls_ItemList.cls_Field.Properties_Contact.Modified)) Then
                RetVal = common.DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Contact.Modified))
            End If
            Return RetVal
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Modified) = common.DateAndString.Date2String(value, False)
        End Set
    End Property
    Public ReadOnly Property AddressArray As String()
        Get
            Dim RetVal(6) As String
            ' Elements 0 to 5 are copied from the default Address property. vCardWrite builds its
            ' cls_Address from this array.
            For I As Integer = 0 To 5
                RetVal(I) = Address(I)
            Next
            Return RetVal
        End Get
    End Property
    Public ReadOnly Property AddressWithNameCompany(WithName As Boolean, WithCompany As Boolean) As String
        Get
            ' Lines are joined with CRLF, and the separator is added only after real text. With
            ' WithName False, WithCompany True and Company "", the result is just the address,
            ' with no leading blank line.
            Dim RetVal As String = ""
            If WithName Then RetVal = Name_FullName()
            If WithCompany Then
                If RetVal.Length = 0 Then
                    RetVal = Company
                Else
                    RetVal = RetVal & vbCrLf & Company
                End If
            End If
            If RetVal.Length > 0 Then RetVal = RetVal & vbCrLf
            RetVal = RetVal & AddressString()
            Return RetVal
        End Get
    End Property
    Public ReadOnly Property AddressString() As String
        Get
            ' The six address parts are copied into a cls_Address, and that class decides the
            ' layout and whether the country line appears.
            Dim MyAddress As New cls_Address
            For I As Integer = 0 To 5
                MyAddress.Address(I) = Address(I)
            Next
            Return MyAddress.Address_WithCountry()
        End Get
    End Property
    Private Function TitleCase(ByVal SourceString As String) As String
        Dim RetVal As String = ""
        ' The text is lowercased first because TextInfo.ToTitleCase leaves all-uppercase words
        ' unchanged. Without it, "SMITH" would stay as it is; with it, the result is "Smith". Null
        ' or whitespace-only input gives "". The casing rules follow the current culture.
        If Not String.IsNullOrWhiteSpace(SourceString) Then
            SourceString = SourceString.ToLower
            SourceString = SourceString.Trim
            RetVal = New System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.Name) _
                    .TextInfo.ToTitleCase(SourceString)
        End If
        Return RetVal
    End Function
    Public ReadOnly Property Name_Sortable As String
        Get
            ' Builds "Surname, First" and title-cases it. For example, surname "cd" and first "ab"
            ' give "Cd, Ab". With both names empty, the result is "None".
            Dim RetVal As String = "None"
            If Name_Surname.Length > 0 Then
                RetVal = Trim(Name_Surname)
            End If
            If Name_First.Length > 0 Then RetVal = RetVal & ", " & Trim(Name_First)
            Return TitleCase(RetVal)
        End Get
    End Property
    Public ReadOnly Property Summary_Html() As String
        Get
            ' The two-argument Summary_Line calls and the label/value calls are different
            ' overloads. The output follows the order of these calls exactly. Reading DateCreated
            ' may stamp the Created slot, and Links must be non-Nothing.
            Dim RetVal As String = common.g.Summary_Line("Contact", True)
            RetVal = RetVal & common.g.Summary_Line("Name", Name_Sortable(), False)
            RetVal = RetVal & common.g.Summary_Line("Phone", Phone, False)
            RetVal = RetVal & common.g.Summary_Line("Email", EmailPrimary(), False)
            RetVal = RetVal & common.g.Summary_Line("Status", False)
            RetVal = RetVal & common.g.Summary_Line("Rating", Rating.ToString, False)
            RetVal = RetVal & common.g.Summary_Line("Progress", FormatPercent(Progress / 100, 0), False)
            RetVal = RetVal & common.g.Summary_Line("Timing", False)
            RetVal = RetVal & common.g.Summary_Line("Created", DateCreated.ToShortDateString, False)
            RetVal = RetVal & common.g.Summary_Line("Age", AgeInDays.ToString & " days", False)
            RetVal = RetVal & common.g.Summary_Line("Modified", DateModified.ToShortDateString, False)
            RetVal = RetVal & common.g.Summary_Line("Links", False)
            RetVal = RetVal & common.g.Summary_Line("Links", Links.Count.ToString, False)
            If Links.Count > 0 Then
                Dim TheLink As cls_Link
                ' The collection holds Objects, and each one is cast to cls_Link here.
                For Each TheLink In Links
                    RetVal = RetVal & common.g.Summary_Line(TheLink.Type.ToString, TheLink.Description, False)
                Next
            End If
            RetVal = RetVal & common.g.Summary_Line("Other", False)
            RetVal = RetVal & common.g.Summary_Line("Owner", SalesOwner, False)
            Return RetVal
        End Get
    End Property
    ''' <summary>
    ''' Create a display version of the first letter of the contact name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IndexLetter() As String
        Get
            Dim RetVal As String = "None"
            ' Reads the raw Name slot rather than the title-cased Data value, so the letter keeps
            ' whatever case was stored. An empty name gives "None".
            If myFields(cls_ItemList.cls_Field.Properties_Contact.Name).Length > 0 Then RetVal = Left(myFields(cls_ItemList.cls_Field.Properties_Contact.Name), 1)
            Return RetVal
        End Get
    End Property
    Public ReadOnly Property TitleRole() As String
        Get
            Dim RetVal As String = "Role not identified"

            RetVal = Me.Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Role)

            Return RetVal
        End Get
    End Property
    Public ReadOnly Property Contact() As String
        Get
            Dim Name As String = ""
            ' Joins "First Surname" and trims the result, so a missing part leaves no stray space.
            ' No title-casing is applied.
            Name = Data(Index:=cls_ItemList.cls_Field.Properties_Contact.First) & " " & Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Surname)
            Return Name.Trim()
        End Get
    End Property
    Public ReadOnly Property Phone() As String
        Get
            Dim RetVal As String = ""
            RetVal = Me.Data(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone)
            Return RetVal
        End Get
    End Property
    Public ReadOnly Property PhoneList() As String
        Get
            Dim RetVal As String = ""
            Dim PrimaryPhone As String = Me.Data(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone)
            Dim Mobile As String = Me.Data(cls_ItemList.cls_Field.Properties_Contact.MobilePhone)
            Dim Fax As String = Me.Data(cls_ItemList.cls_Field.Properties_Contact.FAX)
            Dim SkypeName As String = Me.Data(cls_ItemList.cls_Field.Properties_Contact.SkypeName)
            Dim HomePhone As String = Me.Data(cls_ItemList.cls_Field.Properties_Contact.HomePhone)

            ' Each non-empty number is prefixed with its label from the contact template, and the
            ' entries are joined with spaces.
            If PrimaryPhone.Length > 0 Then RetVal &= common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone) & ": " & PrimaryPhone & " "
            If Mobile.Length > 0 Then RetVal &= common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.MobilePhone) & ": " & Mobile & " "
            If Fax.Length > 0 Then RetVal &= common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.FAX) & " " & Fax & " "
            If HomePhone.Length > 0 Then RetVal &= common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.HomePhone) & ": " & HomePhone & " "
            If SkypeName.Length > 0 Then RetVal &= common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.SkypeName) & ": " & SkypeName & " "
            ' A single Replace pass turns three spaces into two, so the loop repeats until no
            ' double space remains. For example, "a   b" becomes "a  b" and then "a b".
            While InStr(RetVal, "  ") > 0
                RetVal = Replace(Expression:=RetVal, Find:="  ", Replacement:=" ")
            End While

            Return Trim(RetVal)
        End Get
    End Property
    Public ReadOnly Property Mobile() As String
        Get
            Dim RetVal As String = ""
            RetVal = Me.Data(cls_ItemList.cls_Field.Properties_Contact.MobilePhone)
            Return RetVal
        End Get
    End Property
    Public Property Birthday() As Date
        Get
            ' Unlike NextDate, there is no IsDate check first, so the result for an empty or bad
            ' slot depends on String2Date.
            Return common.DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Contact.BirthDay))
        End Get
        Set(ByVal value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Contact.BirthDay) = common.DateAndString.Date2String(value, False)
        End Set
    End Property
    Public ReadOnly Property PhonePresent() As Boolean
        Get
            Dim RetVal As Boolean = False
            ' Only the primary phone is tested. The mobile and home numbers do not count.
            If Not String.IsNullOrWhiteSpace(Phone) Then RetVal = True
            Return RetVal
        End Get
    End Property
    Public ReadOnly Property EmailAddressPresent() As Boolean
        Get
            Dim RetVal As Boolean = False
            ' True if either the primary or the secondary email slot holds non-whitespace text.
            If Not String.IsNullOrWhiteSpace(myFields(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail)) Then RetVal = True
            If Not String.IsNullOrWhiteSpace(myFields(cls_ItemList.cls_Field.Properties_Contact.Email2)) Then RetVal = True
            Return RetVal
        End Get
    End Property
    Public Property EmailPrimary() As String
        Get
            Return Me.Data(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail)
        End Get
        Set(value As String)
            Me.Data(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail) = value
        End Set
    End Property
    Public Property EmailSecondary() As String
        Get
            Return Me.Data(cls_ItemList.cls_Field.Properties_Contact.Email2)
        End Get
        Set(value As String)
            Me.Data(cls_ItemList.cls_Field.Properties_Contact.Email2) = value
        End Set
    End Property
    Public Function EmailListByChoice(ByVal Primary As Boolean, ByVal Secondary As Boolean, ByVal Others As Boolean) As ArrayList
        Dim RetVal As New ArrayList
        Dim E1 As String = EmailPrimary.ToLower
        Dim E2 As String = EmailSecondary.ToLower
        Dim FoundEmails As ArrayList = EmailList
        If FoundEmails.Contains(E1) Then FoundEmails.Remove(E1)
        If FoundEmails.Contains(E2) Then FoundEmails.Remove(E2)
        If Primary And Not String.IsNullOrWhiteSpace(E1) Then RetVal.Add(E1)
        If Secondary And Not String.IsNullOrWhiteSpace(E2) Then RetVal.Add(E2)

        If Others And Not IsNothing(FoundEmails) Then
            For Each E3 As String In FoundEmails
                RetVal.Add(E3)
            Next
        End If
        Return RetVal
    End Function
    ''' <summary>
    ''' Scan to find all email addresses in the notes
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EmailList() As ArrayList
        Get
            Dim RetVal As New ArrayList
            Dim email_address = New Regex("\b[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,99}\b", RegexOptions.IgnoreCase)
            Dim theMatches As MatchCollection
            Try
                theMatches = email_address.Matches(Me.ToString)
            Catch
                Return RetVal
            End Try
            For Each TheMatch As Match In theMatches
                If Not RetVal.Contains(TheMatch.Value.ToLower) Then
                    RetVal.Add(TheMatch.Value.ToLower)
                End If
            Next
            Return RetVal
        End Get
    End Property
    Public Property Company() As String
        Get
            Return Me.Data(cls_ItemList.cls_Field.Properties_Contact.Company)
        End Get
        Set(value As String)
            Me.Data(cls_ItemList.cls_Field.Properties_Contact.Company) = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the number of days the contact has not been used. 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ModifiedDaysAgo() As Integer
        Get
            Dim Minutes As Long
            Try
                ' The minute count is divided by 1440 with integer division, so 2879 minutes gives
                ' 1 day. A modified date in the future gives a negative count. If DateDiff raises
                ' ArgumentException, the result is 0.
                Minutes = DateDiff(DateInterval.Minute, DateModified, Now)
            Catch ex As ArgumentException
                Minutes = 0
            End Try
            Return CInt(Minutes \ (60 * 24))

        End Get
    End Property
    ''' <summary>
    ''' Gets the number of days the sales opportunity has been active.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property AgeInDays As Integer
        Get
            Dim Minutes As Long
            Try
                ' Same arithmetic as ModifiedDaysAgo, but measured from DateCreated, whose read
                ' may stamp the Created slot with the current time.
                Minutes = DateDiff(DateInterval.Minute, DateCreated, Now)
            Catch ex As ArgumentException
                Minutes = 0
            End Try
            Return CInt(Minutes \ (60 * 24))
        End Get
    End Property
    ''' <summary>
    ''' Gets a string representing the number of days, hours, minutes the sales opportunity has been active.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property AgeString As String
        Get
            Dim strDays As String, strHours As String, strMinutes As String
            Dim DaysCount As Long, HoursCount As Long, MinutesCount As Long
            Dim Minutes As Long, RemainingMinutes As Long
            Try
                Minutes = DateDiff(DateInterval.Minute, DateCreated, Now)
            Catch ex As ArgumentException
                Minutes = 0
            End Try
            ' Minutes are split into days, hours and remaining minutes. For example, 1530 minutes
            ' gives 1 day with 90 left, which is 1 hour and 30 minutes. The result is "1 day, 1
            ' hour, 30 minutes", with zero parts left out and commas only between parts that are
            ' present.
            DaysCount = Minutes \ (60 * 24)
            RemainingMinutes = Minutes - (DaysCount * (60 * 24))
            HoursCount = RemainingMinutes \ 60
            RemainingMinutes = RemainingMinutes - (HoursCount * 60)
            strDays = DaysCount.ToString & " days"
            If DaysCount = 0 Then strDays = ""
            If DaysCount = 1 Then strDays = DaysCount.ToString & " day"

            strHours = HoursCount.ToString & " hours"
            If HoursCount = 0 Then strHours = ""
            If HoursCount = 1 Then strHours = "1 hour"

            strMinutes = RemainingMinutes.ToString & " minutes"
            If RemainingMinutes = 0 Then strMinutes = ""
            If RemainingMinutes = 1 Then strMinutes = "1 minute"
            If DaysCount + HoursCount + Minutes = 0 Then Return "New Sales Opportunity"

            Dim RetVal As String = strDays
            If HoursCount > 0 Then
                If RetVal.Length > 0 Then RetVal &= ", "
                RetVal &= strHours
            End If
            If RemainingMinutes > 0 Then
                If RetVal.Length > 0 Then RetVal &= ", "
                RetVal &= strMinutes
            End If
            Return RetVal
        End Get
    End Property
    ''' <summary>
    ''' Indexes myFieldTypes directly with no range check, so only indexes 0 to FieldCount are
    ''' valid. New leaves every entry at 0, which is not a dataFieldType member.
    ''' </summary>
    Public Property FieldType(theIndex As Integer) As dataFieldType
        Get
            Return myFieldTypes(theIndex)
        End Get
        Set(ByVal Value As dataFieldType)
            myFieldTypes(theIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' Number of fields in the object
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return FieldCount
        End Get
    End Property
    ''' <summary>
    ''' Get/Set the actual data value
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Data(Index As Integer) As String
        Get
            ' Indexes outside 1..FieldCount read "" rather than throwing. The Links slot is built
            ' from the collection. The postal code has ".0000" removed, so "12345.0000" reads
            ' "12345". The Name slot is title-cased, and every other slot is returned raw.
            Dim RetVal As String = ""
            If Index > 0 And Index <= FieldCount Then
                If Index = cls_ItemList.cls_Field.Properties_Contact.Links Then
                    RetVal = Links_To_String()
                Else
                    If Index = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode Then
                        RetVal = Replace(myFields(Index), ".0000", "")
                    Else
                        If Index = cls_ItemList.cls_Field.Properties_Contact.Name Then
                            RetVal = TitleCase(myFields(Index))
                        Else
                            RetVal = myFields(Index)
                        End If
                    End If
                End If
            End If
            Return RetVal
        End Get

        Set(Value As String)
            ' Writing the Links slot parses the value into the collection. It adds to the existing
            ' links and does not replace them. Journal and keyword slots keep their full text,
            ' while every other slot is cut to its first 256 characters by Mid. Indexes out of
            ' range are ignored.
            If Index > 0 And Index <= FieldCount Then
                If Index = cls_ItemList.cls_Field.Properties_Contact.Links Then
                    Links_From_String(Value)
                Else
                    If Index = cls_ItemList.cls_Field.Properties_Contact.Journal Or Index = cls_ItemList.cls_Field.Properties_Contact.Journal1 Or Index = cls_ItemList.cls_Field.Properties_Contact.Journal2 Or Index = cls_ItemList.cls_Field.Properties_Contact.Keywords Then
                        myFields(Index) = Value
                    Else
                        myFields(Index) = Mid(Value, 1, 256)
                    End If
                End If
            End If
        End Set
    End Property
    Public ReadOnly Property DataFormatted(Index As Integer, Optional Journals As Boolean = False, Optional AllowJournalCR As Boolean = False) As Object
        Get
            Dim RetVal As String = ""
            ' Produces display text, checking the special slots before the template's date types.
            ' The template lookup runs first, so if it throws, the Catch returns "" even for Links
            ' and the other special slots.
            If Index < 1 Or Index > FieldCount Then Return ""
            Try
                Dim TheProp As cls_FieldProperty = common.g.Contact_Template.FieldProperties(Index.ToString)
                If Index = cls_ItemList.cls_Field.Properties_Contact.Links Then
                    'Links 
                    RetVal = Links_To_FormattedString()
                    Exit Try
                End If
                If Index = cls_ItemList.cls_Field.Properties_Contact.Progress Then
                    RetVal = FormatPercent(Progress / 100, 0)
                    Exit Try
                End If
                If Index = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode Then
                    RetVal = Data(Index)
                    Exit Try
                End If
                If Index = cls_ItemList.cls_Field.Properties_Contact.Keywords Then
                    RetVal = KeyWords(",")
                    Exit Try
                End If
                ' Journal slots return "" unless Journals is True. Line breaks then become spaces,
                ' unless AllowJournalCR keeps them.
                If Index = cls_ItemList.cls_Field.Properties_Contact.Journal2 Or Index = cls_ItemList.cls_Field.Properties_Contact.Journal Or Index = cls_ItemList.cls_Field.Properties_Contact.Journal1 Then
                    If Journals Then
                        If AllowJournalCR Then
                            RetVal = myFields(Index)
                        Else
                            RetVal = Replace(myFields(Index), vbCrLf, " ")
                        End If
                        Exit Try
                    End If
                    Exit Try
                End If
                If Index = cls_ItemList.cls_Field.Properties_Contact.Rating Then
                    RetVal = RatingDescription()
                    Exit Try
                End If
                ' Date-and-time fields use the "g" general pattern, and date-only fields use the
                ' "d" short date. Text that does not parse as a date shows as "".
                If TheProp.Type = cls_FieldProperty.TypeOfField.DateAndTime Then
                    If IsDate(myFields(Index)) Then
                        RetVal = common.DateAndString.DateStringFormatted(myFields(Index), "g")
                    Else
                        RetVal = ""
                    End If
                    Exit Try
                End If
                If TheProp.Type = cls_FieldProperty.TypeOfField.DateField Then
                    If IsDate(myFields(Index)) Then
                        RetVal = common.DateAndString.DateStringFormatted(myFields(Index), "d")
                    Else
                        RetVal = ""
                    End If
                    Exit Try
                End If
                RetVal = myFields(Index)
            Catch ex As Exception
                RetVal = ""
            End Try
            Return RetVal
        End Get
    End Property
    Public Function RatingDescription() As String
        Dim RetVal As String = ""
        ' Works on the raw slot text, not the clamped Rating. "1" gives "1 Star" and "2" to "5"
        ' give "N Stars". Any other text, such as "0", "" or "05", gives "Not Rated".
        Dim TheData = myFields(cls_ItemList.cls_Field.Properties_Contact.Rating)
        RetVal = "Not Rated"
        Select Case TheData
            Case "1"
                RetVal = "1 Star"
            Case "2", "3", "4", "5"
                RetVal = TheData & " Stars"
        End Select
        Return RetVal
    End Function
    ''' <summary>
    ''' Get the actual data value
    ''' </summary>
    ''' <param name="theIndex"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property DataKey(ByVal theIndex As Integer) As String
        Get
            ' A sort key. Any value IsDate accepts is turned into DateStringSortable text, so
            ' dates order correctly as strings. Unlike Data, the Name slot is not title-cased
            ' here.
            Dim RetVal As String = ""
            If theIndex > 0 And theIndex <= FieldCount Then
                If theIndex = cls_ItemList.cls_Field.Properties_Contact.Links Then
                    'Links 
                    RetVal = Links_To_String()
                Else
                    If theIndex = cls_ItemList.cls_Field.Properties_Contact.PrimaryPostalCode Then
                        RetVal = Replace(myFields(theIndex), ".0000", "")
                    Else
                        RetVal = myFields(theIndex)
                        If IsDate(RetVal) Then RetVal = common.DateAndString.DateStringSortable(RetVal)
                    End If
                End If
            End If
            Return RetVal
        End Get
    End Property
    Public Property SalesOwner() As String
        Get
            Return Me.Data(cls_ItemList.cls_Field.Properties_Contact.Owner)
        End Get
        Set(value As String)
            Me.Data(cls_ItemList.cls_Field.Properties_Contact.Owner) = value
        End Set
    End Property
    Public Function vCardWrite(ByVal Path As String) As Boolean
        Dim Result As Boolean = False
        ' Builds a vCard and saves it with vCardStandardWriter. All four phone entries and both
        ' email entries are added even when empty. The address is typed as Home, and the three
        ' journals form one note joined by CRLF.
        Dim TheCard As New vCard
        With TheCard
            .RevisionDate = Now
            .FormattedName = Trim(Name_Surname & " " & Name_First)
            .DisplayName = Trim(Name_Surname & " " & Name_First)
            .GivenName = Name_First
            .FamilyName = Name_Surname
            .NamePrefix = Name_Salutation
            .NameSuffix = Name_Suffix
            .Phones.Add(New vCardPhone(Phone, vCardPhoneTypes.Work))
            .Phones.Add(New vCardPhone(Mobile, vCardPhoneTypes.Cellular))
            .Phones.Add(New vCardPhone(Data(cls_ItemList.cls_Field.Properties_Contact.FAX), vCardPhoneTypes.Fax))
            .Phones.Add(New vCardPhone(Data(cls_ItemList.cls_Field.Properties_Contact.HomePhone), vCardPhoneTypes.Home))
            Dim TheAddress As New cls_Address(AddressArray)
            Dim vCardAddress As vCardDeliveryAddress = TheAddress.vCardDeliveryAddress()
            vCardAddress.AddressType = vCardDeliveryAddressTypes.Home
            .DeliveryAddresses.Add(vCardAddress)
            .Title = TitleRole()
            .Organization = Company
            Dim vcJournal As New vCardNote(Journal & vbCrLf & Journal1 & vbCrLf & Journal2)
            .Notes.Add(vcJournal)
            .EmailAddresses.Add(New vCardEmailAddress(EmailPrimary, vCardEmailAddressType.Internet))
            .EmailAddresses.Add(New vCardEmailAddress(Data(cls_ItemList.cls_Field.Properties_Contact.Email2), vCardEmailAddressType.Internet))
            ' KeyWords("^") returns the stored text unchanged, so splitting on "^" gives one vCard
            ' category per keyword.
            Dim KeyWordArray As String() = Split(KeyWords("^"), "^")
            Dim KeyList As New Specialized.StringCollection
            For Each S As String In KeyWordArray
                KeyList.Add(S)
            Next
            .Categories = KeyList
        End With
        Dim writer As New vCardStandardWriter
        writer.Write(TheCard, Path)
        ' Success means the writer reported no warnings. Exceptions from Write are not caught
        ' here.
        If writer.Warnings.Count = 0 Then Result = True
        Return Result
    End Function
    Public Sub KeywordAdd(ByVal NewKeyword As String, Optional ByVal Delimiter As String = "^")
        ' Whitespace-only keywords are ignored. The delimiter is stripped out so a keyword cannot
        ' split into two: adding "b^c" to "a" stores "a^bc". Duplicates are not checked, and the
        ' value goes straight into the slot without the 256 cut.
        If String.IsNullOrWhiteSpace(NewKeyword) Then Exit Sub
        NewKeyword = Replace(NewKeyword, Delimiter, "")
        If myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords).Length = 0 Then
            myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords) = NewKeyword
        Else
            myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords) = myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords) & Delimiter & NewKeyword
        End If
    End Sub
    Public Property KeywordArray(Optional ByVal Delimiter As String = "^") As String()
        Get
            Dim RetVal() As String
            ' The stored text is split on "^". The setter appends each element through KeywordAdd
            ' and leaves existing keywords in place.
            RetVal = Split(myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords), "^")
            Return RetVal
        End Get
        Set(value As String())
            For Each s As String In value
                KeywordAdd(NewKeyword:=s, Delimiter:="^")
            Next
        End Set
    End Property
    Public Property KeyWords(Optional ByVal Delimiter As String = "^") As String
        Get
            ' The stored "^" is swapped for the caller's delimiter, so "a^b" read with "," gives
            ' "a,b", which is how DataFormatted shows keywords. The setter stores the value as
            ' given, so the caller must already use "^".
            Return Replace(myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords), "^", Delimiter)
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Contact.Keywords) = value
        End Set
    End Property
    Public Function LogRecentActivityViaChanges(ByVal OldContact As cls_Contact) As String
        ' Compares every slot through Data, so links are compared as their serialised string and
        ' names after title-casing. A changed journal logs only "Label changed.", the Modified
        ' slot is skipped, and any other change logs "Label: new formatted value". With only the
        ' phone changed, the result is "Changes: Phone: 555". A Nothing OldContact returns "".
        LogRecentActivity = ""
        If IsNothing(OldContact) Then Return LogRecentActivity
        For I As Integer = 1 To FieldCount
            If Data(I) = OldContact.Data(I) Then Continue For
            Select Case I
                Case cls_ItemList.cls_Field.Properties_Contact.Journal1, cls_ItemList.cls_Field.Properties_Contact.Journal, cls_ItemList.cls_Field.Properties_Contact.Journal2
                    'No need to log work on journal
                    LogRecentActivity = Trim(LogRecentActivity & " " & common.g.Contact_Template.Label(I) & " changed.")
                Case cls_ItemList.cls_Field.Properties_Contact.Modified
                Case Else
                    LogRecentActivity = Trim(LogRecentActivity & " " & common.g.Contact_Template.Label(I) & ": " & DataFormatted(I))
            End Select
        Next
        If Not String.IsNullOrEmpty(LogRecentActivity) Then
            LogRecentActivity = "Changes: " & LogRecentActivity
        End If
        Return LogRecentActivity
    End Function
    ''' <summary>
    ''' Logging routine - creates a log entry from the contact
    ''' </summary>
    ''' <param name="EventSource"></param>
    ''' <param name="Comments"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LogEntry(ByVal EventSource As String, ByVal Comments As String) As cls_LogRecord
        ' An empty comment falls back to the text left by the last LogRecentActivityViaChanges
        ' call.
        If String.IsNullOrEmpty(Comments) Then Comments = LogRecentActivity
        Return New cls_LogRecord(EventSource, ID, "Contact", Name_Sortable, Now, "", Comments)
    End Function
    ''' <summary>
    ''' Create a log file entry that lists everything about a contact
    ''' </summary>
    ''' <param name="EventSource"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LogEntry(ByVal EventSource As String) As cls_LogRecord
        Dim TheComment As String = ""
        ' Lists every non-empty slot, except Modified, with its template label. Journal text
        ' longer than 20 characters is cut to its first 19 plus "...".
        For I As Integer = 1 To FieldCount
            If Not String.IsNullOrEmpty(Me.Data(Index:=I)) Then
                Select Case I
                    Case cls_ItemList.cls_Field.Properties_Contact.Journal1, cls_ItemList.cls_Field.Properties_Contact.Journal, cls_ItemList.cls_Field.Properties_Contact.Journal2
                        Dim tmp As String = Me.Data(Index:=I)
                        If tmp.Length > 20 Then tmp = tmp.Substring(0, 19) & "..."
                        TheComment = Trim(TheComment & " " & common.g.Contact_Template.Label(I) & tmp)
                    Case cls_ItemList.cls_Field.Properties_Contact.Modified
                    Case Else
                        TheComment = Trim(TheComment & " " & common.g.Contact_Template.Label(I) & ": " & Data(Index:=I))
                End Select
            End If
        Next
        Return New cls_LogRecord(EventSource, ID, "Contact", Name_Sortable, Now, "", TheComment)
    End Function
    Public ReadOnly Property Summary(Optional ByVal ShortVersion As Boolean = False) As String
        Get
            Dim RetVal As String
            ' Builds plain text with one "Label: value" line per item, and items with empty values
            ' produce no line. The short version drops the label on the name line, and
            ' AppointmentNextStepUpdate uses that version for its tooltip. Next-step lines appear
            ' only when NextDate holds a real date. Progress uses FormatPercent with -1, which
            ' means the regional default for decimal places.
            If ShortVersion Then
                RetVal = _Add_Line_2_Summary("", Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Name))
            Else
                RetVal = _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.Name), Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Name))
            End If
            If HasNextDate Then
                RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.NextStep), NextStep)
                RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.NextDate), CStr(NextDate))
            End If
            If PhonePresent Then RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryPhone), Phone)
            If EmailAddressPresent Then RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.PrimaryEmail), EmailPrimary)
            RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.Progress), FormatPercent(Progress / 100, -1))
            RetVal &= _Add_Line_2_Summary(common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.Rating), CStr(Rating))
            RetVal &= _Add_Line_2_Summary("Age", Me.AgeString)
            Return RetVal
        End Get
    End Property
    Private Function _Add_Line_2_Summary(ByVal title As String, ByVal Data As String) As String
        Dim RetVal As String = ""
        ' Data must not be Nothing, because Length is read before the Try. The "Journal" title
        ' adds a banner, and "Revenue" formats its value as currency. If that formatting throws on
        ' non-numeric text, the line is dropped as "".
        If Data.Length > 0 Then
            Try
                If title = "Journal" Then
                    RetVal = " :: :: :: :: :: :: :: :: :: :: ::  JOURNAL :: :: :: :: :: :: :: :: :: :: ::  " & vbCrLf & Data & vbCrLf
                Else
                    If title = "Revenue" Then
                        RetVal = title & ": " & FormatCurrency(Data) & vbCrLf
                    Else
                        If title.Length = 0 Then
                            RetVal = Data & vbCrLf
                        Else
                            RetVal = title & ": " & Data & vbCrLf
                        End If
                    End If
                End If
            Catch
                RetVal = ""
            End Try
        End If
        Return RetVal
    End Function
    Public Function AppointmentNextStep() As Appointment

        ' Creates a blank appointment and fills it through AppointmentNextStepUpdate, so new and
        ' refreshed appointments share one mapping.
        Dim TheAppointment As New Appointment
        AppointmentNextStepUpdate(TheAppointment)
        Return TheAppointment
    End Function
    ''' <summary>
    ''' Marks calendar appointments made from a contact's next step, while Tag carries the contact
    ''' ID so the contact can be found from the appointment.
    ''' </summary>
    Public Const CalendarAppointmentNextStepOwnerKey As String = "ContactNextStep"
    Public Sub AppointmentNextStepUpdate(ByRef TheAppointment As Appointment)
        With TheAppointment
            ' An empty next step falls back to its template label, giving a subject such as "Next
            ' Step: Cd, Ab". The appointment spans one day from NextDate. With no next date, it
            ' starts at Date.MinValue.
            Dim TheName As String = NextStep.Trim

            If String.IsNullOrWhiteSpace(TheName) Then TheName = common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.NextStep)
            .Subject = TheName & ": " & Name_Sortable
            .OwnerKey = CalendarAppointmentNextStepOwnerKey
            .Tooltip = "Contact " & TheName & vbCrLf &
                Summary(True)
            .Description = NextStep
            .StartTime = NextDate
            .EndTime = .StartTime.AddDays(1)
            .CategoryColor = DevComponents.Schedule.Model.Appointment.CategoryGreen
            .Tag = ID
        End With
    End Sub
    Public Function ListViewItemNextStep() As ListViewItem
        ' Columns: the item's own text (the checkbox column) stays blank, followed by a blank
        ' sub-item, the next-step date, the type text, the next step and the full name. The date
        ' column is filled only when IsNotNewDate accepts the date. Tag holds the contact ID.
        Dim NewItem As New ListViewItem
        With NewItem
            'First column is checkbox and blank
            'second column is the actual name of the opportunity
            .SubItems.Add("")
            Dim NextStepdate As Date = NextDate
            If common.DateAndString.IsNotNewDate(NextStepdate) Then
                .SubItems.Add(common.DateAndString.DateStringFormatted(CStr(NextStepdate), "d"))
            Else
                .SubItems.Add("")
            End If
            .SubItems.Add("Contact - " & common.g.Contact_Template.Label(cls_ItemList.cls_Field.Properties_Contact.NextStep))
            .SubItems.Add(NextStep)
            .SubItems.Add(Name_FullName)

            .Tag = ID
            For Each SI As ListViewItem.ListViewSubItem In .SubItems
                SI.BackColor = common.g.Contact_Template.ContactColor
            Next
        End With
        Return NewItem
    End Function
    Public Function Description_Created() As String
        ' A contact created 3 days ago gives the short date followed by "(3 days)", while 0 days
        ' gives the date alone.
        Dim RetVal As String = DateCreated.ToShortDateString
        Select Case AgeInDays()
            Case 1
                RetVal &= "(One day)"
            Case Is > 1
                RetVal &= "(" & AgeInDays.ToString & " days)"
        End Select
        Return RetVal
    End Function
    Public Function Description_Modified() As String
        Dim RetVal As String = DateModified.ToShortDateString
        ' Same pattern as Description_Created, using the days since the last modification.
        Select Case ModifiedDaysAgo
            Case 1
                RetVal &= "(One day)"
            Case Is > 1
                RetVal &= "(" & ModifiedDaysAgo.ToString & " days)"
        End Select
        Return RetVal
    End Function
    ''' <summary>
    ''' Search the field specified by the index for the search string
    ''' </summary>
    ''' <param name="SearchString"></param>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal SearchString As String, ByVal Index As Integer) As Boolean
        ' Case-insensitive because both sides are lowercased. A search string that is empty or
        ' whitespace-only always gives False. Index is not range-checked and reads the raw slot.
        Dim Result As Boolean = False
        If String.IsNullOrWhiteSpace(SearchString) Then
            Return Result
        Else
            If InStr(myFields(Index).ToLower, SearchString.ToLower) > 0 Then Result = True
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Searches the contact for a text string
    ''' </summary>
    ''' <param name="TextToFind">String to locate</param>
    ''' <returns>True - String found, False - String not found</returns>
    ''' <remarks></remarks>
    Public Function Search(ByVal TextToFind As String) As Boolean
        ' Scans every raw slot, including slot 0, case-insensitively, and stops at the first hit.
        ' Links set through Data live in the Links collection, not in myFields, so their text is
        ' not searched.
        Dim RetVal As Boolean = False
        For Each Item As String In myFields
            If Not String.IsNullOrEmpty(Item) Then
                If InStr(Item.ToLower, TextToFind.ToLower) > 0 Then
                    RetVal = True
                    Exit For
                End If
            End If
        Next
        Return RetVal
    End Function
    ''' <summary>
    ''' Sets the Name field to match First Last name of contact
    ''' </summary>
    ''' <param name="Overwrite"></param>
    ''' <remarks></remarks>
    Public Sub SetNameFromFirstLast(Optional ByVal Overwrite As Boolean = True)
        Dim Name As String = Me.Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Name)
        If Me.Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Name).Length > 0 And Overwrite = True Then Return
        Me.Data(Index:=cls_ItemList.cls_Field.Properties_Contact.Name) = Name_Sortable
    End Sub
    ''' <summary>
    ''' Sets the first and last name of the contact
    ''' </summary>
    ''' <param name="FullName"></param>
    ''' <remarks></remarks>
    Public Sub SetNameFromFirstLast(ByVal FullName As String)
        ' cls_Address splits the full name into parts. Each name setter rewrites the Name slot, so
        ' after both calls it reads "Surname, First".
        Dim MyAddress As New cls_Address
        Name_Surname = MyAddress.LastName(FullName, False)
        Name_First = MyAddress(FullName, False)
    End Sub
    ''' <summary>
    ''' Creates an ItemList.Item from the Contact information
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Item(Optional ByVal ListName As String = "") As cls_ItemList.cls_Item
        Get
            ' New Guid(ID) throws a FormatException if ID is not GUID text. The setter copies the
            ' values back through Progress and Rating, so they are clamped on the way in.
            Dim RetVal As New cls_ItemList.cls_Item
            With RetVal
                .Name = Me.Data(cls_ItemList.cls_Field.Properties_Contact.Name)
                .Progress = Progress()
                .Rating = Rating()
                .IID = New Guid(ID)
                .Type = cls_ItemList.cls_Item.ItemType.Contact
            End With
            Return RetVal
        End Get
        Set(value As cls_ItemList.cls_Item)
            Me.Data(cls_ItemList.cls_Field.Properties_Contact.Name) = value.Name
            Me.Progress = value.Progress
            Me.Rating = value.Rating
            Me.ID = value.IID.ToString
        End Set
    End Property
    ''' <summary>
    ''' Saves contact to a VCF file
    ''' </summary>
    ''' <param name="PathName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function vContactWrite(ByVal PathName As String) As Boolean
        ' Wraps the contact as a single cls_ItemList item. Each non-blank raw slot is added as one
        ' of its fields, and the list's own ToFile writes the file and gives the result.
        Dim MyItem As New cls_ItemList
        Dim ContactItem As cls_ItemList.cls_Item = Me.Item("")
        MyItem.Items.Add(ContactItem, ContactItem.IID.ToString)
        For I As Integer = 1 To FieldCount
            If Not String.IsNullOrWhiteSpace(myFields(I)) Then MyItem.FieldAdd(ContactItem.IID, I, myFields(I))
        Next
        Return MyItem.ToFile(PathName)
    End Function
    ''' <summary>
    ''' Compares the contacts based on values of data. FieldIndexes is an array of integers that represent data fields
    ''' </summary>
    ''' <param name="TheOtherContact"></param>
    ''' <param name="FieldIndexes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function Compare(TheOtherContact As cls_Contact, FieldIndexes As Integer()) As Boolean
        ' Compares through Data, so names are compared title-cased and postal codes trimmed. The
        ' comparison is case-sensitive under Option Compare Binary. An empty FieldIndexes array
        ' returns True.
        For Each FieldIndex As Integer In FieldIndexes
            If Data(FieldIndex) = TheOtherContact.Data(FieldIndex) Then Continue For
            Return False
        Next
        Return True
    End Function

    Public Function Personalize(ByVal Message As String) As String
        ' Returns early unless the message contains the first three characters of tag 1, so the
        ' check assumes every tag shares that prefix. Otherwise each template tag, from 1 to
        ' FieldCount in order, is replaced by the matching Data value using String.Replace, which
        ' is case-sensitive.
        If Message Is Nothing Then Return ""
        If Message.Length = 0 Then Return ""
        If InStr(Message, Left(common.g.Contact_Template.Tag(1), 3)) = 0 Then Return Message
        Dim RetVal As String = Message
        For I As Integer = 1 To FieldCount
            Dim MyTag As String = common.g.Contact_Template.Tag(I)
            Dim MyData As String = Data(Index:=I)
            RetVal = RetVal.Replace(MyTag, MyData)
        Next
        Return RetVal
    End Function
    Public Function Tag(ByVal TagString As String) As String
        Dim TheIndex As Integer
        Try
            ' CInt rounds numeric text, so "2.5" gives 2. Non-numeric text gives 0, and that or
            ' any index outside 1..FieldCount returns "".
            TheIndex = CInt(TagString)
        Catch ex As Exception
            TheIndex = 0
        End Try
        If TheIndex < 1 Or TheIndex > FieldCount Then Return ""
        Return Data(Index:=TheIndex)
    End Function
    Public Function Links_To_FormattedString() As String
        ' Joins each non-empty formatted link with ", " and then removes the trailing separator.
        If Links.Count = 0 Then Return ""
        Dim RetVal As String = ""
        Dim MyLink As cls_Link
        For Each MyLink In Links
            Dim MyString As String = MyLink.DataFormatted
            If MyString.Length > 0 Then
                RetVal &= MyString & ", "
            End If
        Next
        If RetVal.Length > 0 Then RetVal = Left(RetVal, RetVal.Length - 2)
        Return RetVal
    End Function
    Public Function Links_To_String() As String
        ' Delimiter characters are removed from each exported link so the joined text splits back
        ' into the same pieces in Links_From_String. Each link is followed by Delimiter, and the
        ' last one is trimmed off.
        Dim RetVal As String = ""
        Dim MyLink As cls_Link
        For Each MyLink In Links
            Dim MyString As String = ""
            MyString = MyLink.Export2String
            MyString = Replace(MyString, Delimiter, "")
            If MyString.Length > 0 Then
                RetVal &= MyString & Delimiter
            End If
        Next
        If RetVal.Length > 0 Then RetVal = Left(RetVal, RetVal.Length - 1)
        Return RetVal
    End Function
    Public Sub Links_From_String(ByVal LinkString As String)
        If LinkString Is Nothing Then Exit Sub
        If LinkString.Length = 0 Then Exit Sub
        ' Empty pieces are skipped, and each remaining piece becomes a new cls_Link keyed by its
        ' ID. If the ID is already in the collection, Add throws, the link is dropped and the
        ' existing one stays. Existing links are never cleared.
        Dim CollectionArray() As String = Split(LinkString, Delimiter)
        Dim tmp As New cls_Link
        For Each s As String In CollectionArray
            If s Is Nothing Then
            Else
                If s.Length = 0 Then Continue For
                tmp = New cls_Link
                tmp.FromString(s)
                Try
                    Links.Add(tmp, tmp.ID)
                Catch
                End Try
            End If
        Next
    End Sub
    Public Function Link_Add(ByVal Description As String, ByVal URL As String) As String
        Dim MyLink As New cls_Link
        MyLink.Description = ""
        If Description.Length > 0 Then MyLink.Description = Description
        If InStr(URL.ToLower, "http:") > 0 Then MyLink.Is_URL = True
        If InStr(URL.ToLower, "www.") > 0 Then MyLink.Is_URL = True
        If InStr(URL.ToLower, "ftp.") > 0 Then MyLink.Is_URL = True
        If InStr(URL.ToLower, "https:") > 0 Then MyLink.Is_URL = True
        MyLink.Location = ""
        If URL.Length > 0 Then MyLink.Location = URL
        Try
            Links.Add(MyLink, MyLink.ID)
        Catch
            MyLink.ID = ""
        End Try
        Return MyLink.ID
    End Function
    Public Function Link_Remove(ByVal LinkID As String) As Boolean
        ' Collection.Remove throws for an unknown key, and that becomes False.
        Try
            Links.Remove(LinkID)
        Catch
            Return False
        End Try
        Return True
    End Function
    Public Function Link() As cls_Link
        ' Builds a link that points at this contact, with Location set to ID, for attaching to
        ' other records.
        Dim MyLink As New cls_Link
        MyLink.Type = cls_Link.LinkType.Contact
        MyLink.Description = Name_Sortable()
        MyLink.Location = ID
        Return MyLink
    End Function
    Public Function Link_Get(ByVal LinkID As String) As cls_Link
        Dim RetVal As cls_Link
        Try
            ' Returns Nothing when the key is not in the collection.
            RetVal = Links.Item(LinkID)
        Catch
            RetVal = Nothing
        End Try
        Return RetVal
    End Function
    ''' <summary>
    ''' Add a log record to the contact journal
    ''' </summary>
    ''' <param name="LogEntry"></param>
    ''' <remarks></remarks>
    Public Sub Journal_Add_Entry(ByVal LogEntry As cls_LogRecord, Optional ByVal Journal_0_1_2 As Integer = 0)
        If IsNothing(LogEntry) Then
            Return
        End If
        ' Uses the record's Activity as the source and its EntryDate as the time, with "EntryName
        ' - EntryComment" as the message.
        Dim MyMessage As String = LogEntry.EntryName & " - " & LogEntry.EntryComment
        Journal_Add_Entry(LogEntry.Activity, MyMessage, LogEntry.EntryDate, Journal_0_1_2)
    End Sub
    ''' <summary>
    ''' Add an entry to the journal
    ''' </summary>
    ''' <param name="Source"></param>
    ''' <param name="Message"></param>
    ''' <param name="Entry_Time"></param>
    ''' <param name="Journal_0_1_2">Specifies which journal. 0 = Primary, 1 = Secondary, 2 = tertiary. Defaults to 0</param>
    ''' <remarks></remarks>
    Public Sub Journal_Add_Entry(ByVal Source As String, ByVal Message As String, ByVal Entry_Time As Date, Optional ByVal Journal_0_1_2 As Integer = 0)
        ' Adds the entry at the top, so the newest is first: stamp, space, message, CRLF, then the
        ' old text. It bypasses Data, so there is no length cut. A journal number outside 0 to 2
        ' writes nothing, but DateModified is still set to Now.
        Dim DateTimeStamp As String = myJournalizer.DateTimeStamp(Source, Entry_Time)
        Select Case Journal_0_1_2
            Case 0
                Journal = DateTimeStamp & " " & Message & vbCrLf & Journal
            Case 1
                Journal1 = DateTimeStamp & " " & Message & vbCrLf & Journal1
            Case 2
                Journal2 = DateTimeStamp & " " & Message & vbCrLf & Journal2
            Case Else
                'Do Nothing
        End Select
        DateModified = Now
    End Sub
    Public Sub New()
        ' The journalizer must exist before Journal_Add_Entry can stamp entries. Every slot is
        ' filled with "" so the Length calls elsewhere never see Nothing, and each new contact
        ' gets its own GUID.
        myJournalizer = New cls_Journalizer()
        myJournalizer.ContactNameIsJournalName = False

        ID = System.Guid.NewGuid.ToString()
        ReDim myFields(FieldCount)
        ReDim myLabels(FieldCount)
        ReDim myFieldTypes(FieldCount)
        For I As Integer = 0 To FieldCount
            myFields(I) = ""
        Next
        Links = New Microsoft.VisualBasic.Collection
    End Sub
    ''' <summary>
    ''' Make a new contact based on this contact
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Clone() As cls_Contact
        ' The copy is made through New, so it gets a fresh ID rather than this contact's ID.
        Dim RetVal As New cls_Contact

        With RetVal
            .IsVisibleInList = Me.IsVisibleInList
            .IsVisibleInList = Me.myVisible
            ' Copies slots 1 to FieldCount and their field types. Slot 0 keeps the "" that New
            ' gave it.
            For I As Integer = 1 To FieldCount
                .myFields(I) = Me.myFields(I)
                .FieldType(I) = Me.FieldType(I)
            Next
            .LogRecentActivity = Me.LogRecentActivity
        End With
        Return RetVal
    End Function
    ''' <summary>
    ''' Copy the specified contact into the current contact
    ''' </summary>
    ''' <param name="TheContact"></param>
    ''' <remarks></remarks>
    Public Sub Copy2Me(ByVal TheContact As cls_Contact)
        With TheContact
            .IsVisibleInList = Me.IsVisibleInList
            .IsVisibleInList = Me.myVisible
            ' Copies slots 1 to FieldCount and their field types from TheContact into this
            ' contact. ID and the Links collection stay as they were.
            For I As Integer = 1 To FieldCount
                Me.myFields(I) = .myFields(I)
                Me.FieldType(I) = .FieldType(I)
            Next
        End With
    End Sub
    Public Function Copy4ClipBoard_All() As String
        Return ToString()
    End Function
    Public Function Copy4ClipBoard_Email() As String
        ' Gives "primary, secondary" when both are present, otherwise whichever one exists, and ""
        ' when neither does.
        Dim RetVal As String = ""
        If Not String.IsNullOrWhiteSpace(EmailPrimary) Then
            If String.IsNullOrWhiteSpace(EmailSecondary) Then
                RetVal = EmailPrimary
            Else
                RetVal = EmailPrimary & ", " & EmailSecondary
            End If
        Else
            If Not String.IsNullOrWhiteSpace(EmailSecondary) Then RetVal = EmailSecondary
        End If
        Return RetVal

    End Function
    Public Function Copy4ClipBoard_Address() As String
        For I As Integer = 0 To 5
            Address(I) = myFields(107 + I)
        Next
        ' Full name, then company, then the postal address, each on its own line.
        Return AddressWithNameCompany(True, True)
    End Function
    Public Function Copy4ClipBoard_Name() As String
        Dim RetVal As String = ""
        RetVal = Name_FullName()
        Return RetVal
    End Function
    Public Function Copy4ClipBoard_NameAndPhone() As String
        Dim RetVal As String = ""
        ' Full name followed by the labelled phone list. Trim removes the space when one part is
        ' empty.
        RetVal = Trim(Name_FullName() & " " & PhoneList())
        Return RetVal
    End Function
    Public Overrides Function ToString() As String
        Dim RetVal As String = ""
        ' Only slots the template defines appear, in index order, one "Label: value" line each.
        ' "^" becomes ", " so keywords and links read as lists. EmailList and Copy4ClipBoard_All
        ' both use this text.
        For I As Integer = 1 To FieldCount
            Dim TempProperty As cls_FieldProperty
            If common.g.Contact_Template.FieldProperties.Contains(I.ToString) Then
                TempProperty = common.g.Contact_Template.FieldProperties(I.ToString)
                RetVal &= TempProperty.FieldLabel & ": " &
                                Replace(Data(Index:=I), "^", ", ")
                RetVal &= vbCrLf
            End If
        Next
        Return RetVal
    End Function
    ''' <summary>
    ''' Add a GUID to the contact
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NewID()
        ' Replaces the identifier with a new GUID. Item and the log records use this ID, so links
        ' that stored the old one no longer match.
        ID = System.Guid.NewGuid.ToString
    End Sub
    Private Function ToNumber(ByVal value As String) As String
        Dim strTest As String = ""
        Dim R As String = ""
        Dim i As Integer

        For i = 0 To value.Length - 1
            strTest = value.Substring(i, 1)
            Select Case strTest
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ",", "."
                    R &= strTest
            End Select
        Next

        Return R
    End Function
End Class
End Namespace
