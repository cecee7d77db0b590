' Parses a free-text personal name into its parts: a title, a first name, a last name and a degree
' or generational suffix. FirstName and LastName share one cleaning chain. It strips titles,
' collapses spaces, drops single-letter initials and strips suffixes, and then a word is picked by
' position, with a flag saying whether the surname comes first. Salutation and Suffix instead scan
' the whole name case-insensitively and report one canonical form. The only fields are two regexes
' fixed at construction, so no state carries from one call to the next.
Imports System.Text.RegularExpressions

Namespace MinoNix
''' <summary>
''' FirstName is the default property, so an instance can be indexed directly: names("Tom Hanks")
''' returns "Tom".
''' </summary>
Public Class cls_Name

#Region "Code old 2015/01/19"

    ''' <summary>
    ''' Matches a run of digits optionally followed by comma-led digit groups, such as "12" or
    ''' "1,234,5". Spaces, signs, decimal points and an empty string all fail.
    ''' </summary>
    Private IsNumbers As Regex = New Regex("^[0-9]{1,}(,[0-9]+){0,}$")
    ''' <summary>
    ''' Accepts one or more ASCII letters only, so an empty string, a hyphen, an apostrophe or an
    ''' accented letter fails the match.
    ''' </summary>
    Private IsAlpha As Regex = New Regex("^[a-zA-Z]+$")

    ''' <summary>
    ''' Gets the FirstName of the person with the FullName
    ''' </summary>
    ''' 
    ''' <datetime>2015/01/19</datetime>
    ''' 
    ''' <param name="FullName">
    ''' The full name of the person; i.e. ;Mr. Clark W. Griswold
    ''' </param>
    ''' 
    ''' <param name="SurnameIsFirst">
    '''If TRUE then
    '''the Surname is the first name of the FullName passed; eg. HANKS, Tom
    '''If FALSE (default)
    '''the Surame is last
    ''' </param>
    ''' <returns></returns>
    ''' 
    Default Public ReadOnly Property FirstName(FullName As String, Optional SurnameIsFirst As Boolean = False) As String
        Get

            If String.IsNullOrEmpty(FullName) Then Return ""

            Dim TheTitleRemoved As String
            Dim TheSingleSpaceOnly As String
            Dim TheOnlyWordsWanted As String
            Dim TheNumberOfWords As Integer

            ' Trace for "Mr. Clark W. Griswold": removing the title gives "Clark W. Griswold", and
            ' dropping the initial "W." leaves "Clark Griswold". That is two words, so word 1,
            ' "Clark", is returned.
            TheTitleRemoved = Remove_Salutations(FullName)

            TheSingleSpaceOnly = SingleSpacesOnly(TheTitleRemoved, True)
            TheSingleSpaceOnly = RemoveAnyInitals(TheSingleSpaceOnly)
            TheOnlyWordsWanted = Remove_Suffixes(TheSingleSpaceOnly)

            ' Split works on single spaces, so an empty result still counts as one word. The count
            ' is used only in the surname-last branch below.
            TheNumberOfWords = WordCount(TheOnlyWordsWanted)

            If SurnameIsFirst = True Then
                TheOnlyWordsWanted = Remove_Suffixes(TheOnlyWordsWanted)
                ' With a comma, the given name is the first word after the first comma, so "HANKS,
                ' Tom" gives "Tom". Without a comma, the second word is taken, so "HANKS Tom" also
                ' gives "Tom" and a one-word name gives "".
                If InStr(TheOnlyWordsWanted, ",", CompareMethod.Binary) > 0 Then
                    TheOnlyWordsWanted = Trim(Mid(TheOnlyWordsWanted, InStr(TheOnlyWordsWanted, ",", CompareMethod.Binary) + 1))
                    If WordCount(TheOnlyWordsWanted) > 0 Then
                        TheOnlyWordsWanted = GetWord(TheOnlyWordsWanted, 1)
                    Else
                        TheOnlyWordsWanted = ""
                    End If
                Else
                    If WordCount(TheOnlyWordsWanted) > 1 Then
                        TheOnlyWordsWanted = GetWord(TheOnlyWordsWanted, 2)
                    Else
                        TheOnlyWordsWanted = ""
                    End If
                End If

            Else
                'The Surname is not the first word
                If TheNumberOfWords > 1 Then
                    ' With one word or none, the cleaned text is returned as it stands and does
                    ' not pass through GetWord, so any comma in it is kept.
                    TheOnlyWordsWanted = GetWord(TheOnlyWordsWanted, 1)
                End If

            End If 'If SurnameIsFirst = True Then

            Return TheOnlyWordsWanted

        End Get
    End Property

    Public ReadOnly Property LastName(FullName As String, Optional SurnameIsFirst As Boolean = False) As String
        Get

            If String.IsNullOrEmpty(FullName) Then Return ""

            Dim TheTitleRemoved As String
            Dim TheSingleSpaceOnly As String
            Dim TheOnlyWordsWanted As String

            TheTitleRemoved = Remove_Salutations(FullName)
            TheSingleSpaceOnly = SingleSpacesOnly(TheTitleRemoved, True)
            TheSingleSpaceOnly = RemoveAnyInitals(TheSingleSpaceOnly)
            TheOnlyWordsWanted = Remove_Suffixes(TheSingleSpaceOnly)
            If SurnameIsFirst = True Then
                If WordCount(TheOnlyWordsWanted) > 0 Then
                    ' Takes the first word with its commas stripped, so "HANKS, Tom" gives
                    ' "HANKS".
                    TheOnlyWordsWanted = GetWord(TheOnlyWordsWanted, 1)
                Else
                    TheOnlyWordsWanted = ""
                End If

            Else
                ' This branch restarts from the raw FullName, so only suffix removal shapes the
                ' result; titles and initials sit before the last word and cannot reach it. "Clark
                ' W. Griswold Jr." yields "Griswold". LastWord keeps commas, so "Tom Hanks, MBA"
                ' yields "Hanks,".
                TheOnlyWordsWanted = Remove_Suffixes(FullName)
                TheOnlyWordsWanted = LastWord(TheOnlyWordsWanted)

            End If

            Return TheOnlyWordsWanted

        End Get
    End Property

    Public ReadOnly Property Salutation(FullName As String) As String
        Get

            Dim TheString As String = ""

            ' Tests run in list order and the first hit wins. "Mr" does not claim "Mrs. Smith"
            ' because the character after "mr" there is "s", so the later "Mrs" test matches. A
            ' Nothing name is not screened here and reaches ToLower in HasGotSalutation.
            If HasGotSalutation(FullName, "Mr") = True Then
                TheString = "Mr."
            ElseIf HasGotSalutation(FullName, "Mrs") = True Then
                TheString = "Mrs."
            ElseIf HasGotSalutation(FullName, "Ms") = True Then
                TheString = "Ms."
            ElseIf HasGotSalutation(FullName, "Madam") = True Then
                TheString = "Madam"
            ElseIf HasGotSalutation(FullName, "Miss") = True Then
                TheString = "Miss"
            ElseIf HasGotSalutation(FullName, "Dr") = True Then
                TheString = "Dr."
            ElseIf HasGotSalutation(FullName, "Rev") = True Then
                TheString = "Rev."
            ElseIf HasGotSalutation(FullName, "Hon") = True Then
                TheString = "Hon."
            ElseIf HasGotSalutation(FullName, "The Honourable") = True Then
                TheString = "The Honourable"
            ElseIf HasGotSalutation(FullName, "His Excellency") = True Then
                TheString = "His Excellency"
            ElseIf HasGotSalutation(FullName, "Her Excellency") = True Then
                TheString = "Her Excellency"
            ElseIf HasGotSalutation(FullName, "Gen") = True Then
                TheString = "Gen."
            ElseIf HasGotSalutation(FullName, "Adm") = True Then
                TheString = "Adm."
            End If

            Return TheString

        End Get
    End Property

    ''' <summary>
    ''' Matching is case-insensitive and the root must start a word of the name. It must be followed
    ''' by a period or a space, e.g. "Dr. Who" contains "dr.".
    ''' </summary>
    Private Function HasGotSalutation(FullName As String, SalutationRoot As String) As Boolean

        Dim TheFullName As String
        Dim TheSalutationRoot As String

        TheFullName = FullName.ToLower
        TheSalutationRoot = SalutationRoot.ToLower
        TheSalutationRoot = TheSalutationRoot.ToLower

        'Default is
        HasGotSalutation = False 'WONT HAVE A SALUTATION

        ' A space is prefixed to the name and the pattern, so a root at the very start counts as a
        ' word start. Nothing is appended at the end, so a root that closes the name, as in "Smith
        ' Dr", is not detected.
        If InStr(" " & TheFullName, " " & TheSalutationRoot & ".", CompareMethod.Binary) > 0 Then HasGotSalutation = True

        If InStr(" " & TheFullName, " " & TheSalutationRoot & " ", CompareMethod.Binary) > 0 Then HasGotSalutation = True

    End Function

    Private Function Remove_Salutations(TheName As String) As String

        Dim TheString As String
        ' Replacements are case-sensitive, run in list order and match anywhere in the text, not
        ' only at the start. Each form includes its trailing space, so a bare "Dr." with nothing
        ' after it stays. Lower-case titles such as "dr. " are not removed, even though Salutation
        ' detects them.
        TheString = TheName

        'Take out any People TitleS such as Mr, Mrs, Dr and the like
        TheString = Replace(TheString, "Mr. ", "")
        TheString = Replace(TheString, "Mr ", "")
        TheString = Replace(TheString, "Mrs. ", "")
        TheString = Replace(TheString, "Mrs ", "")
        TheString = Replace(TheString, "Ms. ", "")
        TheString = Replace(TheString, "Ms ", "")
        TheString = Replace(TheString, "Miss ", "")
        TheString = Replace(TheString, "Dr. ", "")
        TheString = Replace(TheString, "Rev. ", "")
        TheString = Replace(TheString, "Hon. ", "")
        TheString = Replace(TheString, "Prof. ", "")
        TheString = Replace(TheString, "The Honourable ", "")
        TheString = Replace(TheString, "His Excellency ", "")
        TheString = Replace(TheString, "Her Excellency ", "")
        TheString = Replace(TheString, "Gen. ", "")
        TheString = Replace(TheString, "Adm. ", "")
        'Remove Title Salutations WITHOUT PERIODS
        TheString = Replace(TheString, "Mr ", "")
        TheString = Replace(TheString, "Mr ", "")
        TheString = Replace(TheString, "Mrs ", "")
        TheString = Replace(TheString, "Mrs ", "")
        TheString = Replace(TheString, "Ms ", "")
        TheString = Replace(TheString, "Miss ", "")
        TheString = Replace(TheString, "Dr ", "")
        TheString = Replace(TheString, "Rev ", "")
        TheString = Replace(TheString, "Hon ", "")
        TheString = Replace(TheString, "Prof ", "")
        TheString = Replace(TheString, "The Honourable ", "")
        TheString = Replace(TheString, "His Excellency ", "")
        TheString = Replace(TheString, "Her Excellency ", "")
        TheString = Replace(TheString, "Gen ", "")
        TheString = Replace(TheString, "Adm ", "")

        ' Removing a title can leave leading or doubled spaces, which this call collapses and
        ' trims.
        Return SingleSpacesOnly(TheString, True)

    End Function

    ''' <summary>
    ''' Replacements are case-sensitive and run in list order. Dotted forms match anywhere in the
    ''' text; forms without periods, Atty, III and IV only as whole words, so "MARTIN" keeps its "MA".
    ''' The result is trimmed and single-spaced, and it can be empty when the name was only a suffix.
    ''' </summary>
    Private Function Remove_Suffixes(TheName As String) As String
        Dim TheString As String
        TheString = TheName

        ' Longer forms that contain a shorter one must run first. "M.B.A." is removed before
        ' "B.A." so that "B.A." cannot leave "M." behind, and the "L.P.C." variants ending in
        ' "M.H", "/I" or "-I" run before plain "L.P.C.".
        TheString = Replace(TheString, "A.B.", "")
        TheString = Replace(TheString, "M.B.A.", "")
        TheString = Replace(TheString, "B.A.", "")
        TheString = Replace(TheString, "B.F.A.", "")
        TheString = Replace(TheString, "B.Sc.", "")
        TheString = Replace(TheString, "M.A.", "")
        TheString = Replace(TheString, "M.F.A.", "")
        TheString = Replace(TheString, "M.L.A.", "")
        TheString = Replace(TheString, "M.D.", "")
        TheString = Replace(TheString, "J.D.", "")
        TheString = Replace(TheString, "Pharm.D.", "")
        TheString = Replace(TheString, "Ph.D.", "")
        TheString = Replace(TheString, "D.Phil.", "")
        TheString = Replace(TheString, "Eng.D.", "")
        TheString = Replace(TheString, "L.C.P.C.", "")
        TheString = Replace(TheString, "L.M.H.C.", "")
        TheString = Replace(TheString, "L.A.C.", "")
        TheString = Replace(TheString, "L.P.C.M.H", "")
        TheString = Replace(TheString, "L.P.C./I", "")
        TheString = Replace(TheString, "L.P.C.-I", "")
        TheString = Replace(TheString, "L.P.C.", "")
        'Remove WITHOUT PERIODS
        TheString = RemoveWord(TheString, "A B")
        TheString = RemoveWord(TheString, "M B A")
        TheString = RemoveWord(TheString, "B A")
        TheString = RemoveWord(TheString, "B F A")
        TheString = RemoveWord(TheString, "B Sc")
        TheString = RemoveWord(TheString, "M A")
        TheString = RemoveWord(TheString, "M F A")
        TheString = RemoveWord(TheString, "M L A")
        TheString = RemoveWord(TheString, "M D")
        TheString = RemoveWord(TheString, "J D")
        TheString = RemoveWord(TheString, "Pharm D")
        TheString = RemoveWord(TheString, "Ph D")
        TheString = RemoveWord(TheString, "D Phil")
        TheString = RemoveWord(TheString, "Eng D")
        TheString = RemoveWord(TheString, "L C P C")
        TheString = RemoveWord(TheString, "L M H C")
        TheString = RemoveWord(TheString, "L A C")
        TheString = RemoveWord(TheString, "L P C M H")
        TheString = RemoveWord(TheString, "L P C/I")
        TheString = RemoveWord(TheString, "L P C-I")
        TheString = RemoveWord(TheString, "L P C")
        'REMOVE WITHOUT PERIODS OR SPACES
        TheString = RemoveWord(TheString, "AB")
        TheString = RemoveWord(TheString, "MBA")
        TheString = RemoveWord(TheString, "BA")
        TheString = RemoveWord(TheString, "BFA")
        TheString = RemoveWord(TheString, "BSc")
        TheString = RemoveWord(TheString, "MA")
        TheString = RemoveWord(TheString, "MFA")
        TheString = RemoveWord(TheString, "MLA")
        TheString = RemoveWord(TheString, "MD")
        TheString = RemoveWord(TheString, "JD")
        TheString = RemoveWord(TheString, "PharmD")
        TheString = RemoveWord(TheString, "PhD")
        TheString = RemoveWord(TheString, "DPhil")
        TheString = RemoveWord(TheString, "EngD")
        TheString = RemoveWord(TheString, "LCPC")
        TheString = RemoveWord(TheString, "LMHC")
        TheString = RemoveWord(TheString, "LAC")
        TheString = RemoveWord(TheString, "LPCMH")
        TheString = RemoveWord(TheString, "LPC/I")
        TheString = RemoveWord(TheString, "LPC-I")
        TheString = RemoveWord(TheString, "LPC")
        'Other suffices
        TheString = RemoveWord(TheString, "Atty")
        ' These dotted forms are replaced as plain substrings. Only "Esq." and "esq." are covered
        ' for the esquire form, so other casings such as "JR." or "ESQ." stay.
        TheString = Replace(TheString, "Esq.", "")
        TheString = Replace(TheString, "esq.", "")
        TheString = Replace(TheString, "Jr.", "")
        TheString = Replace(TheString, "Sr.", "")
        TheString = RemoveWord(TheString, "III")
        TheString = RemoveWord(TheString, "IV")

        ' A comma before a removed suffix survives, so "Tom Hanks, PhD" becomes "Tom Hanks,".
        Return SingleSpacesOnly(TheString, True)

    End Function

    Public Function Suffix(FullName As String) As String

        If String.IsNullOrEmpty(FullName) Then Return ""

        Dim TheSuffix, TheFullName As String
        TheSuffix = ""
        ' Lower-casing makes every test below ignore case. Each match overwrites the previous one,
        ' so the last matching test wins, only one suffix is returned, and "" means nothing
        ' matched. Order therefore sets priority: "m.b.a." is tested after "b.a.", so "John Doe
        ' M.B.A." ends as "M.B.A." even though "b.a." also matched.
        TheFullName = FullName.ToLower
        TheFullName = SingleSpacesOnly(TheFullName, True)

        If InStr(TheFullName, "a.b.", CompareMethod.Binary) > 0 Then TheSuffix = "A.B."
        If InStr(TheFullName, "b.a.", CompareMethod.Binary) > 0 Then TheSuffix = "B.A."
        If InStr(TheFullName, "b.f.a.", CompareMethod.Binary) > 0 Then TheSuffix = "B.F.A."
        If InStr(TheFullName, "b.sc.", CompareMethod.Binary) > 0 Then TheSuffix = "B.Sc."
        If InStr(TheFullName, "m.a.", CompareMethod.Binary) > 0 Then TheSuffix = "M.A."
        If InStr(TheFullName, "m.f.a.", CompareMethod.Binary) > 0 Then TheSuffix = "M.F.A."
        If InStr(TheFullName, "m.l.a.", CompareMethod.Binary) > 0 Then TheSuffix = "M.L.A."
        If InStr(TheFullName, "m.b.a.", CompareMethod.Binary) > 0 Then TheSuffix = "M.B.A."
        If InStr(TheFullName, "m.d.", CompareMethod.Binary) > 0 Then TheSuffix = "M.D."
        If InStr(TheFullName, "j.d.", CompareMethod.Binary) > 0 Then TheSuffix = "J.D."
        If InStr(TheFullName, "pharm.d.", CompareMethod.Binary) > 0 Then TheSuffix = "Pharm.D."
        If InStr(TheFullName, "ph.d.", CompareMethod.Binary) > 0 Then TheSuffix = "Ph.D."
        If InStr(TheFullName, "d.phil.", CompareMethod.Binary) > 0 Then TheSuffix = "D.Phil."
        If InStr(TheFullName, "eng.d.", CompareMethod.Binary) > 0 Then TheSuffix = "Eng.D."
        If InStr(TheFullName, "l.p.c.", CompareMethod.Binary) > 0 Then TheSuffix = "L.P.C."
        If InStr(TheFullName, "l.c.p.c.", CompareMethod.Binary) > 0 Then TheSuffix = "L.C.P.C."
        If InStr(TheFullName, "l.m.h.c.", CompareMethod.Binary) > 0 Then TheSuffix = "L.M.H.C."
        If InStr(TheFullName, "l.a.c.", CompareMethod.Binary) > 0 Then TheSuffix = "L.A.C."
        If InStr(TheFullName, "l.p.c.m.h.", CompareMethod.Binary) > 0 Then TheSuffix = "L.P.C.M.H."
        If InStr(TheFullName, "l.p.c./i", CompareMethod.Binary) > 0 Then TheSuffix = "L.P.C./I"
        If InStr(TheFullName, "l.p.c.-i", CompareMethod.Binary) > 0 Then TheSuffix = "L.P.C.-I"
        'Remove Suffixes WITHOUT PERIODS
        If HasWord(TheFullName, "a b") Then TheSuffix = "A.B."
        If HasWord(TheFullName, "b a") Then TheSuffix = "B.A."
        If HasWord(TheFullName, "b f a") Then TheSuffix = "B.F.A."
        If HasWord(TheFullName, "b sc") Then TheSuffix = "B.Sc."
        If HasWord(TheFullName, "m a") Then TheSuffix = "M.A."
        If HasWord(TheFullName, "m f a") Then TheSuffix = "M.F.A."
        If HasWord(TheFullName, "m l a") Then TheSuffix = "M.L.A."
        If HasWord(TheFullName, "m b a") Then TheSuffix = "M.B.A."
        If HasWord(TheFullName, "m d") Then TheSuffix = "M.D."
        If HasWord(TheFullName, "j d") Then TheSuffix = "J.D."
        If HasWord(TheFullName, "pharm d") Then TheSuffix = "Pharm.D."
        If HasWord(TheFullName, "ph d") Then TheSuffix = "Ph.D."
        If HasWord(TheFullName, "d phil") Then TheSuffix = "D.Phil."
        If HasWord(TheFullName, "eng d") Then TheSuffix = "Eng.D."
        If HasWord(TheFullName, "l p c") Then TheSuffix = "L.P.C."
        If HasWord(TheFullName, "l c p c") Then TheSuffix = "L.C.P.C."
        If HasWord(TheFullName, "l m h c") Then TheSuffix = "L.M.H.C."
        If HasWord(TheFullName, "l a c") Then TheSuffix = "L.A.C."
        If HasWord(TheFullName, "l p c m h") Then TheSuffix = "L.P.C.M.H."
        If HasWord(TheFullName, "l p c /i") Then TheSuffix = "L.P.C./I"
        If HasWord(TheFullName, "l p c -i") Then TheSuffix = "L.P.C.-I"
        'REMOVE WITHOUT PERIODS OR SPACES
        If HasWord(TheFullName, "ab") Then TheSuffix = "A.B."
        If HasWord(TheFullName, "ba") Then TheSuffix = "B.A."
        If HasWord(TheFullName, "bfa") Then TheSuffix = "B.F.A."
        If HasWord(TheFullName, "bsc") Then TheSuffix = "B.Sc."
        If HasWord(TheFullName, "ma") Then TheSuffix = "M.A."
        If HasWord(TheFullName, "mfa") Then TheSuffix = "M.F.A."
        If HasWord(TheFullName, "mla") Then TheSuffix = "M.L.A."
        If HasWord(TheFullName, "mba") Then TheSuffix = "M.B.A."
        If HasWord(TheFullName, "md") Then TheSuffix = "M.D."
        If HasWord(TheFullName, "jd") Then TheSuffix = "J.D."
        If HasWord(TheFullName, "pharmd") Then TheSuffix = "Pharm.D."
        If HasWord(TheFullName, "phd") Then TheSuffix = "Ph.D."
        If HasWord(TheFullName, "dphil") Then TheSuffix = "D.Phil."
        If HasWord(TheFullName, "engd") Then TheSuffix = "Eng.D."
        If HasWord(TheFullName, "lpc") Then TheSuffix = "L.P.C."
        If HasWord(TheFullName, "lcpc") Then TheSuffix = "L.C.P.C."
        If HasWord(TheFullName, "lmhc") Then TheSuffix = "L.M.H.C."
        If HasWord(TheFullName, "lac") Then TheSuffix = "L.A.C."
        If HasWord(TheFullName, "lpcmh") Then TheSuffix = "L.P.C.M.H."
        If HasWord(TheFullName, "lpc/i") Then TheSuffix = "L.P.C./I"
        If HasWord(TheFullName, "lpc-i") Then TheSuffix = "L.P.C.-I"
        'Other suffices
        If InStr(TheFullName, "atty.", CompareMethod.Binary) > 0 Then TheSuffix = "Atty."
        If InStr(TheFullName, "esq.", CompareMethod.Binary) > 0 Then TheSuffix = "Esq."
        If InStr(TheFullName, "jr.", CompareMethod.Binary) > 0 Then TheSuffix = "Jr."
        If InStr(TheFullName, "sr.", CompareMethod.Binary) > 0 Then TheSuffix = "Sr."
        If HasWord(TheFullName, "iii") Then TheSuffix = "III"
        If HasWord(TheFullName, "iv") Then TheSuffix = "IV"

        Return TheSuffix

    End Function

    Private Function HasWord(TheText As String, TheWord As String) As Boolean
        ' Escape keeps "." or "/" in the word literal. \b needs a switch between word and non-word
        ' characters, so the word is not found inside a longer run of letters.
        Return System.Text.RegularExpressions.Regex.IsMatch(TheText, "\b" & System.Text.RegularExpressions.Regex.Escape(TheWord) & "\b")
    End Function

    Private Function RemoveWord(TheText As String, TheWord As String) As String
        ' The lookarounds forbid only a word character next to the match, so a word that starts or
        ' ends with punctuation can still be removed. Only the word itself goes, and the spaces
        ' around it remain for SingleSpacesOnly to collapse.
        Return System.Text.RegularExpressions.Regex.Replace(TheText, "(?<!\w)" & System.Text.RegularExpressions.Regex.Escape(TheWord) & "(?!\w)", "")
    End Function

    Private Function WordCount(theString As String) As Integer
        'Returns the number of words in TheString.
        Dim words() As String = Split(theString, " ", -1, CompareMethod.Binary)
        ' Counts the pieces between single spaces, so "" gives 1 and doubled spaces would add
        ' empty pieces. The callers pass text that has already been through SingleSpacesOnly.
        Return words.Length
    End Function

    Private Function SingleSpacesOnly(theString As String, Trim_Too As Boolean) As String
        'Replaces all doublespaces with a single space
        If IsNothing(theString) Then Return ""
        Dim anotherString As String = theString
        ' One Replace pass does not always finish the job: four spaces become two, which need a
        ' second pass to become one, so the loop runs until no pair is left. Only the space
        ' character is collapsed; inner tabs stay.
        Do While InStr(anotherString, "  ", CompareMethod.Binary) > 0
            anotherString = Replace(anotherString, "  ", " ", , , CompareMethod.Binary)
        Loop
        If Trim_Too Then anotherString = anotherString.Trim()
        If anotherString Is Nothing Then Return ""
        Return anotherString
    End Function

    Private Function GetWord(theLine As String, theWordNumber As Integer) As String
        'Get the specified word from theLine

        Dim theWord As String
        theWord = ""
        Dim words() As String

        words = Split(theLine, " ", -1, CompareMethod.Binary)
        ' theWordNumber is 1-based and must be at least 1, and a number past the last word yields
        ' "". The chosen word loses its commas, so word 1 of "HANKS, Tom" is "HANKS".
        If theWordNumber <= words.Length Then
            theWord = NoCommasOrSpaces(words(theWordNumber - 1))
        End If

        Return theWord

    End Function

    Private Function NoCommasOrSpaces(theString As String) As String

        Dim TheString2 As String
        TheString2 = theString

        TheString2 = TheString2.Replace(",", "")
        TheString2 = TheString2.Replace(" ", "")

        Return TheString2

    End Function

    Private Function NoCommas(theString As String) As String

        Dim TheString2 As String
        TheString2 = theString

        TheString2 = TheString2.Replace(",", "")

        Return TheString2

    End Function

    Private Function NoPeriods(theString As String) As String
        Dim TheString2 As String
        TheString2 = theString
        TheString2 = TheString2.Replace(".", "")
        Return TheString2
    End Function

    Private Function HasNumbers(TheString As String) As Boolean
        ' Returns True whenever the text is not made wholly of ASCII letters. A hyphen, a space or
        ' an empty string gives True as well as a digit does.
        Return Not IsAlpha.IsMatch(TheString)
    End Function

    Private Function LastWord(TheString As String) As String

        Dim TheWord As String = ""
        If Not String.IsNullOrWhiteSpace(TheString) Then

            Dim words() As String = Split(TheString, " ", -1, CompareMethod.Binary)
            ' Returns the last space-separated piece, trimmed, with commas and periods still
            ' attached. Nothing or whitespace-only input gives "".
            TheWord = words.LastOrDefault.Trim

        End If

        Return TheWord

    End Function

    Private Function RemoveAnyInitals(Fullname As String) As String
        Dim TheString As String = Fullname

        If Not String.IsNullOrWhiteSpace(Fullname) Then

            Dim words() As String = Split(Fullname, " ", -1, CompareMethod.Binary)

            For Each w As String In words
                ' An initial is any two-character token whose second character is a period, such
                ' as "W.". "Wm." and a bare "W" stay.
                If Trim(w).Length = 2 Then
                    If Trim(w).Substring(1, 1) = "." Then
                        'Is an initial
                        TheString = Replace(TheString, w, " ")
                        TheString = SingleSpacesOnly(TheString, True)
                    End If
                End If
            Next

        End If

        Return TheString

    End Function

#End Region


End Class
End Namespace
