' Parses a free-text postal address, with lines separated by CR-LF, into six ordered fields and
' renders those fields back as letter text; it also splits salutations and first and last names
' out of a full-name string. LoadAddress runs the address pipeline: _Prep_Address_Info collapses
' spaces and blank lines, splits the text into mylines and folds it to six lines or fewer.
' _Set_Address_US or _Set_Address_GB then maps mylines onto Address by line count, and
' _TrimAddresses replaces Nothing with "" and trims each field. Address_Letter and
' Address_WithCountry read only Address and myAddressString, so they reflect the last LoadAddress
' call. The name properties work on the string passed in and share no state with the address
' fields. Countries stays empty until Countries_Setup is called.
Imports System.Text.RegularExpressions

Namespace Library
Public Class clsAddress

    ''' <summary>
    ''' Used as the inclusive upper bound of the loops over Address, so those loops visit indices 0
    ''' through 6. Address has upper bound 6, so index 6 exists.
    ''' </summary>
    Const AddressField_Count = 6
    ''' <summary>
    ''' Holds the normalised input text kept by _Prep_Address_Info. It is Nothing until the first
    ''' LoadAddress call and "" after loading an empty or Nothing address.
    ''' </summary>
    Dim myAddressString As String

    'ADDRESS PROPERTIES ----------------------------------------------------------------
    Dim mylines() As String = {"", "", "", "", "", ""} 'place the 6 lines in an array

    ''' <summary>
    ''' Upper bound 6 gives seven slots. Slots 0 to 5 hold street 1, street 2, city, state or
    ''' county, postal code and country, matching the labels set in New. Slot 6 is only ever
    ''' blanked.
    ''' </summary>
    Public Address(6) As String 'Address 1-6 lines (zero based)
    Public Label(6) As String 'description of the lines

    Const NameField_Count = 5
    Public Name(5) As String 'first_name,middle_name,last name,salutation,name_suffix
    ''' <summary>
    ''' New fills NameLabel in the order salutation, first, middle, last, suffix.
    ''' </summary>
    Public NameLabel(5) As String 'Name(n)

    Private IsZipCode As New Regex("^\d{5}(-\d{4})?$")
    Private IsNumbers As New Regex("^[0-9]{1,}(,[0-9]+){0,}$")
    ''' <summary>
    ''' GetUSState uses this to accept a word into the state only when the word is made entirely of
    ''' ASCII letters. A word with a digit, a dot or a hyphen ends the state.
    ''' </summary>
    Private IsAlpha As New Regex("^[a-zA-Z]+$")

    ''' <summary>
    ''' Read once when the instance is created, because field initialisers run before the body of
    ''' New. LoadAddress and the labels in New use this cached value, while Address_Letter and
    ''' Address_WithCountry read the current region again on every call.
    ''' </summary>
    Private myRegionCode As String = System.Globalization.RegionInfo.CurrentRegion.ToString

    ''' <summary>
    ''' Keys are Integer numeric country codes and values are cls_Country objects built by
    ''' CreateCountry. The table stays empty until Countries_Setup runs.
    ''' </summary>
    Public Countries As New Hashtable

    ''' <summary>
    ''' Declared without a type, so it returns an Object holding a Boolean. It is True when any of
    ''' slots 0 to 5 is non-empty. It relies on those slots never being Nothing, which New and
    ''' _TrimAddresses ensure.
    ''' </summary>
    ReadOnly Property HasAddressInformation()
        Get
            Dim hasInfo As Boolean = False

            If Address(0).Length > 0 Then hasInfo = True
            If Address(1).Length > 0 Then hasInfo = True
            If Address(2).Length > 0 Then hasInfo = True
            If Address(3).Length > 0 Then hasInfo = True
            If Address(4).Length > 0 Then hasInfo = True
            If Address(5).Length > 0 Then hasInfo = True

            Return hasInfo

        End Get

    End Property


    ''' <summary>
    ''' As the Default property, it makes instance("Mr. John Smith") return "John". Salutations are
    ''' stripped and spaces collapsed; then, if the original name has more than one word, GetWord
    ''' takes word 1 with commas removed. A single-word name comes back whole, so "Cher" gives
    ''' "Cher".
    ''' </summary>
    Default ReadOnly Property FirstName(FullName As String) As String
        Get
            If FullName Is Nothing OrElse FullName.Length = 0 Then Return ""

            Dim TheFirstName As String = SingleSpacesOnly(_Remove_Salutations(FullName), True)
            ' Counts words in the original FullName, salutation included, not in the stripped
            ' text. For "Mr. Smith" the count is 2, but GetWord("Smith", 1) finds no following
            ' word, so the result is "".
            Dim WordCount As Integer = Me.WordCount(FullName)
            If WordCount > 1 Then
                TheFirstName = GetWord(TheFirstName, 1)
            End If

            Return TheFirstName

        End Get
    End Property


    ''' <summary>
    ''' Strips salutations and collapses spaces, then deletes the first occurrence of the first name
    ''' and trims what is left. Middle names therefore stay in the result: "Dr. Jane Q. Public"
    ''' gives "Jane Q. Public", then "Q. Public".
    ''' </summary>
    ReadOnly Property LastName(FullName As String) As String
        Get
            If FullName Is Nothing OrElse FullName.Length = 0 Then Return ""


            Dim FirstName As String
            Dim TheLastName As String

            TheLastName = SingleSpacesOnly(_Remove_Salutations(FullName), True)
            ' FirstName runs on the already stripped text, so its word count ignores the
            ' salutation. A one-word name such as "Smith" yields FirstName "Smith", and the last
            ' name becomes "".
            FirstName = Me.FirstName(TheLastName)

            ' Replace with Start 1 and Count 1 removes only the first match, comparing
            ' case-sensitively. This removal is why middle names stay in the result.
            TheLastName = Replace(TheLastName, FirstName, "", 1, 1)
            TheLastName = TheLastName.Trim


            Return TheLastName
        End Get
    End Property

    ''' <summary>
    ''' The first root that matches wins, in the order listed. A match must start a word of the name,
    ''' ignoring case, with the root followed by "." or a space. FullName must not be Nothing,
    ''' because _HasGotSalutation calls ToLower on it. Returns "" when no root matches.
    ''' </summary>
    ReadOnly Property Salutation(FullName As String) As String
        Get
            Dim TheSalutation As String = ""

            ' The order of these tests matters: the first root that matches decides the result.
            ' "Mrs. Jane Doe" does not match "Mr", because that root needs "mr." or "mr " and the
            ' text has "mrs". Prof. is not among the roots, so a name whose only title is Prof.
            ' gives "".
            If _HasGotSalutation(FullName, "Mr") Then
                TheSalutation = "Mr."
            ElseIf _HasGotSalutation(FullName, "Mrs") Then
                TheSalutation = "Mrs."
            ElseIf _HasGotSalutation(FullName, "Ms") Then
                TheSalutation = "Ms."
            ElseIf _HasGotSalutation(FullName, "Madam") Then
                TheSalutation = "Madam"
            ElseIf _HasGotSalutation(FullName, "Miss") Then
                TheSalutation = "Miss"
            ElseIf _HasGotSalutation(FullName, "Dr") Then
                TheSalutation = "Dr."
            ElseIf _HasGotSalutation(FullName, "Rev") Then
                TheSalutation = "Rev."
            ElseIf _HasGotSalutation(FullName, "Hon") Then
                TheSalutation = "Hon."
            ElseIf _HasGotSalutation(FullName, "The Honourable") Then
                TheSalutation = "The Honourable"
            ElseIf _HasGotSalutation(FullName, "His Excellency") Then
                TheSalutation = "His Excellency"
            ElseIf _HasGotSalutation(FullName, "Her Excellency") Then
                TheSalutation = "Her Excellency"
            ElseIf _HasGotSalutation(FullName, "Gen") Then
                TheSalutation = "Gen."
            ElseIf _HasGotSalutation(FullName, "Adm") Then
                TheSalutation = "Adm."
            End If

            Return TheSalutation

        End Get

    End Property

    ''' <summary>
    ''' A space is prepended to the lowered name, so a root at the very start still matches the "
    ''' root." or " root " pattern. "Dr Who" becomes " dr who", which contains " dr ". A root at the
    ''' very end of the name, with nothing after it, never matches.
    ''' </summary>
    Private Function _HasGotSalutation(FullName As String, SalutationRoot As String) As Boolean
        Dim TheFullName As String = FullName.ToLower
        Dim HasGotSalutation As Boolean
        Dim TheSalutation As String = SalutationRoot.ToLower

        TheSalutation = TheSalutation.ToLower
        HasGotSalutation = False

        If InStr(" " & TheFullName, " " & TheSalutation & ".") > 0 Then HasGotSalutation = True
        If InStr(" " & TheFullName, " " & TheSalutation & " ") > 0 Then HasGotSalutation = True

        Return HasGotSalutation

    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object; its callers pass the result on as
    ''' text. Each Replace is case-sensitive and removes every occurrence of that exact form,
    ''' trailing space included, anywhere in the text. "Dr. Mrs. Ann Lee" gives "Ann Lee", while
    ''' "mr. ann" and "Madam Lee" pass through unchanged.
    ''' </summary>
    Private Function _Remove_Salutations(TheName As String)
        Dim FullName = TheName

        FullName = Replace(FullName, "Mr. ", "")
        FullName = Replace(FullName, "Mr ", "")
        FullName = Replace(FullName, "Mrs. ", "")
        FullName = Replace(FullName, "Mrs ", "")
        FullName = Replace(FullName, "Ms. ", "")
        FullName = Replace(FullName, "Ms ", "")
        FullName = Replace(FullName, "Miss ", "")
        FullName = Replace(FullName, "Dr. ", "")
        FullName = Replace(FullName, "Rev. ", "")
        FullName = Replace(FullName, "Hon. ", "")
        FullName = Replace(FullName, "Prof. ", "")
        FullName = Replace(FullName, "The Honourable ", "")
        FullName = Replace(FullName, "His Excellency ", "")
        FullName = Replace(FullName, "Her Excellency ", "")
        FullName = Replace(FullName, "Gen. ", "")
        FullName = Replace(FullName, "Adm. ", "")

        Return FullName
    End Function


    'CONVERT THE ADDRESS TO LETTER FORMAT READY FOR PRINT

    ReadOnly Property Address_CleanedString() As String
        Get
            ' Returns the normalised input, not a rebuilt string, so it keeps the caller's
            ' original line order and wording. It is Nothing before the first LoadAddress call.
            Return myAddressString
        End Get
    End Property

    ''' <summary>
    ''' Chooses the layout from the region read at call time. For regions other than US and GB, it
    ''' returns the cleaned input text rather than the parsed fields. The US and GB layouts leave
    ''' out the country slot; Address_WithCountry adds it.
    ''' </summary>
    ReadOnly Property Address_Letter() As String
        Get

            'CLEANED ADDRESS CONSIST OF 6 ORDERED LINES
            Dim LetterAddress As String = ""
            Dim regioncode As String = System.Globalization.RegionInfo.CurrentRegion.ToString


            Select Case regioncode

                Case "US"
                    LetterAddress = _Address_Letter_US()

                Case "GB"
                    LetterAddress = _Address_Letter_GB()


                Case Else
                    LetterAddress = Address_CleanedString

            End Select

            Return LetterAddress
        End Get
    End Property


    ReadOnly Property Address_WithCountry() As String
        Get
            Dim Value As String = Address_Letter
            Dim regioncode As String = System.Globalization.RegionInfo.CurrentRegion.ToString
            ' The country is appended only for US and GB, whose layouts omit it, or when there is
            ' no cleaned string. Len treats Nothing as 0, so an instance that was never loaded
            ' still gets the country. For other regions, the cleaned input already contains every
            ' line, country included.
            If Address(5).Length > 0 AndAlso (regioncode = "US" OrElse regioncode = "GB" OrElse Len(myAddressString) = 0) Then Value &= vbCrLf & Address(5).Trim
            Return Value
        End Get

    End Property
    ''' <summary>
    ''' Declared without a return type, so it returns Object. Street lines come first, each on its
    ''' own line, followed by a single line of city, ", " state and " " zip. For example, {"1 Main
    ''' St", "", "Austin", "TX", "78701"} gives "1 Main St", CR-LF, "Austin, TX 78701".
    ''' </summary>
    Private Function _Address_Letter_US()
        'USA ADDRESS FORMAT
        '------------------
        'STREET NUMBER AND STREET NAME
        'SUITE OR APARTMENT NUMBER
        'CITY NAME
        'STATE CODE
        'FIVE DIGIT ZIP CODE OR ZIP PLUS FOUR

        Dim Value As String = ""

        If Address(0).Length > 0 Then Value = Replace(Address(0), "  ", " ").Trim & vbCrLf

        If Address(1).Length > 0 Then Value &= Replace(Address(1), "  ", " ").Trim & vbCrLf

        If Address(2).Length > 0 Then Value &= Replace(Address(2), "  ", " ").Trim

        ' The separators are added only when the state or zip exists, so a missing city makes the
        ' last line start with ", ". The result never ends with a line break unless only the
        ' street slots are filled.
        If Address(3).Length > 0 Then Value &= ", " & Replace(Address(3), "  ", " ").Trim
        If Address(4).Length > 0 Then Value &= " " & Replace(Address(4), "  ", " ").Trim

        Return Value

    End Function


    ''' <summary>
    ''' Writes slots 0 to 4 each on its own line, skipping empty slots. Every written line ends with
    ''' CR-LF, so a non-empty result ends with a line break.
    ''' </summary>
    Private Function _Address_Letter_GB()
        'UK AND LONDON ADDRESS FORMAT
        'CITY NAME
        'REGION CODE
        'POSTCODE

        Dim Value As String = ""

        If Address(0).Length > 0 Then Value = Replace(Address(0), "  ", " ").Trim & vbCrLf

        If Address(1).Length > 0 Then Value &= Replace(Address(1), "  ", " ").Trim & vbCrLf
        If Address(2).Length > 0 Then Value &= Replace(Address(2), "  ", " ").Trim & vbCrLf
        If Address(3).Length > 0 Then Value &= Replace(Address(3), "  ", " ").Trim & vbCrLf
        If Address(4).Length > 0 Then Value &= Replace(Address(4), "  ", " ").Trim & vbCrLf

        Return Value

    End Function

    ''' <summary>
    ''' The US branch and the fallback branch run the same steps; only GB uses the GB mapping. The
    ''' branch is chosen from myRegionCode, which was captured when the instance was built. Every
    ''' call overwrites all six fields, so no data carries over from an earlier load.
    ''' </summary>
    Sub LoadAddress(theAddress As String)

        If myRegionCode = "US" Then
            ' The order is fixed: the mapping reads mylines filled by _Prep_Address_Info, and the
            ' trim step relies on the mapping having set every slot.
            _Prep_Address_Info(theAddress)
            _Set_Address_US()
            _TrimAddresses()
        ElseIf myRegionCode = "GB" Then
            _Prep_Address_Info(theAddress)
            _Set_Address_GB()
            _TrimAddresses()
        Else
            'assume US address format
            _Prep_Address_Info(theAddress)
            _Set_Address_US()
            _TrimAddresses()
        End If

    End Sub
    ''' <summary>
    ''' Runs over slots 0 to 6. It turns any Nothing left by the mapping, or by an exception caught
    ''' there, into "", which is the precondition the letter and HasAddressInformation code depends
    ''' on.
    ''' </summary>
    Private Sub _TrimAddresses()
        For n = 0 To AddressField_Count
            If Address(n) Is Nothing Then Address(n) = ""
            Address(n) = Address(n).Trim
        Next

    End Sub


    ''' <summary>
    ''' Normalises spacing and blank lines, splits the text on CR-LF only, and folds extra lines so
    ''' that mylines has six lines at most. Space runs are collapsed across the whole string, and
    ''' only the ends of the whole string are trimmed.
    ''' </summary>
    Private Sub _Prep_Address_Info(theAddress As String)
        Dim i As Integer


        If IsNothing(theAddress) Then theAddress = ""
        ' Empty input follows its own path. ReDim with bound 6 gives seven elements, so the
        ' mapping routines see seven lines, fall into Case Else and blank every field.
        If theAddress.Length = 0 Then
            'leave address in blank state
            myAddressString = ""
            ReDim mylines(AddressField_Count) 'reload the lines as blank lines
            For i = 0 To 5
                mylines(i) = ""

            Next


            Exit Sub
        End If

        myAddressString = theAddress

        'GET THE ADDRESS INTO SHAPE -------------------------------------------------
        myAddressString = SingleSpacesOnly(myAddressString, True)
        ' Each Replace call makes a single non-overlapping pass. It removes a blank line made of
        ' nothing, or of one space, between two address lines.
        myAddressString = Replace(myAddressString, vbCrLf & vbCrLf, vbCrLf)
        myAddressString = Replace(myAddressString, vbCrLf & " " & vbCrLf, vbCrLf)

        'SPLIT INTO LINES
        mylines = Split(myAddressString, vbCrLf)

        'IF the address has greater than 6 lines then JOIN the
        'first line to the start of the second line
        'RESIZE THE ARRAY

        While mylines.Length > 6
            ' Folds the first line into the second until six lines remain. For eight lines A to H,
            ' the first pass gives "A, B", C to H, and the second gives "A, B, C", D to H.
            mylines(1) = mylines(0) & ", " & mylines(1)
            'shift the array elements down by one position
            Array.Copy(mylines, 1, mylines, 0, mylines.Length - 1)
            ReDim Preserve mylines(mylines.Length - 2)
        End While

    End Sub

    ''' <summary>
    ''' Matches the full name regardless of case, through ToUpper, but only as an exact string:
    ''' surrounding spaces or extra words prevent a match. Unrecognised input comes back unchanged,
    ''' so "Ontario" gives "Ontario", and "new york" gives "NY".
    ''' </summary>
    Friend Function StateAbbreviation(FullStateName As String) As String
        Dim FullstateName_UpCase As String = FullStateName.ToUpper

        Dim state_abbreviation As String = ""
        Select Case FullstateName_UpCase
            Case "ALABAMA" : state_abbreviation = "AL"
            Case "ALASKA" : state_abbreviation = "AK"
            Case "AMERICAN SAMOA" : state_abbreviation = "AS"
            Case "ARIZONA" : state_abbreviation = "AZ"
            Case "ARKANSAS" : state_abbreviation = "AR"
            Case "CALIFORNIA" : state_abbreviation = "CA"
            Case "COLORADO" : state_abbreviation = "CO"
            Case "CONNECTICUT" : state_abbreviation = "CT"
            Case "DELAWARE" : state_abbreviation = "DE"
            Case "DISTRICT OF COLUMBIA" : state_abbreviation = "DC"
            Case "FEDERATED STATES OF MICRONESIA" : state_abbreviation = "FM"
            Case "FLORIDA" : state_abbreviation = "FL"
            Case "GEORGIA" : state_abbreviation = "GA"
            Case "GUAM" : state_abbreviation = "GU"
            Case "HAWAII" : state_abbreviation = "HI"
            Case "IDAHO" : state_abbreviation = "ID"
            Case "ILLINOIS" : state_abbreviation = "IL"
            Case "INDIANA" : state_abbreviation = "IN"
            Case "IOWA" : state_abbreviation = "IA"
            Case "KANSAS" : state_abbreviation = "KS"
            Case "KENTUCKY" : state_abbreviation = "KY"
            Case "LOUISIANA" : state_abbreviation = "LA"
            Case "MAINE" : state_abbreviation = "ME"
            Case "MARSHALL ISLANDS" : state_abbreviation = "MH"
            Case "MARYLAND" : state_abbreviation = "MD"
            Case "MASSACHUSETTS" : state_abbreviation = "MA"
            Case "MICHIGAN" : state_abbreviation = "MI"
            Case "MINNESOTA" : state_abbreviation = "MN"
            Case "MISSISSIPPI" : state_abbreviation = "MS"
            Case "MISSOURI" : state_abbreviation = "MO"
            Case "MONTANA" : state_abbreviation = "MT"
            Case "NEBRASKA" : state_abbreviation = "NE"
            Case "NEVADA" : state_abbreviation = "NV"
            Case "NEW HAMPSHIRE" : state_abbreviation = "NH"
            Case "NEW JERSEY" : state_abbreviation = "NJ"
            Case "NEW MEXICO" : state_abbreviation = "NM"
            Case "NEW YORK" : state_abbreviation = "NY"
            Case "NORTH CAROLINA" : state_abbreviation = "NC"
            Case "NORTH DAKOTA" : state_abbreviation = "ND"
            Case "NORTHERN MARIANA ISLANDS" : state_abbreviation = "MP"
            Case "OHIO" : state_abbreviation = "OH"
            Case "OKLAHOMA" : state_abbreviation = "OK"
            Case "OREGON" : state_abbreviation = "OR"
            Case "PALAU" : state_abbreviation = "PW"
            Case "PENNSYLVANIA" : state_abbreviation = "PA"
            Case "PUERTO RICO" : state_abbreviation = "PR"
            Case "RHODE ISLAND" : state_abbreviation = "RI"
            Case "SOUTH CAROLINA" : state_abbreviation = "SC"
            Case "SOUTH DAKOTA" : state_abbreviation = "SD"
            Case "TENNESSEE" : state_abbreviation = "TN"
            Case "TEXAS" : state_abbreviation = "TX"
            Case "UTAH" : state_abbreviation = "UT"
            Case "VERMONT" : state_abbreviation = "VT"
            Case "VIRGIN ISLANDS" : state_abbreviation = "VI"
            Case "VIRGINIA" : state_abbreviation = "VA"
            Case "WASHINGTON" : state_abbreviation = "WA"
            Case "WEST VIRGINIA" : state_abbreviation = "WV"
            Case "WISCONSIN" : state_abbreviation = "WI"
            Case "WYOMING" : state_abbreviation = "WY"

        End Select

        'if no state abbreviation recognised then simply revert to the full state name
        If state_abbreviation.Length = 0 Then state_abbreviation = FullStateName

        Return state_abbreviation

    End Function

    ''' <summary>
    ''' Clearing first lets the method be called again; without it, Hashtable.Add would throw on
    ''' keys added by the previous call. Each key is the Integer form of the entry's numeric field,
    ''' so "004" is stored under 4.
    ''' </summary>
    Friend Sub Countries_Setup()

        Countries.Clear()

        'ALTERNATIVELY A SPECIALISED CLASS WITH A SHARED MEMBER COULD BE CREATED WITH A HASH TABLE AS THE SINGLE INSTANCE

        'CONTINENT CODE - 2 LETTER CODE - 3 LETTER CODE - NUMERIC CODE - COUNTRY NAME
        Countries.Add(4, CreateCountry("AS AF AFG 004 Afghanistan, Islamic Republic of"))
        Countries.Add(248, CreateCountry("EU AX ALA 248 Åland Islands"))
        Countries.Add(8, CreateCountry("EU AL ALB 008 Albania, Republic of"))
        Countries.Add(12, CreateCountry("AF DZ DZA 012 Algeria, People's Democratic Republic of"))
        Countries.Add(16, CreateCountry("OC AS ASM 016 American Samoa"))
        Countries.Add(20, CreateCountry("EU AD AND 020 Andorra, Principality of"))
        Countries.Add(24, CreateCountry("AF AO AGO 024 Angola, Republic of"))
        Countries.Add(660, CreateCountry("NA AI AIA 660 Anguilla"))
        Countries.Add(10, CreateCountry("AN AQ ATA 010 Antarctica"))
        Countries.Add(28, CreateCountry("NA AG ATG 028 Antigua and Barbuda"))
        Countries.Add(32, CreateCountry("SA AR ARG 032 Argentina, Argentine Republic"))
        Countries.Add(51, CreateCountry("AS AM ARM 051 Armenia, Republic of"))
        Countries.Add(533, CreateCountry("NA AW ABW 533 Aruba"))
        Countries.Add(36, CreateCountry("OC AU AUS 036 Australia, Commonwealth of"))
        Countries.Add(40, CreateCountry("EU AT AUT 040 Austria, Republic of"))
        Countries.Add(31, CreateCountry("AS AZ AZE 031 Azerbaijan, Republic of"))
        Countries.Add(44, CreateCountry("NA BS BHS 044 Bahamas, Commonwealth of the"))
        Countries.Add(48, CreateCountry("AS BH BHR 048 Bahrain, Kingdom of"))
        Countries.Add(50, CreateCountry("AS BD BGD 050 Bangladesh, People's Republic of"))
        Countries.Add(52, CreateCountry("NA BB BRB 052 Barbados"))
        Countries.Add(112, CreateCountry("EU BY BLR 112 Belarus, Republic of"))
        Countries.Add(56, CreateCountry("EU BE BEL 056 Belgium, Kingdom of"))
        Countries.Add(84, CreateCountry("NA BZ BLZ 084 Belize"))
        Countries.Add(204, CreateCountry("AF BJ BEN 204 Benin, Republic of"))
        Countries.Add(60, CreateCountry("NA BM BMU 060 Bermuda"))
        Countries.Add(64, CreateCountry("AS BT BTN 064 Bhutan, Kingdom of"))
        Countries.Add(68, CreateCountry("SA BO BOL 068 Bolivia, Republic of"))
        Countries.Add(70, CreateCountry("EU BA BIH 070 Bosnia and Herzegovina"))
        Countries.Add(72, CreateCountry("AF BW BWA 072 Botswana, Republic of"))
        Countries.Add(74, CreateCountry("AN BV BVT 074 Bouvet Island (Bouvetoya)"))
        Countries.Add(76, CreateCountry("SA BR BRA 076 Brazil, Federative Republic of"))
        Countries.Add(86, CreateCountry("AS IO IOT 086 British Indian Ocean Territory (Chagos Archipelago)"))
        Countries.Add(92, CreateCountry("NA VG VGB 092 British Virgin Islands"))
        Countries.Add(96, CreateCountry("AS BN BRN 096 Brunei Darussalam"))
        Countries.Add(100, CreateCountry("EU BG BGR 100 Bulgaria, Republic of"))
        Countries.Add(854, CreateCountry("AF BF BFA 854 Burkina Faso"))
        Countries.Add(108, CreateCountry("AF BI BDI 108 Burundi, Republic of"))
        Countries.Add(116, CreateCountry("AS KH KHM 116 Cambodia, Kingdom of"))
        Countries.Add(120, CreateCountry("AF CM CMR 120 Cameroon, Republic of"))
        Countries.Add(124, CreateCountry("NA CA CAN 124 Canada"))
        Countries.Add(132, CreateCountry("AF CV CPV 132 Cape Verde, Republic of"))
        Countries.Add(136, CreateCountry("NA KY CYM 136 Cayman Islands"))
        Countries.Add(140, CreateCountry("AF CF CAF 140 Central African Republic"))
        Countries.Add(148, CreateCountry("AF TD TCD 148 Chad, Republic of"))
        Countries.Add(152, CreateCountry("SA CL CHL 152 Chile, Republic of"))
        Countries.Add(156, CreateCountry("AS CN CHN 156 China, People's Republic of"))
        Countries.Add(162, CreateCountry("AS CX CXR 162 Christmas Island"))
        Countries.Add(166, CreateCountry("AS CC CCK 166 Cocos (Keeling) Islands"))
        Countries.Add(170, CreateCountry("SA CO COL 170 Colombia, Republic of"))
        Countries.Add(174, CreateCountry("AF KM COM 174 Comoros, Union of the"))
        Countries.Add(180, CreateCountry("AF CD COD 180 Congo, Democratic Republic of the"))
        Countries.Add(178, CreateCountry("AF CG COG 178 Congo, Republic of the"))
        Countries.Add(184, CreateCountry("OC CK COK 184 Cook Islands"))
        Countries.Add(188, CreateCountry("NA CR CRI 188 Costa Rica, Republic of"))
        Countries.Add(384, CreateCountry("AF CI CIV 384 Cote d'Ivoire, Republic of"))
        Countries.Add(191, CreateCountry("EU HR HRV 191 Croatia, Republic of"))
        Countries.Add(192, CreateCountry("NA CU CUB 192 Cuba, Republic of"))
        Countries.Add(196, CreateCountry("AS CY CYP 196 Cyprus, Republic of"))
        Countries.Add(203, CreateCountry("EU CZ CZE 203 Czech Republic"))
        Countries.Add(208, CreateCountry("EU DK DNK 208 Denmark, Kingdom of"))
        Countries.Add(262, CreateCountry("AF DJ DJI 262 Djibouti, Republic of"))
        Countries.Add(212, CreateCountry("NA DM DMA 212 Dominica, Commonwealth of"))
        Countries.Add(214, CreateCountry("NA DO DOM 214 Dominican Republic"))
        Countries.Add(218, CreateCountry("SA EC ECU 218 Ecuador, Republic of"))
        Countries.Add(818, CreateCountry("AF EG EGY 818 Egypt, Arab Republic of"))
        Countries.Add(222, CreateCountry("NA SV SLV 222 El Salvador, Republic of"))
        Countries.Add(226, CreateCountry("AF GQ GNQ 226 Equatorial Guinea, Republic of"))
        Countries.Add(232, CreateCountry("AF ER ERI 232 Eritrea, State of"))
        Countries.Add(233, CreateCountry("EU EE EST 233 Estonia, Republic of"))
        Countries.Add(231, CreateCountry("AF ET ETH 231 Ethiopia, Federal Democratic Republic of"))
        Countries.Add(234, CreateCountry("EU FO FRO 234 Faroe Islands"))
        Countries.Add(238, CreateCountry("SA FK FLK 238 Falkland Islands (Malvinas)"))
        Countries.Add(242, CreateCountry("OC FJ FJI 242 Fiji, Republic of the Fiji Islands"))
        Countries.Add(246, CreateCountry("EU FI FIN 246 Finland, Republic of"))
        Countries.Add(250, CreateCountry("EU FR FRA 250 France, French Republic"))
        Countries.Add(254, CreateCountry("SA GF GUF 254 French Guiana"))
        Countries.Add(258, CreateCountry("OC PF PYF 258 French Polynesia"))
        Countries.Add(260, CreateCountry("AN TF ATF 260 French Southern Territories"))
        Countries.Add(266, CreateCountry("AF GA GAB 266 Gabon, Gabonese Republic"))
        Countries.Add(270, CreateCountry("AF GM GMB 270 Gambia, Republic of the"))
        Countries.Add(268, CreateCountry("AS GE GEO 268 Georgia"))
        Countries.Add(276, CreateCountry("EU DE DEU 276 Germany, Federal Republic of"))
        Countries.Add(288, CreateCountry("AF GH GHA 288 Ghana, Republic of"))
        Countries.Add(292, CreateCountry("EU GI GIB 292 Gibraltar"))
        Countries.Add(300, CreateCountry("EU GR GRC 300 Greece, Hellenic Republic"))
        Countries.Add(304, CreateCountry("NA GL GRL 304 Greenland"))
        Countries.Add(308, CreateCountry("NA GD GRD 308 Grenada"))
        Countries.Add(312, CreateCountry("NA GP GLP 312 Guadeloupe"))
        Countries.Add(316, CreateCountry("OC GU GUM 316 Guam"))
        Countries.Add(320, CreateCountry("NA GT GTM 320 Guatemala, Republic of"))
        Countries.Add(831, CreateCountry("EU GG GGY 831 Guernsey, Bailiwick of"))
        Countries.Add(324, CreateCountry("AF GN GIN 324 Guinea, Republic of"))
        Countries.Add(624, CreateCountry("AF GW GNB 624 Guinea-Bissau, Republic of"))
        Countries.Add(328, CreateCountry("SA GY GUY 328 Guyana, Co-operative Republic of"))
        Countries.Add(332, CreateCountry("NA HT HTI 332 Haiti, Republic of"))
        Countries.Add(334, CreateCountry("AN HM HMD 334 Heard Island and McDonald Islands"))
        Countries.Add(336, CreateCountry("EU VA VAT 336 Holy See (Vatican City State)"))
        Countries.Add(340, CreateCountry("NA HN HND 340 Honduras, Republic of"))
        Countries.Add(344, CreateCountry("AS HK HKG 344 Hong Kong, Special Administrative Region of China"))
        Countries.Add(348, CreateCountry("EU HU HUN 348 Hungary, Republic of"))
        Countries.Add(352, CreateCountry("EU IS ISL 352 Iceland, Republic of"))
        Countries.Add(356, CreateCountry("AS IN IND 356 India, Republic of"))
        Countries.Add(360, CreateCountry("AS ID IDN 360 Indonesia, Republic of"))
        Countries.Add(364, CreateCountry("AS IR IRN 364 Iran, Islamic Republic of"))
        Countries.Add(368, CreateCountry("AS IQ IRQ 368 Iraq, Republic of"))
        Countries.Add(372, CreateCountry("EU IE IRL 372 Ireland"))
        Countries.Add(833, CreateCountry("EU IM IMN 833 Isle of Man"))
        Countries.Add(376, CreateCountry("AS IL ISR 376 Israel, State of"))
        Countries.Add(380, CreateCountry("EU IT ITA 380 Italy, Italian Republic"))
        Countries.Add(388, CreateCountry("NA JM JAM 388 Jamaica"))
        Countries.Add(392, CreateCountry("AS JP JPN 392 Japan"))
        Countries.Add(832, CreateCountry("EU JE JEY 832 Jersey, Bailiwick of"))
        Countries.Add(400, CreateCountry("AS JO JOR 400 Jordan, Hashemite Kingdom of"))
        Countries.Add(398, CreateCountry("AS KZ KAZ 398 Kazakhstan, Republic of"))
        Countries.Add(404, CreateCountry("AF KE KEN 404 Kenya, Republic of"))
        Countries.Add(296, CreateCountry("OC KI KIR 296 Kiribati, Republic of"))
        Countries.Add(408, CreateCountry("AS KP PRK 408 Korea, Democratic People's Republic of"))
        Countries.Add(410, CreateCountry("AS KR KOR 410 Korea, Republic of"))
        Countries.Add(414, CreateCountry("AS KW KWT 414 Kuwait, State of"))
        Countries.Add(417, CreateCountry("AS KG KGZ 417 Kyrgyz Republic"))
        Countries.Add(418, CreateCountry("AS LA LAO 418 Lao People's Democratic Republic"))
        Countries.Add(428, CreateCountry("EU LV LVA 428 Latvia, Republic of"))
        Countries.Add(422, CreateCountry("AS LB LBN 422 Lebanon, Lebanese Republic"))
        Countries.Add(426, CreateCountry("AF LS LSO 426 Lesotho, Kingdom of"))
        Countries.Add(430, CreateCountry("AF LR LBR 430 Liberia, Republic of"))
        Countries.Add(434, CreateCountry("AF LY LBY 434 Libyan Arab Jamahiriya"))
        Countries.Add(438, CreateCountry("EU LI LIE 438 Liechtenstein, Principality of"))
        Countries.Add(440, CreateCountry("EU LT LTU 440 Lithuania, Republic of"))
        Countries.Add(442, CreateCountry("EU LU LUX 442 Luxembourg, Grand Duchy of"))
        Countries.Add(446, CreateCountry("AS MO MAC 446 Macao, Special Administrative Region of China"))
        Countries.Add(807, CreateCountry("EU MK MKD 807 Macedonia, the former Yugoslav Republic of"))
        Countries.Add(450, CreateCountry("AF MG MDG 450 Madagascar, Republic of"))
        Countries.Add(454, CreateCountry("AF MW MWI 454 Malawi, Republic of"))
        Countries.Add(458, CreateCountry("AS MY MYS 458 Malaysia"))
        Countries.Add(462, CreateCountry("AS MV MDV 462 Maldives, Republic of"))
        Countries.Add(466, CreateCountry("AF ML MLI 466 Mali, Republic of"))
        Countries.Add(470, CreateCountry("EU MT MLT 470 Malta, Republic of"))
        Countries.Add(584, CreateCountry("OC MH MHL 584 Marshall Islands, Republic of the"))
        Countries.Add(474, CreateCountry("NA MQ MTQ 474 Martinique"))
        Countries.Add(478, CreateCountry("AF MR MRT 478 Mauritania, Islamic Republic of"))
        Countries.Add(480, CreateCountry("AF MU MUS 480 Mauritius, Republic of"))
        Countries.Add(175, CreateCountry("AF YT MYT 175 Mayotte"))
        Countries.Add(484, CreateCountry("NA MX MEX 484 Mexico, United Mexican States"))
        Countries.Add(583, CreateCountry("OC FM FSM 583 Micronesia, Federated States of"))
        Countries.Add(498, CreateCountry("EU MD MDA 498 Moldova, Republic of"))
        Countries.Add(492, CreateCountry("EU MC MCO 492 Monaco, Principality of"))
        Countries.Add(496, CreateCountry("AS MN MNG 496 Mongolia"))
        Countries.Add(499, CreateCountry("EU ME MNE 499 Montenegro, Republic of"))
        Countries.Add(500, CreateCountry("NA MS MSR 500 Montserrat"))
        Countries.Add(504, CreateCountry("AF MA MAR 504 Morocco, Kingdom of"))
        Countries.Add(508, CreateCountry("AF MZ MOZ 508 Mozambique, Republic of"))
        Countries.Add(104, CreateCountry("AS MM MMR 104 Myanmar, Union of"))
        Countries.Add(516, CreateCountry("AF NA NAM 516 Namibia, Republic of"))
        Countries.Add(520, CreateCountry("OC NR NRU 520 Nauru, Republic of"))
        Countries.Add(524, CreateCountry("AS NP NPL 524 Nepal, State of"))
        Countries.Add(530, CreateCountry("NA AN ANT 530 Netherlands Antilles"))
        Countries.Add(528, CreateCountry("EU NL NLD 528 Netherlands, Kingdom of the"))
        Countries.Add(540, CreateCountry("OC NC NCL 540 New Caledonia"))
        Countries.Add(554, CreateCountry("OC NZ NZL 554 New Zealand"))
        Countries.Add(558, CreateCountry("NA NI NIC 558 Nicaragua, Republic of"))
        Countries.Add(562, CreateCountry("AF NE NER 562 Niger, Republic of"))
        Countries.Add(566, CreateCountry("AF NG NGA 566 Nigeria, Federal Republic of"))
        Countries.Add(570, CreateCountry("OC NU NIU 570 Niue"))
        Countries.Add(574, CreateCountry("OC NF NFK 574 Norfolk Island"))
        Countries.Add(580, CreateCountry("OC MP MNP 580 Northern Mariana Islands, Commonwealth of the"))
        Countries.Add(578, CreateCountry("EU NO NOR 578 Norway, Kingdom of"))
        Countries.Add(512, CreateCountry("AS OM OMN 512 Oman, Sultanate of"))
        Countries.Add(586, CreateCountry("AS PK PAK 586 Pakistan, Islamic Republic of"))
        Countries.Add(585, CreateCountry("OC PW PLW 585 Palau, Republic of"))
        Countries.Add(275, CreateCountry("AS PS PSE 275 Palestinian Territory, Occupied"))
        Countries.Add(591, CreateCountry("NA PA PAN 591 Panama, Republic of"))
        Countries.Add(598, CreateCountry("OC PG PNG 598 Papua New Guinea, Independent State of"))
        Countries.Add(600, CreateCountry("SA PY PRY 600 Paraguay, Republic of"))
        Countries.Add(604, CreateCountry("SA PE PER 604 Peru, Republic of"))
        Countries.Add(608, CreateCountry("AS PH PHL 608 Philippines, Republic of the"))
        Countries.Add(612, CreateCountry("OC PN PCN 612 Pitcairn Islands"))
        Countries.Add(616, CreateCountry("EU PL POL 616 Poland, Republic of"))
        Countries.Add(620, CreateCountry("EU PT PRT 620 Portugal, Portuguese Republic"))
        Countries.Add(630, CreateCountry("NA PR PRI 630 Puerto Rico, Commonwealth of"))
        Countries.Add(634, CreateCountry("AS QA QAT 634 Qatar, State of"))
        Countries.Add(638, CreateCountry("AF RE REU 638 Reunion"))
        Countries.Add(642, CreateCountry("EU RO ROU 642 Romania"))
        Countries.Add(643, CreateCountry("EU RU RUS 643 Russian Federation"))
        Countries.Add(646, CreateCountry("AF RW RWA 646 Rwanda, Republic of"))
        Countries.Add(652, CreateCountry("NA BL BLM 652 Saint Barthelemy"))
        Countries.Add(654, CreateCountry("AF SH SHN 654 Saint Helena"))
        Countries.Add(659, CreateCountry("NA KN KNA 659 Saint Kitts and Nevis, Federation of"))
        Countries.Add(662, CreateCountry("NA LC LCA 662 Saint Lucia"))
        Countries.Add(663, CreateCountry("NA MF MAF 663 Saint Martin"))
        Countries.Add(666, CreateCountry("NA PM SPM 666 Saint Pierre and Miquelon"))
        Countries.Add(670, CreateCountry("NA VC VCT 670 Saint Vincent and the Grenadines"))
        Countries.Add(882, CreateCountry("OC WS WSM 882 Samoa, Independent State of"))
        Countries.Add(674, CreateCountry("EU SM SMR 674 San Marino, Republic of"))
        Countries.Add(678, CreateCountry("AF ST STP 678 Sao Tome and Principe, Democratic Republic of"))
        Countries.Add(682, CreateCountry("AS SA SAU 682 Saudi Arabia, Kingdom of"))
        Countries.Add(686, CreateCountry("AF SN SEN 686 Senegal, Republic of"))
        Countries.Add(688, CreateCountry("EU RS SRB 688 Serbia, Republic of"))
        Countries.Add(690, CreateCountry("AF SC SYC 690 Seychelles, Republic of"))
        Countries.Add(694, CreateCountry("AF SL SLE 694 Sierra Leone, Republic of"))
        Countries.Add(702, CreateCountry("AS SG SGP 702 Singapore, Republic of"))
        Countries.Add(703, CreateCountry("EU SK SVK 703 Slovakia (Slovak Republic)"))
        Countries.Add(705, CreateCountry("EU SI SVN 705 Slovenia, Republic of"))
        Countries.Add(90, CreateCountry("OC SB SLB 090 Solomon Islands"))
        Countries.Add(706, CreateCountry("AF SO SOM 706 Somalia, Somali Republic"))
        Countries.Add(710, CreateCountry("AF ZA ZAF 710 South Africa, Republic of"))
        Countries.Add(239, CreateCountry("AN GS SGS 239 South Georgia and the South Sandwich Islands"))
        Countries.Add(724, CreateCountry("EU ES ESP 724 Spain, Kingdom of"))
        Countries.Add(144, CreateCountry("AS LK LKA 144 Sri Lanka, Democratic Socialist Republic of"))
        Countries.Add(736, CreateCountry("AF SD SDN 736 Sudan, Republic of"))
        Countries.Add(740, CreateCountry("SA SR SUR 740 Suriname, Republic of"))
        Countries.Add(744, CreateCountry("EU SJ SJM 744 Svalbard & Jan Mayen Islands"))
        Countries.Add(748, CreateCountry("AF SZ SWZ 748 Swaziland, Kingdom of"))
        Countries.Add(752, CreateCountry("EU SE SWE 752 Sweden, Kingdom of"))
        Countries.Add(756, CreateCountry("EU CH CHE 756 Switzerland, Swiss Confederation"))
        Countries.Add(760, CreateCountry("AS SY SYR 760 Syrian Arab Republic"))
        Countries.Add(158, CreateCountry("AS TW TWN 158 Taiwan"))
        Countries.Add(762, CreateCountry("AS TJ TJK 762 Tajikistan, Republic of"))
        Countries.Add(834, CreateCountry("AF TZ TZA 834 Tanzania, United Republic of"))
        Countries.Add(764, CreateCountry("AS TH THA 764 Thailand, Kingdom of"))
        Countries.Add(626, CreateCountry("AS TL TLS 626 Timor-Leste, Democratic Republic of"))
        Countries.Add(768, CreateCountry("AF TG TGO 768 Togo, Togolese Republic"))
        Countries.Add(772, CreateCountry("OC TK TKL 772 Tokelau"))
        Countries.Add(776, CreateCountry("OC TO TON 776 Tonga, Kingdom of"))
        Countries.Add(780, CreateCountry("NA TT TTO 780 Trinidad and Tobago, Republic of"))
        Countries.Add(788, CreateCountry("AF TN TUN 788 Tunisia, Tunisian Republic"))
        Countries.Add(792, CreateCountry("AS TR TUR 792 Turkey, Republic of"))
        Countries.Add(795, CreateCountry("AS TM TKM 795 Turkmenistan"))
        Countries.Add(796, CreateCountry("NA TC TCA 796 Turks and Caicos Islands"))
        Countries.Add(798, CreateCountry("OC TV TUV 798 Tuvalu"))
        Countries.Add(800, CreateCountry("AF UG UGA 800 Uganda, Republic of"))
        Countries.Add(804, CreateCountry("EU UA UKR 804 Ukraine"))
        Countries.Add(784, CreateCountry("AS AE ARE 784 United Arab Emirates"))
        Countries.Add(826, CreateCountry("EU GB GBR 826 United Kingdom of Great Britain & Northern Ireland"))
        Countries.Add(840, CreateCountry("NA US USA 840 United States of America"))
        Countries.Add(581, CreateCountry("OC UM UMI 581 United States Minor Outlying Islands"))
        Countries.Add(850, CreateCountry("NA VI VIR 850 United States Virgin Islands"))
        Countries.Add(858, CreateCountry("SA UY URY 858 Uruguay, Eastern Republic of"))
        Countries.Add(860, CreateCountry("AS UZ UZB 860 Uzbekistan, Republic of"))
        Countries.Add(548, CreateCountry("OC VU VUT 548 Vanuatu, Republic of"))
        Countries.Add(862, CreateCountry("SA VE VEN 862 Venezuela, Bolivarian Republic of"))
        Countries.Add(704, CreateCountry("AS VN VNM 704 Vietnam, Socialist Republic of"))
        Countries.Add(876, CreateCountry("OC WF WLF 876 Wallis and Futuna"))
        Countries.Add(732, CreateCountry("AF EH ESH 732 Western Sahara"))
        Countries.Add(887, CreateCountry("AS YE YEM 887 Yemen"))
        Countries.Add(894, CreateCountry("AF ZM ZMB 894 Zambia, Republic of"))
        Countries.Add(716, CreateCountry("AF ZW ZWE 716 Zimbabwe, Republic of"))

    End Sub

    ''' <summary>
    ''' The name field depends on fixed widths: two letters, a space, two letters, a space, three
    ''' letters, a space, three digits and a space take 14 characters, so the name starts at
    ''' character 15. "EU AL ALB 008 Albania, Republic of" gives the name "Albania, Republic of".
    ''' </summary>
    Private Function CreateCountry(CountryString As String) As cls_Country
        Dim c As New cls_Country
        ' Nothing or an empty string returns a cls_Country whose fields were never assigned. A
        ' non-empty string with fewer than four space-separated tokens makes the array indexing
        ' throw.
        If CountryString IsNot Nothing Then
            If CountryString.Length > 0 Then

                Dim arr() As String = Split(CountryString, " ")
                c.ContinentCode = arr(0)
                c.CountryCode_2 = arr(1)
                c.CountryCode_3 = arr(2)
                c.CountryNumberStr = arr(3)
                c.Name = Mid(CountryString, 15)
            End If
        End If


        Return c

    End Function
    ''' <summary>
    ''' Blanks all six slots, then places the lines by their count. When the last of four or five
    ''' lines has no digit, it is taken as the country. Any exception is swallowed, leaving whatever
    ''' slots were already set, with the rest still "".
    ''' </summary>
    Private Sub _Set_Address_GB()

        'ASSUME GB FORMAT IF LAST OF THE ADDRESS LINES IS A POSTAL CODE
        'ELSE TWO LINE ADDRESS (SUBURBS DONT INCLUDE POSTAL CODES)

        Dim I As Integer

        Try

            For I = 0 To 5
                Address(I) = ""
            Next

            ' The case value is the line count minus one. Case 6, which means seven lines, arises
            ' only from the blank array built for empty input, and it ends in Case Else.
            Select Case mylines.Length - 1
                Case 0 'one line address unknown elsewhere
                    Address(0) = mylines(0)
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""


                ' Two lines are taken as street, then the town line, which may carry the postcode.
                Case 1

                    Address(0) = mylines(0)
                    Address(2) = mylines(1)


                ' Three lines are taken as street, town and postcode. The town goes to slot 2 and
                ' the postcode to slot 4, leaving the county and country slots empty.
                Case 2

                    Address(0) = mylines(0)
                    Address(1) = ""
                    Address(2) = mylines(1)

                    Address(3) = ""
                    Address(4) = mylines(2)
                    Address(5) = ""


                Case 3

                    ' HasNumbers decides whether the fourth line is a postcode or a country. For
                    ' "10 Rue X / Paris / 75001 / France", "France" has no digit, so the address
                    ' becomes street, city, postcode and country.
                    If HasNumbers(mylines(3)) Then
                        Address(0) = mylines(0)
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = ""
                        Address(4) = mylines(3)
                        Address(5) = ""

                    Else
                        Address(0) = mylines(0)
                        Address(1) = ""
                        Address(2) = mylines(1)
                        Address(3) = ""
                        Address(4) = mylines(2)
                        Address(5) = mylines(3)
                    End If

                Case 4

                    ' With five lines and a postcode last, the fourth line becomes the county,
                    ' slot 3. Without a postcode last, the country takes slot 5 and the county
                    ' stays empty.
                    If HasNumbers(mylines(4)) Then ' the last line holds the postcode, so there is no country line
                        Address(0) = mylines(0)
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = mylines(3)
                        Address(4) = mylines(4)
                        Address(5) = ""


                    Else
                        'the last line holds the country
                        Address(0) = mylines(0)
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = ""
                        Address(4) = mylines(3)
                        Address(5) = mylines(4)

                    End If


                Case 5
                    Address(0) = mylines(0)
                    Address(1) = mylines(1)
                    Address(2) = mylines(2)
                    Address(3) = mylines(3)
                    Address(4) = mylines(4)
                    Address(5) = mylines(5)


                Case Else

                    Address(0) = ""
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""

            End Select
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Blanks all six slots, then maps lines by count. The line holding city, state and zip is
    ''' broken up by GetUSCity, GetUSState and GetUSPostalCode. Exceptions are swallowed, so a
    ''' failed parse leaves the slots set so far, with the rest still "".
    ''' </summary>
    Private Sub _Set_Address_US()

        'TWO OF THE THREE MUST BE PRESENT HERE, STREET POST_BOX OR SUBURB

        Dim I As Integer

        Try

            For I = 0 To 5
                Address(I) = ""
            Next

            Select Case mylines.Length - 1
                Case 0 'one line address unknown elsewhere
                    Address(0) = mylines(0)
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""


                Case 1

                    Address(0) = mylines(0)
                    ' These calls must stay in this order. GetUSState finds the state by searching
                    ' for the city text in Address(2), and GetUSPostalCode needs both Address(2)
                    ' and Address(3) already set for this same line.
                    Address(2) = GetUSCity(mylines(1))
                    Address(3) = GetUSState(mylines(1))
                    Address(4) = GetUSPostalCode(mylines(1))
                    Address(5) = ""


                Case 2

                    'IF THERE ARE A LARGER NUMBER OF WORDS IN THE LAST LINE, THEN IT MUST BE THE CITY LINE
                    'STATE COMES AFTER CITY AND IS USUALLY THE 2 LETTER STATE CODE

                    If (WordCount(mylines(2)) >= 3) Then
                        Address(0) = mylines(0)
                        Address(1) = mylines(1)
                        Address(2) = GetUSCity(mylines(2))
                        Address(3) = GetUSState(mylines(2))
                        Address(4) = GetUSPostalCode(mylines(2))
                        Address(5) = ""

                    Else
                        Address(0) = mylines(0)

                        Address(2) = GetUSCity(mylines(1))
                        Address(3) = GetUSState(mylines(1))
                        Address(4) = GetUSPostalCode(mylines(1))
                        Address(5) = mylines(2)



                    End If

                ' Four lines are read as two street lines, the city line and the country, with no
                ' check on their contents.
                Case 3
                    Address(0) = mylines(0)
                    Address(1) = mylines(1)
                    Address(2) = GetUSCity(mylines(2))
                    Address(3) = GetUSState(mylines(2))
                    Address(4) = GetUSPostalCode(mylines(2))
                    Address(5) = mylines(3)


                ' Five or six lines keep the last two as the city line and the country. The
                ' leading lines are joined with ", " into the first street line.
                Case 4, 5
                    Dim lastLine As Integer = mylines.Length - 1
                    Address(0) = String.Join(", ", mylines, 0, lastLine - 2)
                    Address(1) = mylines(lastLine - 2)
                    Address(2) = GetUSCity(mylines(lastLine - 1))
                    Address(3) = GetUSState(mylines(lastLine - 1))
                    Address(4) = GetUSPostalCode(mylines(lastLine - 1))
                    Address(5) = mylines(lastLine)


                Case Else

                    Address(0) = ""
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""

            End Select
        Catch

        End Try


    End Sub


    ''' <summary>
    ''' With a comma in the line, the city is everything before the first comma: "Austin, TX 78701"
    ''' gives "Austin". Without one, the city is every word except the last two, so "Santa Fe New
    ''' Mexico 87501" gives "Santa Fe New".
    ''' </summary>
    Private Function GetUSCity(theLine As String) As String
        Dim FoundComma As Integer
        Dim City As String = ""
        FoundComma = InStr(theLine, ",") 'gets everthing before the comma
        If FoundComma = 0 Then
            'extract all the words except for the final two words (which are the state code and zipcode)
            Dim myWords() = Split(theLine, " ")
            ' When the line has two words or fewer, the upper bound is below zero and the loop
            ' does not run, so the city is "".
            For N = 0 To myWords.Length - 3 Step 1
                City = City & myWords(N) & " "
            Next
            If City.Length > 0 Then City = Left(City, City.Length - 1)


        Else  'the city name is everything before the comma
            City = Left(theLine, FoundComma - 1)

        End If

        Return City

    End Function

    ''' <summary>
    ''' Takes the text after the first occurrence of the city, removes commas and leading spaces,
    ''' and collects alphabetic words up to the first word that is not purely letters. "New York, NY
    ''' 10001" gives "NY", and "Santa Fe, New Mexico 87501" gives "New Mexico".
    ''' </summary>
    Private Function GetUSState(theLine As String) As String

        Dim State As String = ""
        ' Depends on Address(2) already holding the city for this line. If the city text is not
        ' found, the state is "", and so is the zip that follows from it.
        Dim State_Start As Integer = InStr(theLine, Address(2)) 'find the start of the city name
        If State_Start = 0 Then
            Return ""
        Else
            'RETURN ONLY THE ALPHA WORDS TRAILING THE CITY NAME  (UP TO THE FIRST NUMERIC)
            Dim ResidualString As String = Mid(theLine, State_Start + Address(2).Length) 'find the location of the state code
            ResidualString = NoCommas(ResidualString).TrimStart(New Char() {" "c})
            Dim words = Split(ResidualString, " ")

            ' If every remaining word is alphabetic, the loop ends without the trailing-space
            ' trim. That extra space is later removed by _TrimAddresses.
            For N = 0 To words.Length - 1
                If IsAlpha.IsMatch(words(N)) Then
                    State &= words(N) & " "
                Else
                    'remove the pending space at the end of the string
                    If State.Length > 0 Then State = Left(State, State.Length - 1)
                    Exit For
                End If
            Next
        End If

        Return State

    End Function

    'the zipcode follows the state code on the same line

    Private Function GetUSPostalCode(theline As String) As String
        ' Reads Address(2) and Address(3), so the city and state must already be stored for this
        ' same line.
        Dim zipcode As String = ""

        If Address(3).Length > 0 Then 'if a state code, find where it starts in the original address

            ' InStr takes the first match after the city text in the line. Everything
            ' after that match, with commas and outer spaces removed, is the zip. "Austin, TX
            ' 78701" with state "TX" gives "78701". An empty state leaves the zip empty.
            Dim PostcodeStart As Integer = InStr(InStr(theline, Address(2)) + Address(2).Length, theline, Address(3))
            zipcode = Mid(theline, PostcodeStart + Address(3).Length)
            zipcode = NoCommas(zipcode).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c})

        End If

        Return zipcode

    End Function

    ''' <summary>
    ''' Splits on single spaces, so two spaces in a row add an empty word to the count. An empty
    ''' string counts as one word.
    ''' </summary>
    Private Function WordCount(theString As String) As Integer
        Dim s = Split(theString, " ")
        Return s.Length

    End Function

    ''' <summary>
    ''' Repeats the replacement until no pair of spaces remains, because one Replace pass turns a
    ''' run of three spaces into two. "a    b" gives "a b". The local variable hides the field of
    ''' the same name, so the field is untouched here.
    ''' </summary>
    Private Function SingleSpacesOnly(theString As String, Trim_Too As Boolean) As String


        'GET THE ADDRESS INTO SHAPE -------------------------------------------------
        Dim myAddressString As String = theString

        Do While InStr(myAddressString, "  ") > 0
            myAddressString = Replace(myAddressString, "  ", " ")

        Loop

        If Trim_Too Then myAddressString = myAddressString.Trim
        If myAddressString Is Nothing Then Return ""


        Return myAddressString


    End Function

    ''' <summary>
    ''' The word number is 1-based. A word is returned only if at least one more word follows it,
    ''' because the test compares against Length minus 1. GetWord("John Smith", 1) gives "John", but
    ''' GetWord("John Smith", 2) gives "".
    ''' </summary>
    Private Function GetWord(theLine As String, theWordNumber As Integer) As String
        Dim TheUpWord As String = ""
        Dim AllWords As String()
        AllWords = Split(theLine, " ")
        If theWordNumber <= AllWords.Length - 1 Then
            TheUpWord = NoCommasOrSpaces(AllWords(theWordNumber - 1))
        End If
        Return TheUpWord
    End Function

    Private Function NoCommasOrSpaces(theString As String) As String
        Dim Result As String = theString
        Result = Result.Replace(",", "")
        Result = Result.Replace(" ", "")
        Return Result
    End Function
    ''' <summary>
    ''' Removes commas but keeps spaces, so GetUSState and GetUSPostalCode can still split or trim
    ''' on spaces afterwards.
    ''' </summary>
    Private Function NoCommas(theString As String) As String

        Dim Result As String = theString
        Result = Result.Replace(",", "")

        Return Result

    End Function
    Private Function HasNumbers(TheString As String) As Boolean

        ' This is True for text that holds a digit. "SW1A 1AA" gives True, and "New Zealand" and
        ' "England" give False.
        Return Regex.IsMatch(TheString, "[0-9]")


    End Function


    ''' <summary>
    ''' Blanks slots 0 to 6 so that the letter properties and HasAddressInformation can read them
    ''' before any load. The labels follow myRegionCode, which is already set because field
    ''' initialisers run before this body. Label(6) and the Name slots are left unset.
    ''' </summary>
    Sub New()
        Dim i As Integer
        'EMPTY THE ADDRESS LINES
        For i = 0 To AddressField_Count
            Address(i) = ""
        Next

        ' In the US, slots 3 and 4 are labelled state and zipcode. Every other region gets county
        ' and postal code, even though LoadAddress parses those regions with the US mapping.
        If myRegionCode = "US" Then
            Label(0) = "Address_1 "
            Label(1) = "Address_2 "
            Label(2) = "City "
            Label(3) = "State "
            Label(4) = "Zipcode "
            Label(5) = "Country "

            NameLabel(0) = "Salutation"
            NameLabel(1) = "First"
            NameLabel(2) = "Middle"
            NameLabel(3) = "Last"
            NameLabel(4) = "Suffix"
        Else
            Label(0) = "Address_1"
            Label(1) = "Address_2"
            Label(2) = "City "
            Label(3) = "County "
            Label(4) = "Postal_Code "
            Label(5) = "Country "

            NameLabel(0) = "Salutation/Title"
            NameLabel(1) = "First"
            NameLabel(2) = "Middle"
            NameLabel(3) = "Last"
            NameLabel(4) = "Suffix"
        End If


    End Sub


End Class
End Namespace
