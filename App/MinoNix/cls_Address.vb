' Parses free-text postal addresses into six fields and formats them back out as letter text, HTML
' or a vCard address, and splits personal names into title, first name, surname and suffix.
' LoadAddress drives the address path: _Prep_Address_Info collapses spaces, drops blank lines and
' caps the text at six lines in mylines, then _Set_Address_US or _Set_Address_GB maps those lines
' onto Address by their count, and _TrimAddresses tidies the result. The region code captured at
' construction picks the mapper and the field labels, while the letter formatting properties look
' the current region up again on each call. The name routines work only on their arguments,
' sharing the salutation and suffix stripping helpers, with LastName and SortableName built on
' FirstName. Country lists are drawn from the runtime's culture tables through RegionInfo.
Imports MinoNix.common
Imports System.Globalization
Imports Thought.vCards

Namespace MinoNix
Public Class cls_Address

    ''' <summary>
    ''' Field positions within Address and Label, from the first street line at 0 to the country at
    ''' 5.
    ''' </summary>
    Public Enum AddressIndex
        Address1 = 0
        Address2 = 1
        City = 2
        StateOrRegion = 3
        PostalCode = 4
        Country = 5
    End Enum

    ''' <summary>
    ''' Used as the upper bound in the array declarations, so Address and Label get seven slots (0
    ''' to 6) while AddressIndex names only six; loops written To AddressField_Count touch slot 6,
    ''' and those written To AddressField_Count - 1 stop at 5.
    ''' </summary>
    Private Const AddressField_Count As Integer = 6
    ''' <summary>
    ''' Upper bound for Name and NameLabel, giving six slots; setupLabels fills slots 0 to 4.
    ''' </summary>
    Private Const NameField_Count As Integer = 5
    Public Const HTML_NAME_ADDRESS_ID As String = "nameaddress"
    Public Const HTML_NAME_ADDRESS_LABEL As String = "Name And Address"
    ''' <summary>
    ''' Parsed address fields, filled by LoadAddress or a constructor. The parameterless constructor
    ''' and _TrimAddresses write "" into every slot, so the readers can call Length and Trim on
    ''' them.
    ''' </summary>
    Public Address(AddressField_Count) As String
    ''' <summary>
    ''' Caption for each address field, set per region by setupLabels.
    ''' </summary>
    Public Label(AddressField_Count) As String
    Public Name(NameField_Count) As String
    Public NameLabel(NameField_Count) As String
    ''' <summary>
    ''' Source text after _Prep_Address_Info has collapsed spaces and dropped blank lines; exposed
    ''' through Address_CleanedString and used as the letter text outside the US and GB.
    ''' </summary>
    Private myAddressString As String = ""
    ''' <summary>
    ''' A non-empty load leaves one to six lines here and an empty load leaves seven; the mappers
    ''' choose their layout from this length.
    ''' </summary>
    Private mylines() As String = {"", "", "", "", "", "", ""}
    ''' <summary>
    ''' Matches a token made only of ASCII letters; GetUSState uses it to tell state words from the
    ''' postal code.
    ''' </summary>
    Private IsAlpha As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("^[a-zA-Z]+$")
    ''' <summary>
    ''' Region name captured once when the object is built; it selects the parser in LoadAddress and
    ''' the labels in setupLabels, whereas Address_Letter and Address_WithCountry read the region
    ''' again on every call.
    ''' </summary>
    Private myRegionCode As String = RegionInfo.CurrentRegion.ToString
    ''' <summary>
    ''' English country names keyed by three-letter ISO region code, empty until Countries_Setup
    ''' runs.
    ''' </summary>
    Public CountryNames As New SortedDictionary(Of String, String)


    ''' <summary>
    ''' True when any of the six named fields has text; slot 6 is not looked at. Every slot from 0
    ''' to 5 must be non-Nothing, or Length throws.
    ''' </summary>
    Public ReadOnly Property HasAddressInformation
        Get

            Dim b_return As Boolean = False

            If Me.Address(0).Length > 0 Then b_return = True
            If Me.Address(1).Length > 0 Then b_return = True
            If Me.Address(2).Length > 0 Then b_return = True
            If Me.Address(3).Length > 0 Then b_return = True
            If Me.Address(4).Length > 0 Then b_return = True
            If Me.Address(5).Length > 0 Then b_return = True

            Return b_return

        End Get
    End Property

    ''' <summary>
    ''' Blanks all seven slots, including the unnamed slot 6, so a new load starts from nothing.
    ''' </summary>
    Private Sub _ResetAddresses()
        For i As Integer = 0 To Me.Address.Length - 1
            Me.Address(i) = ""
        Next
    End Sub

    ''' <summary>
    ''' Builds an HTML block for a letter from the contact's own data, not this instance's fields:
    ''' one line each for the full name, both street lines, a combined city, region and postcode
    ''' line, and the country, each ending in &lt;br/&gt; and skipped when blank. A contact with
    ''' nothing filled in yields an empty string.
    ''' </summary>
    Public Shared Function LetterNameAddressHTML(TheContact As cls_Contact) As String

        Dim LineBreak As String = "<br/>"
        Dim s_return As String = ""

        If Not String.IsNullOrWhiteSpace(TheContact.Name_FullName) Then s_return &= TheContact.Name_FullName & LineBreak

        If Not String.IsNullOrWhiteSpace(TheContact.Data(cls_Contact.ContactAddress1).Trim) Then s_return &= TheContact.Data(cls_Contact.ContactAddress1).Trim & LineBreak
        If Not String.IsNullOrWhiteSpace(TheContact.Data(cls_Contact.ContactAddress2).Trim) Then s_return &= TheContact.Data(cls_Contact.ContactAddress2).Trim & LineBreak

        ' The three parts are joined with single spaces whether or not they are empty, so it is
        ' the IsNullOrWhiteSpace test below, not the join, that drops the line when all three
        ' parts are blank.
        Dim cityline As String = TheContact.Data(cls_Contact.ContactCity) & " " & TheContact.Data(cls_Contact.ContactState_Region) & " " & TheContact.Data(cls_Contact.ContactPostal_Code)
        cityline = SingleSpaced(cityline)
        If Not String.IsNullOrWhiteSpace(cityline) Then s_return &= cityline & LineBreak

        If Not String.IsNullOrWhiteSpace(TheContact.Data(cls_Contact.ContactCountry).Trim) Then s_return &= TheContact.Data(cls_Contact.ContactCountry).Trim & LineBreak

        Return s_return

    End Function

    ''' <summary>
    ''' Joins the two street lines, putting Delimiter between them only when both have text, then
    ''' trims. For "12 High St" and "Flat 3" the default gives "12 High St, Flat 3"; with only the
    ''' second line set the result is just "Flat 3".
    ''' </summary>
    Public Function StreetAddress(Optional ByVal Delimiter As String = ", ") As String
        Dim s_Address_Line As String = ""
        Dim s_Line1 As String = Me.Address(0)
        If s_Line1.Length > 0 And Me.Address(1).Length > 0 Then s_Address_Line = Delimiter
        s_Line1 = Trim(s_Line1 & s_Address_Line & Me.Address(1))
        Return s_Line1
    End Function

    ''' <summary>
    ''' Copies the parsed fields into a Thought.vCards delivery address, folding both street lines
    ''' into its Street value with a single space between them.
    ''' </summary>
    Public Function vCardDeliveryAddress() As vCardDeliveryAddress
        Dim RetVal As New vCardDeliveryAddress
        With RetVal
            .Street = Me.StreetAddress(" ")
            .City = Me.Address(2)
            .Region = Me.Address(3)
            .PostalCode = Me.Address(4)
            .Country = Me.Address(5)
        End With
        Return RetVal
    End Function

    ''' <summary>
    ''' Starts each of the seven slots as an empty string so the readers never meet Nothing, then
    ''' sets the region's labels.
    ''' </summary>
    Public Sub New()
        ' Bare bones new
        For i As Integer = 0 To AddressField_Count
            Me.Address(i) = ""
        Next
        Me.setupLabels()

    End Sub

    ''' <summary>
    ''' Copies AddressArray slot by slot up to index 6. An index past the end of a shorter array, or
    ''' a Nothing array, throws inside the Try and leaves that slot empty; elements beyond index 6
    ''' are ignored.
    ''' </summary>
    Public Sub New(ByVal AddressArray() As String)
        For i As Integer = 0 To AddressField_Count
            Try
                Me.Address(i) = AddressArray(i)
            Catch ex As Exception
                Me.Address(i) = ""
            End Try
        Next
        Me.setupLabels()
    End Sub

    ''' <summary>
    ''' Returns "Surname, First" for sorting, with "None" standing in for a missing surname and ""
    ''' for a Nothing or empty name. For "Mr. John Smith" FirstName gives "John" and LastName
    ''' "Smith", so the result is "Smith, John"; a single word such as "Smith" is read as a first
    ''' name with no surname, giving "None, Smith".
    ''' </summary>
    Public Function SortableName(ByVal FullName As String, Optional ByVal SurnameIsFirst As Boolean = False) As String
        Dim TheOther As String = ""
        Dim TheFirstName As String
        Dim TheSurname As String

        If Not IsNothing(FullName) AndAlso FullName.Length > 0 Then

            TheFirstName = Trim(Me.FirstName(FullName, SurnameIsFirst))
            TheSurname = Trim(Me.LastName(FullName, SurnameIsFirst))
            If TheSurname.Length > 0 Then
                If TheFirstName.Length > 0 Then
                    TheOther = TheSurname & ", " & TheFirstName
                Else
                    TheOther = TheSurname
                End If
            Else
                If TheFirstName.Length > 0 Then
                    TheOther = "None, " & TheFirstName
                Else
                    TheOther = "None"
                End If
            End If
        End If

        ' Collapses any double spaces left from the parts and trims.
        Return SingleSpacesOnly(TheOther, True)

    End Function

    ''' <summary>
    ''' Default property, so indexing an instance with a name string reads this. In plain order the
    ''' first word after titles are removed is taken, commas stripped, and a one-word name is
    ''' returned whole. In surname-first order suffixes are removed too, then the word after the
    ''' first comma is taken, or the second word when there is no comma, so "Smith, John A." and
    ''' "Smith John" both give "John".
    ''' </summary>
    Default Public ReadOnly Property FirstName(ByVal FullName As String, Optional ByVal SurnameIsFirst As Boolean = False) As String
        Get
            If String.IsNullOrEmpty(FullName) Then Return ""

            Dim TheNameLine As String = SingleSpacesOnly(_Remove_Salutations(FullName), True)
            ' Counted on the raw input, before titles are removed, so "Mr. John" counts two words
            ' and still goes through GetWord, which returns "John".
            Dim iWords As Integer = WordCount(FullName)

            If SurnameIsFirst Then
                TheNameLine = _Remove_Suffixes(TheNameLine)
                If InStr(TheNameLine, ",") > 0 Then
                    TheNameLine = Trim(Mid(TheNameLine, InStr(TheNameLine, ",") + 1))
                    If WordCount(TheNameLine) > 0 Then
                        TheNameLine = GetWord(TheNameLine, 1)
                    Else
                        TheNameLine = ""
                    End If
                Else
                    ' With no comma the surname is taken to be the first word, so a one-word line
                    ' has no first name and gives "".
                    If WordCount(TheNameLine) > 1 Then
                        TheNameLine = GetWord(TheNameLine, 2)
                    Else
                        TheNameLine = ""
                    End If
                End If
            Else
                ' Plain order does not look for commas, so "Smith, John" is read with "Smith" as
                ' the first name; comma order needs SurnameIsFirst.
                If iWords > 1 Then TheNameLine = GetWord(TheNameLine, 1)
            End If

            Return TheNameLine

        End Get
    End Property

    ''' <summary>
    ''' Case-insensitive. The root must be followed by "." or a space, and must start a word of the
    ''' name.
    ''' </summary>
    Private Function _HasGotSalutation(ByVal FullName As String, ByVal SalutationRoot As String) As Boolean
        Dim TheFullName As String = FullName.ToLower
        Dim returnVal As Boolean
        Dim TheSalutation As String = SalutationRoot.ToLower

        TheSalutation = TheSalutation.ToLower
        returnVal = False
        ' Prefixing a space lets a title at the very start of the name match the same pattern as
        ' one in the middle. "mrs. jones" does not match the root "mr", because "s" follows it
        ' rather than a period or a space.
        If InStr(" " & TheFullName, " " & TheSalutation & ".") > 0 Then returnVal = True
        If InStr(" " & TheFullName, " " & TheSalutation & " ") > 0 Then returnVal = True

        Return returnVal

    End Function


    ''' <summary>
    ''' Deletes common titles by plain case-sensitive substring replacement. Each pattern includes
    ''' its trailing space, so a title with nothing after it, as at the end of a name, is left in
    ''' place. "Mrs. Jane Doe" becomes "Jane Doe"; leftover gaps are collapsed and trimmed at the
    ''' end.
    ''' </summary>
    Private Function _Remove_Salutations(ByVal TheName As String) As String
        Dim RetVal As String = TheName
        RetVal = Replace(RetVal, "Mr. ", "")
        RetVal = Replace(RetVal, "Mr ", "")
        RetVal = Replace(RetVal, "Mrs. ", "")
        RetVal = Replace(RetVal, "Mrs ", "")
        RetVal = Replace(RetVal, "Ms. ", "")
        RetVal = Replace(RetVal, "Ms ", "")
        RetVal = Replace(RetVal, "Miss ", "")
        RetVal = Replace(RetVal, "Dr. ", "")
        RetVal = Replace(RetVal, "Rev. ", "")
        RetVal = Replace(RetVal, "Hon. ", "")
        RetVal = Replace(RetVal, "Prof. ", "")
        RetVal = Replace(RetVal, "The Honourable ", "")
        RetVal = Replace(RetVal, "His Excellency ", "")
        RetVal = Replace(RetVal, "Her Excellency ", "")
        RetVal = Replace(RetVal, "Gen. ", "")
        RetVal = Replace(RetVal, "Adm. ", "")

        ' Undotted forms, so a title written as "Dr Smith" is caught here rather than above.
        RetVal = Replace(RetVal, "Mr ", "")
        RetVal = Replace(RetVal, "Mr ", "")
        RetVal = Replace(RetVal, "Mrs ", "")
        RetVal = Replace(RetVal, "Mrs ", "")
        RetVal = Replace(RetVal, "Ms ", "")
        RetVal = Replace(RetVal, "Miss ", "")
        RetVal = Replace(RetVal, "Dr ", "")
        RetVal = Replace(RetVal, "Rev ", "")
        RetVal = Replace(RetVal, "Hon ", "")
        RetVal = Replace(RetVal, "Prof ", "")
        RetVal = Replace(RetVal, "The Honourable ", "")
        RetVal = Replace(RetVal, "His Excellency ", "")
        RetVal = Replace(RetVal, "Her Excellency ", "")
        RetVal = Replace(RetVal, "Gen ", "")
        RetVal = Replace(RetVal, "Adm ", "")

        Return SingleSpacesOnly(RetVal, True)

    End Function

    ''' <summary>
    ''' Dotted patterns are removed wherever they occur; those without periods, Atty, III and IV
    ''' only as whole words, so "MARTIN" keeps its "MA". Matching is case-sensitive and later
    ''' patterns see the result of earlier ones, so the order of the lines matters. Gaps left
    ''' behind are collapsed at the end.
    ''' </summary>
    Private Function _Remove_Suffixes(ByVal TheName As String) As String

        Dim RetVal As String = TheName

        RetVal = Replace(RetVal, "A.B.", "")       ' Bachelor of Arts
        ' Must run before "B.A." on the next line, which sits inside "M.B.A."; in the other order
        ' "M.B.A." would lose its "B.A." and leave "M." behind.
        RetVal = Replace(RetVal, "M.B.A.", "")     ' Master Of Business Administration
        RetVal = Replace(RetVal, "B.A.", "")       ' Bachelor of Arts
        RetVal = Replace(RetVal, "B.F.A.", "")     ' Bachelor of Fine Arts
        RetVal = Replace(RetVal, "B.Sc.", "")      ' Bachelor Of Science
        RetVal = Replace(RetVal, "M.A.", "")       ' Master Of Arts
        RetVal = Replace(RetVal, "M.F.A.", "")     ' Master of Fine Arts
        RetVal = Replace(RetVal, "M.L.A.", "")     ' Master of Landscape Architecture
        RetVal = Replace(RetVal, "M.D.", "")       ' Doctor of Medicine
        RetVal = Replace(RetVal, "J.D.", "")       ' Doctor of Jurisprudence
        RetVal = Replace(RetVal, "Pharm.D.", "")   ' Doctor of Pharmacy
        RetVal = Replace(RetVal, "Ph.D.", "")      ' Doctor of Philosophy
        RetVal = Replace(RetVal, "D.Phil.", "")    ' Doctor of Philosophy
        RetVal = Replace(RetVal, "Eng.D.", "")     ' Doctor of Engineering
        RetVal = Replace(RetVal, "L.C.P.C.", "")   ' Licensed Clinical Profressional Counsellor
        RetVal = Replace(RetVal, "L.M.H.C.", "")   ' Licensed Mental Health Counsellor
        RetVal = Replace(RetVal, "L.A.C.", "")     ' Licensed Acupuncturist
        RetVal = Replace(RetVal, "L.P.C.M.H", "")  ' Licensed Professional Counsellor of Mental Health
        RetVal = Replace(RetVal, "L.P.C./I", "")   ' Licensed Professional Counsellor of Mental Health
        RetVal = Replace(RetVal, "L.P.C.-I", "")   ' Licensed Professional Counsellor of Mental Health
        ' Last of this block because it is a prefix of the three variants above; run first it
        ' would strip "L.P.C." out of "L.P.C./I" and leave "/I".
        RetVal = Replace(RetVal, "L.P.C.", "")

        RetVal = _RemoveWord(RetVal, "A B")       ' Bachelor of Arts
        ' Spaced forms, matched as whole words; "M B A" goes before "B A", which it contains.
        RetVal = _RemoveWord(RetVal, "M B A")     ' Master Of Business Administration
        RetVal = _RemoveWord(RetVal, "B A")       ' Bachelor of Arts
        RetVal = _RemoveWord(RetVal, "B F A")     ' Bachelor of Fine Arts
        RetVal = _RemoveWord(RetVal, "B Sc")      ' Bachelor Of Science
        RetVal = _RemoveWord(RetVal, "M A")       ' Master Of Arts
        RetVal = _RemoveWord(RetVal, "M F A")     ' Master of Fine Arts
        RetVal = _RemoveWord(RetVal, "M L A")     ' Master of Landscape Architecture
        RetVal = _RemoveWord(RetVal, "M D")       ' Doctor of Medicine
        RetVal = _RemoveWord(RetVal, "J D")       ' Doctor of Jurisprudence
        RetVal = _RemoveWord(RetVal, "Pharm D")   ' Doctor of Pharmacy
        RetVal = _RemoveWord(RetVal, "Ph D")      ' Doctor of Philosophy
        RetVal = _RemoveWord(RetVal, "D Phil")    ' Doctor of Philosophy
        RetVal = _RemoveWord(RetVal, "Eng D")     ' Doctor of Engineering
        RetVal = _RemoveWord(RetVal, "L C P C")   ' Licensed Clinical Profressional Counsellor
        RetVal = _RemoveWord(RetVal, "L M H C")   ' Licensed Mental Health Counsellor
        RetVal = _RemoveWord(RetVal, "L A C")     ' Licensed Acupuncturist
        RetVal = _RemoveWord(RetVal, "L P C M H")  ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "L P C/I")   ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "L P C-I")   ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "L P C")

        ' Run-together forms, also case-sensitive, so "Ma" or "Phd" are left in place.
        RetVal = _RemoveWord(RetVal, "AB")       ' Bachelor of Arts
        RetVal = _RemoveWord(RetVal, "MBA")     ' Master Of Business Administration
        RetVal = _RemoveWord(RetVal, "BA")       ' Bachelor of Arts
        RetVal = _RemoveWord(RetVal, "BFA")     ' Bachelor of Fine Arts
        RetVal = _RemoveWord(RetVal, "BSc")      ' Bachelor Of Science
        RetVal = _RemoveWord(RetVal, "MA")       ' Master Of Arts
        RetVal = _RemoveWord(RetVal, "MFA")     ' Master of Fine Arts
        RetVal = _RemoveWord(RetVal, "MLA")     ' Master of Landscape Architecture
        RetVal = _RemoveWord(RetVal, "MD")       ' Doctor of Medicine
        RetVal = _RemoveWord(RetVal, "JD")       ' Doctor of Jurisprudence
        RetVal = _RemoveWord(RetVal, "PharmD")   ' Doctor of Pharmacy
        RetVal = _RemoveWord(RetVal, "PhD")      ' Doctor of Philosophy
        RetVal = _RemoveWord(RetVal, "DPhil")    ' Doctor of Philosophy
        RetVal = _RemoveWord(RetVal, "EngD")     ' Doctor of Engineering
        RetVal = _RemoveWord(RetVal, "LCPC")   ' Licensed Clinical Profressional Counsellor
        RetVal = _RemoveWord(RetVal, "LMHC")   ' Licensed Mental Health Counsellor
        RetVal = _RemoveWord(RetVal, "LAC")     ' Licensed Acupuncturist
        RetVal = _RemoveWord(RetVal, "LPCMH")  ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "LPC/I")   ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "LPC-I")   ' Licensed Professional Counsellor of Mental Health
        RetVal = _RemoveWord(RetVal, "LPC")

        RetVal = _RemoveWord(RetVal, "Atty")
        ' Esq. is matched in two casings, Jr. and Sr. in one only, all as plain substrings
        ' anywhere in the text.
        RetVal = Replace(RetVal, "Esq.", "")
        RetVal = Replace(RetVal, "esq.", "")
        RetVal = Replace(RetVal, "Jr.", "")
        RetVal = Replace(RetVal, "Sr.", "")
        ' For some odd reason we can't search for I as a Roman numeral
        RetVal = _RemoveWord(RetVal, "III")
        ' Whole-word removal, so a name such as "IVAN" keeps its letters.
        RetVal = _RemoveWord(RetVal, "IV")

        Return SingleSpacesOnly(RetVal, True)

    End Function

    ''' <summary>
    ''' Reports one normalised suffix for the name, or "" when none is found. Every test runs and
    ''' each match overwrites the last, so the latest matching test in the list wins: for "John
    ''' Smith, M.D., Ph.D." the "m.d." test sets M.D. and the later "ph.d." test replaces it,
    ''' returning "Ph.D.".
    ''' </summary>
    Public Function Suffix(ByVal FullName As String) As String
        If String.IsNullOrEmpty(FullName) Then Return ""

        Dim s_return As String = ""
        Dim t As Object

        ' Lowercasing lets one set of lower-case patterns serve the input in any casing.
        t = FullName.ToLower
        t = SingleSpacesOnly(t, True)

        If InStr(t, "a.b.") > 0 Then s_return = "A.B."
        If InStr(t, "b.a.") > 0 Then s_return = "B.A."
        If InStr(t, "b.f.a.") > 0 Then s_return = "B.F.A."
        If InStr(t, "b.sc.") > 0 Then s_return = "B.Sc."
        If InStr(t, "m.a.") > 0 Then s_return = "M.A."
        If InStr(t, "m.f.a.") > 0 Then s_return = "M.F.A."
        If InStr(t, "m.l.a.") > 0 Then s_return = "M.L.A."
        ' Placed after the "b.a." test because "m.b.a." contains "b.a.", so the later, longer hit
        ' replaces the shorter one. "pharm.d." after "m.d." and "l.p.c.m.h." after "l.p.c." rely
        ' on the same overwrite.
        If InStr(t, "m.b.a.") > 0 Then s_return = "M.B.A."
        If InStr(t, "m.d.") > 0 Then s_return = "M.D."
        If InStr(t, "j.d.") > 0 Then s_return = "J.D."
        If InStr(t, "pharm.d.") > 0 Then s_return = "Pharm.D."
        If InStr(t, "ph.d.") > 0 Then s_return = "Ph.D."
        If InStr(t, "d.phil.") > 0 Then s_return = "D.Phil."
        If InStr(t, "eng.d.") > 0 Then s_return = "Eng.D."
        If InStr(t, "l.p.c.") > 0 Then s_return = "L.P.C."
        If InStr(t, "l.c.p.c.") > 0 Then s_return = "L.C.P.C."
        If InStr(t, "l.m.h.c.") > 0 Then s_return = "L.M.H.C."
        If InStr(t, "l.a.c.") > 0 Then s_return = "L.A.C."
        If InStr(t, "l.p.c.m.h.") > 0 Then s_return = "L.P.C.M.H."
        If InStr(t, "l.p.c./i") > 0 Then s_return = "L.P.C./I"
        If InStr(t, "l.p.c.-i") > 0 Then s_return = "L.P.C.-I"

        ' Spaced letter forms matched between word boundaries, so "m d" matches in "john smith m
        ' d" but not inside longer words.
        If _HasWord(t, "a b") Then s_return = "A.B."
        If _HasWord(t, "b a") Then s_return = "B.A."
        If _HasWord(t, "b f a") Then s_return = "B.F.A."
        If _HasWord(t, "b sc") Then s_return = "B.Sc."
        If _HasWord(t, "m a") Then s_return = "M.A."
        If _HasWord(t, "m f a") Then s_return = "M.F.A."
        If _HasWord(t, "m l a") Then s_return = "M.L.A."
        If _HasWord(t, "m b a") Then s_return = "M.B.A."
        If _HasWord(t, "m d") Then s_return = "M.D."
        If _HasWord(t, "j d") Then s_return = "J.D."
        If _HasWord(t, "pharm d") Then s_return = "Pharm.D."
        If _HasWord(t, "ph d") Then s_return = "Ph.D."
        If _HasWord(t, "d phil") Then s_return = "D.Phil."
        If _HasWord(t, "eng d") Then s_return = "Eng.D."
        If _HasWord(t, "l p c") Then s_return = "L.P.C."
        If _HasWord(t, "l c p c") Then s_return = "L.C.P.C."
        If _HasWord(t, "l m h c") Then s_return = "L.M.H.C."
        If _HasWord(t, "l a c") Then s_return = "L.A.C."
        If _HasWord(t, "l p c m h") Then s_return = "L.P.C.M.H."
        If _HasWord(t, "l p c /i") Then s_return = "L.P.C./I"
        If _HasWord(t, "l p c -i") Then s_return = "L.P.C.-I"

        If _HasWord(t, "ab") Then s_return = "A.B."
        If _HasWord(t, "ba") Then s_return = "B.A."
        If _HasWord(t, "bfa") Then s_return = "B.F.A."
        If _HasWord(t, "bsc") Then s_return = "B.Sc."
        If _HasWord(t, "ma") Then s_return = "M.A."
        If _HasWord(t, "mfa") Then s_return = "M.F.A."
        If _HasWord(t, "mla") Then s_return = "M.L.A."
        If _HasWord(t, "mba") Then s_return = "M.B.A."
        If _HasWord(t, "md") Then s_return = "M.D."
        If _HasWord(t, "jd") Then s_return = "J.D."
        If _HasWord(t, "pharmd") Then s_return = "Pharm.D."
        If _HasWord(t, "phd") Then s_return = "Ph.D."
        If _HasWord(t, "dphil") Then s_return = "D.Phil."
        If _HasWord(t, "engd") Then s_return = "Eng.D."
        If _HasWord(t, "lpc") Then s_return = "L.P.C."
        If _HasWord(t, "lcpc") Then s_return = "L.C.P.C."
        If _HasWord(t, "lmhc") Then s_return = "L.M.H.C."
        If _HasWord(t, "lac") Then s_return = "L.A.C."
        If _HasWord(t, "lpcmh") Then s_return = "L.P.C.M.H."
        If _HasWord(t, "lpc/i") Then s_return = "L.P.C./I"
        If _HasWord(t, "lpc-i") Then s_return = "L.P.C.-I"

        ' Plain substring tests placed near the end, so for example "jr." outranks any degree
        ' found earlier.
        If InStr(t, "atty.") > 0 Then s_return = "Atty."
        If InStr(t, "esq.") > 0 Then s_return = "Esq."
        If InStr(t, "jr.") > 0 Then s_return = "Jr."
        If InStr(t, "sr.") > 0 Then s_return = "Sr."
        ' For some reason we can't search for I
        If _HasWord(t, "iii") Then s_return = "III"
        ' Last test, so a name ending in "IV" reports the numeral even when a degree was also
        ' found.
        If _HasWord(t, "iv") Then s_return = "IV"
        Return s_return

    End Function

    ''' <summary>
    ''' True when theWord occurs with a regex word boundary at each end; Escape makes periods,
    ''' slashes and hyphens literal.
    ''' </summary>
    Private Function _HasWord(ByVal theText As String, ByVal theWord As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(theText, "\b" & System.Text.RegularExpressions.Regex.Escape(theWord) & "\b")
    End Function

    ''' <summary>
    ''' Removes every occurrence that has no letter, digit or underscore on either side. Unlike \b
    ''' in _HasWord, these lookarounds also hold where the pattern starts or ends with a non-word
    ''' character. The spaces around removed text stay, and the caller collapses them.
    ''' </summary>
    Private Function _RemoveWord(ByVal theText As String, ByVal theWord As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(theText, "(?<!\w)" & System.Text.RegularExpressions.Regex.Escape(theWord) & "(?!\w)", "")
    End Function

    ''' <summary>
    ''' Returns the first title found, in the fixed order below and in a normalised form, or "" when
    ''' none matches. "Mrs. Jones" is not caught by the "Mr" test, because _HasGotSalutation needs a
    ''' period or space right after the root, and is reported as "Mrs.". FullName must not be
    ''' Nothing, since ToLower is called on it.
    ''' </summary>
    Public ReadOnly Property Salutation(ByVal FullName As String) As String
        Get
            Dim s_Return As String = ""

            If _HasGotSalutation(FullName, "Mr") Then Return "Mr."
            If _HasGotSalutation(FullName, "Mrs") Then Return "Mrs."
            If _HasGotSalutation(FullName, "Ms") Then Return "Ms."
            If _HasGotSalutation(FullName, "Madam") Then Return "Madam"
            If _HasGotSalutation(FullName, "Miss") Then Return "Miss"
            If _HasGotSalutation(FullName, "Dr") Then Return "Dr."
            If _HasGotSalutation(FullName, "Rev") Then Return "Rev."
            If _HasGotSalutation(FullName, "Hon") Then Return "Hon."
            If _HasGotSalutation(FullName, "The Honourable") Then Return "The Honourable"
            If _HasGotSalutation(FullName, "His Excellency") Then Return "His Excellency"
            If _HasGotSalutation(FullName, "Her Excellency") Then Return "Her Excellency"
            If _HasGotSalutation(FullName, "Gen") Then Return "Gen."
            If _HasGotSalutation(FullName, "Adm") Then Return "Adm."

            Return s_Return

        End Get
    End Property

    ''' <summary>
    ''' In surname-first order this is the first word, commas stripped. Otherwise the line without
    ''' titles loses its first occurrence of FirstName's result, and the trimmed rest is the
    ''' surname, suffixes included: "Dr. Jane Ann Doe" gives "Ann Doe" and "John Smith Jr." gives
    ''' "Smith Jr.". A one-word name is all first name, so the surname is "".
    ''' </summary>
    Public ReadOnly Property LastName(ByVal FullName As String, Optional ByVal SurnameIsFirst As Boolean = False) As String
        Get
            If String.IsNullOrEmpty(FullName) Then Return ""

            Dim TheNameLine As String = SingleSpacesOnly(_Remove_Salutations(FullName), True)

            If SurnameIsFirst Then
                If WordCount(TheNameLine) > 0 Then
                    TheNameLine = GetWord(TheNameLine, 1)
                Else
                    TheNameLine = ""
                End If
            Else
                Dim s_FirstName As String = Me.FirstName(TheNameLine)
                ' Count 1 removes only the first match, so a surname that begins with the first
                ' name, as in "John Johnson", keeps its own letters and gives "Johnson".
                TheNameLine = Replace(TheNameLine, s_FirstName, "", 1, 1)
                TheNameLine = Trim(TheNameLine)
            End If

            Return TheNameLine

        End Get
    End Property

    ''' <summary>
    ''' Cleaned source text from the last LoadAddress; "" before any load.
    ''' </summary>
    Public ReadOnly Property Address_CleanedString As String
        Get
            Return myAddressString
        End Get
    End Property

    ''' <summary>
    ''' Formats the fields as letter lines for the region current at call time. For "1 Main St",
    ''' "Springfield", "IL" and "62701" the US form gives "1 Main St" and "Springfield, IL 62701" on
    ''' two lines, the GB form puts each field on its own line, and any other region gets the
    ''' cleaned source text. The US and GB forms leave the country out.
    ''' </summary>
    Public ReadOnly Property Address_Letter As String
        Get
            Dim s_return As String = ""
            Dim currentRegion As String = RegionInfo.CurrentRegion.ToString

            If currentRegion = "US" Then
                s_return = _Address_Letter_US()
            ElseIf currentRegion = "GB" Then
                s_return = _Address_Letter_GB()
            Else
                s_return = Me.Address_CleanedString
            End If

            Return s_return

        End Get
    End Property

    ''' <summary>
    ''' Adds the country on a new line when one was parsed and the letter text lacks it: for US and
    ''' GB, whose forms omit it, and elsewhere only when there is no cleaned source, since that text
    ''' already carries whatever country line was typed.
    ''' </summary>
    Public ReadOnly Property Address_WithCountry As String
        Get
            Dim s_return As String = Me.Address_Letter

            Dim currentRegion As String = RegionInfo.CurrentRegion.ToString
            If Me.Address(AddressIndex.Country).Length > 0 AndAlso (currentRegion = "US" OrElse currentRegion = "GB" OrElse Me.myAddressString.Length = 0) Then
                s_return &= vbCrLf & Me.Address(AddressIndex.Country).Trim
            End If

            Return s_return

        End Get
    End Property

    ''' <summary>
    ''' Puts the street lines one per line and closes with city, state and postal code on one line.
    ''' In each part every pair of adjacent spaces is replaced by one and the part is trimmed; an
    ''' empty part adds nothing, its separator included. No line break follows the last line.
    ''' </summary>
    Private Function _Address_Letter_US()

        Dim s_return As String = ""

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.Address1)) Then
            s_return = Replace(Me.Address(AddressIndex.Address1), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.Address2)) Then
            s_return &= Replace(Me.Address(AddressIndex.Address2), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.City)) Then
            s_return &= Replace(Me.Address(AddressIndex.City), "  ", " ").Trim
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.StateOrRegion)) Then
            s_return &= ", " & Replace(Me.Address(AddressIndex.StateOrRegion), "  ", " ").Trim
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.PostalCode)) Then
            s_return &= " " & Replace(Me.Address(AddressIndex.PostalCode), "  ", " ").Trim
        End If

        Return s_return

    End Function

    ''' <summary>
    ''' Each non-empty field gets its own line, every line ending in a break, with the postcode
    ''' last.
    ''' </summary>
    Private Function _Address_Letter_GB()

        Dim s_return As String = ""

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.Address1)) Then
            s_return = Replace(Me.Address(AddressIndex.Address1), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.Address2)) Then
            s_return &= Replace(Me.Address(AddressIndex.Address2), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.City)) Then
            s_return &= Replace(Me.Address(AddressIndex.City), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.StateOrRegion)) Then
            s_return &= Replace(Me.Address(AddressIndex.StateOrRegion), "  ", " ").Trim & vbCrLf
        End If

        If Not String.IsNullOrEmpty(Me.Address(AddressIndex.PostalCode)) Then
            s_return &= Replace(Me.Address(AddressIndex.PostalCode), "  ", " ").Trim & vbCrLf
        End If

        Return s_return

    End Function

    ''' <summary>
    ''' Replaces the fields with a parse of SourceAddress. The steps run in this order because the
    ''' mapper reads mylines, which _Prep_Address_Info fills, and _TrimAddresses then cleans what
    ''' the mapper wrote. The choice uses the region captured at construction, and regions other
    ''' than US and GB get the US mapping.
    ''' </summary>
    Public Sub LoadAddress(ByVal SourceAddress As String)
        Me._ResetAddresses()
        If myRegionCode = "US" Then
            Me._Prep_Address_Info(SourceAddress)
            Me._Set_Address_US()
            Me._TrimAddresses()
        ElseIf myRegionCode = "GB" Then
            Me._Prep_Address_Info(SourceAddress)
            Me._Set_Address_GB()
            Me._TrimAddresses()
        Else
            Me._Prep_Address_Info(SourceAddress)
            Me._Set_Address_US()
            Me._TrimAddresses()
        End If
    End Sub

    ''' <summary>
    ''' Runs over all seven slots, turning Nothing into "" and trimming; this also removes the
    ''' trailing space GetUSState leaves when a state line ends without a postal code.
    ''' </summary>
    Private Sub _TrimAddresses()
        For i As Integer = 0 To AddressField_Count
            If Me.Address(i) Is Nothing Then Me.Address(i) = ""
            Me.Address(i) = Me.Address(i).Trim
        Next
    End Sub

    ''' <summary>
    ''' Fills myAddressString and mylines from the raw text. Lines are split only on CR LF pairs, so
    ''' text using bare line feeds arrives as one line.
    ''' </summary>
    Private Sub _Prep_Address_Info(ByVal theAddress As String)
        ' Removes unneeded tags, line separators, and fixes up line endings
        ' Also results in lines being at least 1 for US and GB addresses

        If IsNothing(theAddress) Then theAddress = ""
        ' Empty input leaves seven lines, six empty and slot 6 Nothing from the ReDim; the mappers
        ' send that count to Case Else, which clears every field.
        If theAddress.Length = 0 Then
            Me.myAddressString = ""
            ReDim mylines(AddressField_Count)
            For i As Integer = 0 To AddressField_Count - 1
                mylines(i) = ""
            Next

        Else
            Me.myAddressString = theAddress
            ' Spaces are collapsed before line breaks are handled, so a line holding only spaces
            ' shrinks to a single space and is removed by the second replacement below.
            Me.myAddressString = SingleSpacesOnly(Me.myAddressString, True)
            Me.myAddressString = Replace(Me.myAddressString, vbCrLf & vbCrLf, vbCrLf)
            Me.myAddressString = Replace(Me.myAddressString, vbCrLf & " " & vbCrLf, vbCrLf)
            Me.mylines = Split(Me.myAddressString, vbCrLf)

            Do While mylines.Length > 6
                mylines(1) = mylines(0) & ", " & mylines(1)
                Array.Copy(mylines, 1, mylines, 0, mylines.Length - 1)
                ReDim Preserve mylines(mylines.Length - 2)
            Loop

        End If

    End Sub

    ''' <summary>
    ''' Maps a US state or territory name, in any letter case, to its two-letter postal code. Names
    ''' not in the table, including codes already in that form, come back exactly as passed, so "new
    ''' york" gives "NY" and "NY" gives "NY".
    ''' </summary>
    Friend Function StateAbbreviation(ByVal FullStateName As String) As String

        Dim LookUpName As String = FullStateName.ToUpper
        Dim s_return As String = ""

        Select Case LookUpName
            Case "ALABAMA"
                s_return = "AL"
            Case "ALASKA"
                s_return = "AK"
            Case "AMERICAN SAMOA"
                s_return = "AS"
            Case "ARIZONA"
                s_return = "AZ"
            Case "ARKANSAS"
                s_return = "AR"
            Case "CALIFORNIA"
                s_return = "CA"
            Case "COLORADO"
                s_return = "CO"
            Case "CONNECTICUT"
                s_return = "CT"
            Case "DELAWARE"
                s_return = "DE"
            Case "DISTRICT OF COLUMBIA"
                s_return = "DC"
            Case "FEDERATED STATES OF MICRONESIA"
                s_return = "FM"
            Case "FLORIDA"
                s_return = "FL"
            Case "GEORGIA"
                s_return = "GA"
            Case "GUAM"
                s_return = "GU"
            Case "HAWAII"
                s_return = "HI"
            Case "IDAHO"
                s_return = "ID"
            Case "ILLINOIS"
                s_return = "IL"
            Case "INDIANA"
                s_return = "IN"
            Case "IOWA"
                s_return = "IA"
            Case "KANSAS"
                s_return = "KS"
            Case "KENTUCKY"
                s_return = "KY"
            Case "LOUISIANA"
                s_return = "LA"
            Case "MAINE"
                s_return = "ME"
            Case "MARSHALL ISLANDS"
                s_return = "MH"
            Case "MARYLAND"
                s_return = "MD"
            Case "MASSACHUSETTS"
                s_return = "MA"
            Case "MICHIGAN"
                s_return = "MI"
            Case "MINNESOTA"
                s_return = "MN"
            Case "MISSISSIPPI"
                s_return = "MS"
            Case "MISSOURI"
                s_return = "MO"
            Case "MONTANA"
                s_return = "MT"
            Case "NEBRASKA"
                s_return = "NE"
            Case "NEVADA"
                s_return = "NV"
            Case "NEW HAMPSHIRE"
                s_return = "NH"
            Case "NEW JERSEY"
                s_return = "NJ"
            Case "NEW MEXICO"
                s_return = "NM"
            Case "NEW YORK"
                s_return = "NY"
            Case "NORTH CAROLINA"
                s_return = "NC"
            Case "NORTH DAKOTA"
                s_return = "ND"
            Case "NORTHERN MARIANA ISLANDS"
                s_return = "MP"
            Case "OHIO"
                s_return = "OH"
            Case "OKLAHOMA"
                s_return = "OK"
            Case "OREGON"
                s_return = "OR"
            Case "PALAU"
                s_return = "PW"
            Case "PENNSYLVANIA"
                s_return = "PA"
            Case "PUERTO RICO"
                s_return = "PR"
            Case "RHODE ISLAND"
                s_return = "RI"
            Case "SOUTH CAROLINA"
                s_return = "SC"
            Case "SOUTH DAKOTA"
                s_return = "SD"
            Case "TENNESSEE"
                s_return = "TN"
            Case "TEXAS"
                s_return = "TX"
            Case "UTAH"
                s_return = "UT"
            Case "VERMONT"
                s_return = "VT"
            Case "VIRGIN ISLANDS"
                s_return = "VI"
            Case "VIRGINIA"
                s_return = "VA"
            Case "WASHINGTON"
                s_return = "WA"
            Case "WEST VIRGINIA"
                s_return = "WV"
            Case "WISCONSIN"
                s_return = "WI"
            Case "WYOMING"
                s_return = "WY"
        End Select

        If s_return.Length = 0 Then s_return = FullStateName

        Return s_return

    End Function

    ''' <summary>
    ''' Together with CurrentCountryKey this gives the value and key that CountryNames holds for the
    ''' current region.
    ''' </summary>
    Public Function CurrentCountryName() As String
        Return RegionInfo.CurrentRegion.EnglishName
    End Function

    Public Function CurrentCountryKey() As String
        Return RegionInfo.CurrentRegion.ThreeLetterISORegionName
    End Function

    ''' <summary>
    ''' Returns every non-empty English country name from CountryNames, sorted by name and joined
    ''' with "^", filling the dictionary first if it is empty. The dictionary is ordered by
    ''' three-letter code, hence the separate sort. An empty table gives "".
    ''' </summary>
    Public Function DelimitedCountryList() As String
        Dim s_temp As String = ""
        Dim l_temp As New ArrayList

        If Me.CountryNames.Count = 0 Then Me.Countries_Setup()

        For Each pair As KeyValuePair(Of String, String) In Me.CountryNames
            If pair.Value.Length > 0 Then l_temp.Add(pair.Value)
        Next

        l_temp.Sort()

        For Each country_name As String In l_temp
            s_temp &= country_name & "^"
        Next

        ' Drops the separator after the final name.
        If s_temp.Length > 0 Then
            s_temp = Left(s_temp, s_temp.Length - 1)
        End If

        Return s_temp

    End Function

    ''' <summary>
    ''' Rebuilds CountryNames from every culture the runtime knows. Cultures whose name RegionInfo
    ''' rejects throw and are skipped, and since several cultures share one region, only the first
    ''' culture met for each three-letter code supplies its name.
    ''' </summary>
    Friend Sub Countries_Setup()
        Dim newpair As KeyValuePair(Of String, String)
        Dim ri As RegionInfo

        Me.CountryNames.Clear()

        For Each ci As CultureInfo In CultureInfo.GetCultures(CultureTypes.AllCultures)
            Try
                ri = New RegionInfo(ci.Name)
            Catch
                Continue For
            End Try

            newpair = New KeyValuePair(Of String, String)(ri.ThreeLetterISORegionName, ri.EnglishName)
            If Not Me.CountryNames.ContainsKey(ri.ThreeLetterISORegionName) Then
                Me.CountryNames.Add(newpair.Key, newpair.Value)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Maps one to six cleaned lines onto the fields by line count, treating a line that holds a
    ''' digit as a postcode to tell it from a country line in the four- and five-line cases. Any
    ''' exception inside is swallowed, leaving whatever fields were set before it.
    ''' </summary>
    Private Sub _Set_Address_GB()
        Try


            ' Clears the six named fields first; Case 2 sets only two of them and relies on this
            ' for the rest.
            For i As Integer = 0 To AddressField_Count - 1
                Address(i) = ""
            Next

            ' Mapped counts are 1 to 6. Any other count clears every field.
            Select Case mylines.Length

                Case 1
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.Address2) = ""
                    Address(AddressIndex.City) = ""
                    Address(AddressIndex.StateOrRegion) = ""
                    Address(AddressIndex.PostalCode) = ""
                    Address(AddressIndex.Country) = ""

                Case 2
                    ' The street, then the town line, which may carry the postcode.
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.City) = mylines(1)

                Case 3
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.Address2) = ""
                    Address(AddressIndex.City) = mylines(1)
                    Address(AddressIndex.StateOrRegion) = ""
                    Address(AddressIndex.PostalCode) = mylines(2)
                    Address(AddressIndex.Country) = ""

                Case 4
                    ' A digit in the last line marks it as the postcode, giving street, second
                    ' street, town, postcode; otherwise it is a country, giving street, town,
                    ' postcode, country. "10 High St / Flat 2 / Leeds / LS1 4AB" takes the first
                    ' layout, "10 High St / Leeds / LS1 4AB / United Kingdom" the second.
                    If HasNumbers(mylines(3)) Then
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.Address2) = mylines(1)
                        Address(AddressIndex.City) = mylines(2)
                        Address(AddressIndex.StateOrRegion) = ""
                        Address(AddressIndex.PostalCode) = mylines(3)
                        Address(AddressIndex.Country) = ""
                    Else
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.Address2) = ""
                        Address(AddressIndex.City) = mylines(1)
                        Address(AddressIndex.StateOrRegion) = ""
                        Address(AddressIndex.PostalCode) = mylines(2)
                        Address(AddressIndex.Country) = mylines(3)
                    End If

                Case 5
                    ' Same digit test on the fifth line: with a postcode last, the fourth line is
                    ' the county; with a country last, no county field is filled.
                    If HasNumbers(mylines(4)) Then
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.Address2) = mylines(1)
                        Address(AddressIndex.City) = mylines(2)
                        Address(AddressIndex.StateOrRegion) = mylines(3)
                        Address(AddressIndex.PostalCode) = mylines(4)
                        Address(AddressIndex.Country) = ""
                    Else
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.Address2) = mylines(1)
                        Address(AddressIndex.City) = mylines(2)
                        Address(AddressIndex.StateOrRegion) = ""
                        Address(AddressIndex.PostalCode) = mylines(3)
                        Address(AddressIndex.Country) = mylines(4)
                    End If

                ' Six lines fill every field in order, with no test.
                Case 6
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.Address2) = mylines(1)
                    Address(AddressIndex.City) = mylines(2)
                    Address(AddressIndex.StateOrRegion) = mylines(3)
                    Address(AddressIndex.PostalCode) = mylines(4)
                    Address(AddressIndex.Country) = mylines(5)

                ' Reached only with the seven-line array an empty load leaves, since
                ' _Prep_Address_Info caps other input at six lines.
                Case Else
                    Address(AddressIndex.Address1) = ""
                    Address(AddressIndex.Address2) = ""
                    Address(AddressIndex.City) = ""
                    Address(AddressIndex.StateOrRegion) = ""
                    Address(AddressIndex.PostalCode) = ""
                    Address(AddressIndex.Country) = ""

            End Select
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Maps lines onto the fields by count, parsing the city line into city, state and postal code.
    ''' Those three calls must stay in city, state, postal order, because GetUSState searches for
    ''' the city just stored and GetUSPostalCode for the state just stored. Exceptions are swallowed
    ''' here as in the GB mapper.
    ''' </summary>
    Private Sub _Set_Address_US()
        Try


            For i As Integer = 0 To AddressField_Count - 1
                Address(i) = ""
            Next

            ' One to six lines are mapped. The Case Else branch clears every field for any other
            ' count.
            Select Case mylines.Length

                Case 1
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.Address2) = ""
                    Address(AddressIndex.City) = ""
                    Address(AddressIndex.StateOrRegion) = ""
                    Address(AddressIndex.PostalCode) = ""
                    Address(AddressIndex.Country) = ""

                Case 2
                    ' Two lines are the street and the city line: "1 Main St" and "Springfield, IL
                    ' 62701" give City "Springfield", State "IL" and PostalCode "62701".
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.City) = GetUSCity(mylines(1))
                    Address(AddressIndex.StateOrRegion) = GetUSState(mylines(1))
                    Address(AddressIndex.PostalCode) = GetUSPostalCode(mylines(1))
                    Address(AddressIndex.Country) = ""

                Case 3
                    ' Three or more words in the last line mark it as a city line, so the first
                    ' two lines are streets; fewer words mark a country. "Springfield, IL 62701"
                    ' has three words and "United States" two.
                    If WordCount(mylines(2)) >= 3 Then
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.Address2) = mylines(1)
                        Address(AddressIndex.City) = GetUSCity(mylines(2))
                        Address(AddressIndex.StateOrRegion) = GetUSState(mylines(2))
                        Address(AddressIndex.PostalCode) = GetUSPostalCode(mylines(2))
                        Address(AddressIndex.Country) = ""
                    Else
                        Address(AddressIndex.Address1) = mylines(0)
                        Address(AddressIndex.City) = GetUSCity(mylines(1))
                        Address(AddressIndex.StateOrRegion) = GetUSState(mylines(1))
                        Address(AddressIndex.PostalCode) = GetUSPostalCode(mylines(1))
                        Address(AddressIndex.Country) = mylines(2)
                    End If

                Case 4
                    ' Four lines are read as two street lines, the city line and the country, with
                    ' no test.
                    Address(AddressIndex.Address1) = mylines(0)
                    Address(AddressIndex.Address2) = mylines(1)
                    Address(AddressIndex.City) = GetUSCity(mylines(2))
                    Address(AddressIndex.StateOrRegion) = GetUSState(mylines(2))
                    Address(AddressIndex.PostalCode) = GetUSPostalCode(mylines(2))
                    Address(AddressIndex.Country) = mylines(3)

                Case 5, 6
                    ' The last two lines are the city line and the country, the one before them the
                    ' second street line; the leading lines are joined with ", " into the first.
                    Dim lastLine As Integer = mylines.Length - 1
                    Address(AddressIndex.Address1) = String.Join(", ", mylines, 0, lastLine - 2)
                    Address(AddressIndex.Address2) = mylines(lastLine - 2)
                    Address(AddressIndex.City) = GetUSCity(mylines(lastLine - 1))
                    Address(AddressIndex.StateOrRegion) = GetUSState(mylines(lastLine - 1))
                    Address(AddressIndex.PostalCode) = GetUSPostalCode(mylines(lastLine - 1))
                    Address(AddressIndex.Country) = mylines(lastLine)

                Case Else
                    Address(AddressIndex.Address1) = ""
                    Address(AddressIndex.Address2) = ""
                    Address(AddressIndex.City) = ""
                    Address(AddressIndex.StateOrRegion) = ""
                    Address(AddressIndex.PostalCode) = ""
                    Address(AddressIndex.Country) = ""

            End Select
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Takes the text before the first comma as the city. Without a comma the last two words are
    ''' taken as state and postal code and left out, so "New York NY 10001" gives "New York", and a
    ''' line of two words or fewer gives "".
    ''' </summary>
    Private Function GetUSCity(ByVal theLine As String) As String

        Dim iPos As Integer
        Dim s_return As String = ""

        iPos = InStr(theLine, ",")

        If iPos = 0 Then

            ' This case is if there is no comma so the city has to be the most of the
            ' words until the last three
            Dim theParts() As String = Split(theLine)
            For i As Integer = 0 To theParts.Length - 3
                s_return &= theParts(i) & " "
            Next
            If s_return.Length > 0 Then s_return = Left(s_return, s_return.Length - 1)

        Else

            s_return = Left(theLine, iPos - 1)

        End If

        Return s_return

    End Function

    ''' <summary>
    ''' Reads the state as the run of letter-only words after the city: the line is cut just past
    ''' the first occurrence of the stored city, commas and leading spaces are dropped, and words
    ''' are kept up to the first one with a non-letter. "Albany, New York 12207" gives "New York".
    ''' Returns "" when the city text is not found in the line.
    ''' </summary>
    Private Function GetUSState(ByVal theLine As String) As String

        Dim iPos As Integer
        Dim s_return As String = ""

        iPos = InStr(theLine, Me.Address(AddressIndex.City))
        If iPos = 0 Then Return s_return

        Dim theStateLine As String = Mid(theLine, iPos + Me.Address(AddressIndex.City).Length)
        theStateLine = NoCommas(theStateLine)
        theStateLine = theStateLine.TrimStart(" ")

        Dim theBits() As String = Split(theStateLine, " ")

        For i As Integer = 0 To theBits.Length - 1
            If Me.IsAlpha.IsMatch(theBits(i)) Then
                s_return &= theBits(i) & " "
            Else
                ' The trailing space is cut only when a non-letter word ends the run; a line that
                ' ends in letters keeps it until _TrimAddresses.
                If s_return.Length > 0 Then s_return = Left(s_return, s_return.Length - 1)
                Exit For
            End If
        Next

        Return s_return

    End Function

    ''' <summary>
    ''' Takes everything after the last occurrence of the stored state, with commas and outer spaces
    ''' removed, and returns "" when no state was found. Searching from the end matters when the
    ''' state also appears in the city: for "KANSAS CITY, KANSAS 66101" the later "KANSAS" is used,
    ''' giving "66101".
    ''' </summary>
    Private Function GetUSPostalCode(ByVal theline As String) As String

        Dim iPos As Integer
        Dim s_return As String = ""

        If Me.Address(AddressIndex.StateOrRegion).Length > 0 Then
            iPos = InStrRev(theline, Me.Address(AddressIndex.StateOrRegion))
            Dim ThePost As String = Mid(theline, iPos + Me.Address(AddressIndex.StateOrRegion).Length)
            ThePost = NoCommas(ThePost)
            ThePost = ThePost.TrimStart(" ")
            ThePost = ThePost.TrimEnd(" ")
            s_return = ThePost
        End If

        Return s_return

    End Function

    ''' <summary>
    ''' Counts the pieces of a split on single spaces, so "" counts as one word and each extra space
    ''' between words adds an empty piece.
    ''' </summary>
    Private Function WordCount(ByVal theString As String) As Integer
        Dim theParts() As String = Split(theString)
        Return theParts.Length
    End Function

    ''' <summary>
    ''' Replaces double spaces until none remain, so a run of any length collapses to one space,
    ''' then trims when Trim_Too is set; Nothing becomes "".
    ''' </summary>
    Private Function SingleSpacesOnly(ByVal theString As String, ByVal Trim_Too As Boolean) As String

        If IsNothing(theString) Then Return ""

        Dim s_return As String = theString
        Do While InStr(s_return, "  ") > 0
            s_return = Replace(s_return, "  ", " ")
        Loop
        If Trim_Too Then s_return = s_return.Trim
        If s_return Is Nothing Then Return ""
        Return s_return

    End Function

    ''' <summary>
    ''' Returns the 1-based word from a line split on spaces, with commas removed, so
    ''' GetWord("Smith, John", 1) is "Smith"; a number past the last word gives "".
    ''' </summary>
    Private Function GetWord(ByVal theLine As String, ByVal theWordNumber As Integer) As String

        Dim s_return As String = ""
        Dim theWords() As String = Split(theLine, " ")

        If theWordNumber <= theWords.Length Then s_return = NoCommasOrSpaces(theWords(theWordNumber - 1))
        Return s_return

    End Function

    Private Function NoCommasOrSpaces(ByVal theString As String) As String
        Dim s_return As String = theString
        s_return = s_return.Replace(",", "")
        s_return = s_return.Replace(" ", "")
        Return s_return
    End Function

    Private Function NoCommas(ByVal theString As String) As String
        Dim s_return As String = theString
        s_return = s_return.Replace(",", "")
        Return s_return
    End Function

    Private Function NoPeriods(ByVal theString As String) As String
        Dim s_return As String = theString
        s_return = s_return.Replace(".", "")
        Return s_return
    End Function

    ''' <summary>
    ''' True for text that holds a digit, so "SW1A 1AA" counts and "New Zealand" does not.
    ''' </summary>
    Private Function HasNumbers(ByVal TheString As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(TheString, "[0-9]")
    End Function

    ''' <summary>
    ''' Fills the six field captions and five name captions for the region captured at construction,
    ''' with US wording such as "State" and "Zipcode" and "County" and "Postal_Code" elsewhere; slot
    ''' 6 of Label and slot 5 of NameLabel are not set.
    ''' </summary>
    Private Sub setupLabels()
        If myRegionCode = "US" Then
            Me.Label(AddressIndex.Address1) = "Address_1 "
            Me.Label(AddressIndex.Address2) = "Address_2 "
            Me.Label(AddressIndex.City) = "City "
            Me.Label(AddressIndex.StateOrRegion) = "State "
            Me.Label(AddressIndex.PostalCode) = "Zipcode "
            Me.Label(AddressIndex.Country) = "Country "

            Me.NameLabel(0) = "Salutation"
            Me.NameLabel(1) = "First"
            Me.NameLabel(2) = "Middle"
            Me.NameLabel(3) = "Last"
            Me.NameLabel(4) = "Suffix"

        Else
            Me.Label(AddressIndex.Address1) = "Address_1"
            Me.Label(AddressIndex.Address2) = "Address_2"
            Me.Label(AddressIndex.City) = "City "
            Me.Label(AddressIndex.StateOrRegion) = "County "
            Me.Label(AddressIndex.PostalCode) = "Postal_Code "
            Me.Label(AddressIndex.Country) = "Country "

            Me.NameLabel(0) = "Salutation/Title"
            Me.NameLabel(1) = "First"
            Me.NameLabel(2) = "Middle"
            Me.NameLabel(3) = "Last"
            Me.NameLabel(4) = "Suffix"
        End If

    End Sub

End Class
End Namespace
