' Holds one sales deal as a fixed array of text fields addressed by Properties_Deal index. Typed
' properties parse, clamp and format those strings on every read instead of caching values.
' Revenue is derived on demand from price, quantity and discount, then weighted by probability,
' and the fiscal, due and past-due checks all start from BookingDate. Links live in a keyed
' Collection and pass through a caret-delimited string whenever the Links field is read, written,
' cloned or exported. The same field array also feeds change logs, search, tag personalization,
' list rows and schedule appointments, most of which take their labels from g.Deal_Template.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Windows.Forms

Imports DevComponents.Schedule
Imports DevComponents.Schedule.Model
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Namespace MinoNix
''' <summary>
''' Most properties below read or write myFields by index, so two properties mapped to the same
''' index share one value. The Data property is the general gateway and adds the computed Links and
''' Revenue fields.
''' </summary>
Public Class cls_Opportunity
    'ver 009

#Region "Constructors"

    ''' <summary>
    ''' Field initializers run before this body, so the arrays already exist. The loop runs from 0
    ''' to FieldCount inclusive and fills all 301 slots, so later reads of the array never meet
    ''' Nothing from construction.
    ''' </summary>
    Public Sub New()
        ' ver 005
        Dim i As Integer

        For i = 0 To FieldCount
            myFields(i) = ""
            myKeyWords(i) = ""
            myFieldTypes(i) = dataFieldType.Text
        Next i

        ' SalesOwner is filled only when g is set; otherwise the owner field stays empty.
        If Not IsNothing(g) Then
            SalesOwner = g.Settings.UserInfo.Name
        End If

        ' A new GUID is issued on every construction, including the instance built inside Clone.
        NewID()
        DateCreated = Now
        ' Modified copies DateCreated, so a new deal starts with both stamps equal.
        Modified = DateCreated
        Previous_Name = ""
        IsNotFiltered = True
        Pipeline_ID = ""

        'Change from default of 0
        myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = "25"

    End Sub

#End Region

    ''' <summary>
    ''' The arrays below are declared with upper bound 300 to match FieldCount. Data and the field
    ''' loops use 1 to FieldCount, which leaves slot 0 outside the indexed fields.
    ''' </summary>
    Public Const FieldCount As Integer = 300

    ''' <summary>
    ''' Separator for the serialized link list. Links_To_String removes it from each link's text so
    ''' that Split in Links_From_String recovers the same pieces.
    ''' </summary>
    Public Delimiter As String = "^"

    ''' <summary>
    ''' Raw text of every field. Clone writes this array directly on another instance.
    ''' </summary>
    Public myFields(300) As String
    ''' <summary>
    ''' Filled with template labels by SetLabels and cleared to empty text in the constructor.
    ''' </summary>
    Private myKeyWords(300) As String
    ''' <summary>
    ''' Per-field type tags. The constructor sets them to Text, and Clone copies them through
    ''' FieldType.
    ''' </summary>
    Private myFieldTypes(300) As dataFieldType
    ''' <summary>
    ''' Keyed by each link's ID, so adding a link whose ID is already present throws. The add calls
    ''' in this class catch that exception to skip duplicates.
    ''' </summary>
    Public Links As New Collection
    ''' <summary>
    ''' GUID text set by NewID. Item parses it back into a Guid, and Link uses it as the deal's
    ''' location.
    ''' </summary>
    Public ID As String = ""
    Public IsArchive As Boolean = False
    Private myFYYear As New clsFY_Year
    Public IsVisible_In_Category As Boolean = True
    ''' <summary>
    ''' Supplies the time-stamp prefix that Journal_Add_Entry puts in front of each entry.
    ''' </summary>
    Private myJournalizer As New cls_Journalizer
    Public Pipeline_ID As String
    ''' <summary>
    ''' Written by LogRecentActivityViaChanges and used by LogEntry when no comment is passed. The
    ''' change scan must therefore run before that LogEntry call.
    ''' </summary>
    Public LogRecentActivity As String = ""

#Region " Properties & Functions "

    ''' <summary>
    ''' Blank keywords are ignored. Caret characters are removed because the caret separates
    ''' keywords in the stored text, so "a^b" is stored as "ab". No duplicate check is made, so
    ''' adding the same word twice stores it twice.
    ''' </summary>
    Public Sub AddKeyword(ByVal NewKeyword As String)
        If String.IsNullOrWhiteSpace(NewKeyword) Then Exit Sub
        NewKeyword = Replace(NewKeyword, "^", "")

        If String.IsNullOrWhiteSpace(KeyWords) Then
            KeyWords = NewKeyword
        Else
            KeyWords &= "^" & NewKeyword
        End If
    End Sub
    ''' <summary>
    ''' Matches any substring of the joined keyword text. A fragment of one keyword, or text
    ''' spanning the caret between two keywords, also counts as a hit.
    ''' </summary>
    Public Function KeyWordSearch(ByVal TheWord As String) As Boolean
        If InStr(myFields(cls_ItemList.cls_Field.Properties_Deal.Keywords), TheWord) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Keywords are stored as one caret-separated string. Data_Formatted and ToString show the
    ''' carets as commas.
    ''' </summary>
    Public Property KeyWords As String
        Get
            Return myFields(cls_ItemList.cls_Field.Properties_Deal.Keywords)
        End Get
        Set(value As String)
            myFields(cls_ItemList.cls_Field.Properties_Deal.Keywords) = value
        End Set
    End Property
    ''' <summary>
    ''' Only indexes 100 to FieldCount are examined, so fields below 100 never make a deal
    ''' non-empty. Because the threshold is 0, any examined field holding even one character makes
    ''' the deal non-empty.
    ''' </summary>
    Public ReadOnly Property IsEmpty As Boolean
        Get
            Const Minimum_Character_Count As Integer = 0
            Dim i As Integer
            Dim myResult As Boolean = True

            For i = 100 To FieldCount
                If myFields(i).Length > Minimum_Character_Count Then
                    myResult = False
                    Exit For
                End If
            Next i

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' The three journal properties go through Data, so they obey its index range check.
    ''' Journal_Add_Entry prepends new entries to whichever journal it is told to use.
    ''' </summary>
    Public Property Journal As String
        Get
            Return Data(cls_ItemList.cls_Field.Properties_Deal.Journal)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Deal.Journal) = value
        End Set
    End Property
    Public Property Journal1 As String
        Get
            Return Data(cls_ItemList.cls_Field.Properties_Deal.Journal1)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Deal.Journal1) = value
        End Set
    End Property
    Public Property Journal2 As String
        Get
            Return Data(cls_ItemList.cls_Field.Properties_Deal.Journal2)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Deal.Journal2) = value
        End Set
    End Property
    ''' <summary>
    ''' An empty name reads as the text "None" here, while Data and IndexLetter still see the empty
    ''' field.
    ''' </summary>
    Public Property Name As String
        Get
            If String.IsNullOrEmpty(myFields(cls_ItemList.cls_Field.Properties_Deal.Name)) Then
                Return "None"
            End If
            Return Data(cls_ItemList.cls_Field.Properties_Deal.Name)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Deal.Name) = value
        End Set
    End Property
    Public Property Progress As Integer
        Get
            ' A trailing percent sign is tolerated, so "40%" reads as 40. Non-numeric text reads
            ' as 0.
            Dim myProgress As Integer = 0, myString As String
            myString = Replace(Data(cls_ItemList.cls_Field.Properties_Deal.Progress), "%", "")
            If IsNumeric(myString) Then myProgress = CInt(myString)
            Return myProgress
        End Get
        Set(value As Integer)
            ' Only values from 1 to 100 are kept; any other value is written as "0%". For example,
            ' 150 is stored as "0%" and 40 as "40%".
            Dim newProgress As Integer = 0
            If value > 0 And value <= 100 Then
                newProgress = value
            End If
            Data(cls_ItemList.cls_Field.Properties_Deal.Progress) = newProgress.ToString + "%"
        End Set
    End Property
    ''' <summary>
    ''' Works on the raw field text. "1" gives "1 Star", "2" to "5" give forms such as "3 Stars",
    ''' and anything else, including "0" or blank, gives "Not Rated".
    ''' </summary>
    Public Function RatingDescription() As String
        Dim tRating As String = myFields(cls_ItemList.cls_Field.Properties_Deal.Rating)
        Dim tS As String = "Not Rated"
        Select Case tRating
            Case "1"
                tS = "1 Star"
            Case "2", "3", "4", "5"
                tS = tRating + " Stars"
        End Select
        Return tS
    End Function
    Public Property Rating As Integer
        Get
            ' Numeric text is converted implicitly, so a stored "3" returns 3.
            Dim myRating As Integer = 0
            ' myRating generates int32 zero if blank
            If IsNumeric(Data(cls_ItemList.cls_Field.Properties_Deal.Rating)) Then myRating = Data(cls_ItemList.cls_Field.Properties_Deal.Rating)
            Return myRating
        End Get
        Set(value As Integer)
            Dim myRating As Integer = 0
            ' Values outside 0 to 5 are stored as "0", so setting 7 leaves the deal unrated.
            If value >= 0 And value <= 5 Then myRating = value
            Data(cls_ItemList.cls_Field.Properties_Deal.Rating) = myRating.ToString
        End Set
    End Property
    ''' <summary>
    ''' Builds the revenue, timing and other-property block from computed values, not raw fields.
    ''' Only the first Summary_Line call receives IsFirstLine; every later call passes False.
    ''' </summary>
    Public ReadOnly Property PropertyString(Optional ByVal IsFirstLine As Boolean = True) As String
        Get
            Dim Msg As String

            Msg = g.Summary_Line("Revenue", IsFirstLine)
            Msg &= g.Summary_Line("Revenue", FormatCurrency(Revenue, 2), False)
            Msg &= g.Summary_Line("Probability", ProbabilityString, False)
            Msg &= g.Summary_Line("Weighted", FormatCurrency(RevenueWeighted), False)
            Msg &= g.Summary_Line("Timing", False)
            Msg &= g.Summary_Line("Due", DaysUntilClosingString, False)
            Msg &= g.Summary_Line("Expected Date", Data_Formatted(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate), False)
            Msg &= g.Summary_Line("Created", Data_Formatted(cls_ItemList.cls_Field.Properties_Deal.Created), False)
            Msg &= g.Summary_Line("Age", AgeInDays.ToString & " days", False)
            Msg &= g.Summary_Line("Modified", LastModified.ToShortDateString, False)
            Msg &= g.Summary_Line("Other Properties", False)
            Msg &= g.Summary_Line("Progress", Progress.ToString & "%", False)
            Msg &= g.Summary_Line("Rating", Rating.ToString, False)
            Msg &= g.Summary_Line("Probability", ProbabilityString, False)
            Msg &= g.Summary_Line("Owner", SalesOwner, False)

            Return Msg
        End Get
    End Property
    ''' <summary>
    ''' Plain-text summary with one line per value. _Add_Line_2_Summary drops any value that is
    ''' empty, so absent fields leave no line.
    ''' </summary>
    Public Overloads ReadOnly Property Summary(Optional ByVal ShortVersion As Boolean = False) As String
        Get
            Dim Msg As String = ""

            ' The short form prints the name without its label; the appointment tooltips use this
            ' form.
            If ShortVersion Then
                Msg = _Add_Line_2_Summary("", Data(cls_ItemList.cls_Field.Properties_Deal.Name))
            Else
                Msg = _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Name), Data(cls_ItemList.cls_Field.Properties_Deal.Name))
            End If
            Msg &= _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate), Data_Formatted(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate))

            ' Next step and next date are shown only when a real next date is stored. The Date
            ' value becomes text through implicit conversion when it is passed in.
            If HasNextStepDate Then
                Msg &= _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.NextStep), NextStep)
                Msg &= _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.NextDate), NextDate)
            End If

            ' Revenue is passed as Decimal text. The currency formatting in _Add_Line_2_Summary
            ' applies only when the template label is exactly "Revenue".
            Msg &= _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Revenue), Revenue)
            Msg &= _Add_Line_2_Summary(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Probability), ProbabilityString)
            Msg &= _Add_Line_2_Summary("Age", AgeString)

            Return Msg
        End Get
    End Property
    ''' <summary>
    ''' Emits the heading, the name, the link count and one line per link. The PropertyString block
    ''' follows with IsFirstLine False, so it continues the same output.
    ''' </summary>
    Public Overloads ReadOnly Property Summary_Html(Optional ByVal IsFirstLine As Boolean = True) As String
        Get
            Dim Msg As String

            Msg = g.Summary_Line("Deal", IsFirstLine)
            Msg &= g.Summary_Line("Name", Name, False)
            Msg &= g.Summary_Line("Links", False)
            Msg &= g.Summary_Line("Links", Links.Count.ToString, False)
            If Links.Count > 0 Then
                Dim tLink As cls_Link
                For Each tLink In Links
                    Msg &= g.Summary_Line(tLink.Type.ToString, tLink.Description, False)
                Next
            End If
            Msg &= Me.PropertyString(False)

            Return Msg
        End Get
    End Property
    ''' <summary>
    ''' Empty data returns empty text, which drops the line. The title "Journal" gets a banner,
    ''' "Revenue" is formatted as currency, an empty title prints the data alone, and any other
    ''' title prints "title: data". If formatting throws, for example on non-numeric revenue text,
    ''' only that line is dropped and the rest of the summary is still built.
    ''' </summary>
    Private Function _Add_Line_2_Summary(ByVal title As String, ByVal Data As String) As String
        Dim tMsg As String = ""

        If Data.Length > 0 Then
            Try
                If title = "Journal" Then
                    tMsg = " :: :: :: :: :: :: :: :: :: :: ::  JOURNAL :: :: :: :: :: :: :: :: :: :: ::  " & vbCrLf & Data & vbCrLf
                ElseIf title = "Revenue" Then
                    tMsg = title & ": " & FormatCurrency(Data) & vbCrLf
                Else
                    If title.Length = 0 Then
                        tMsg = Data & vbCrLf
                    Else
                        tMsg = title & ": " & Data & vbCrLf
                    End If
                End If
            Catch ex As Exception
                tMsg = ""
            End Try

        End If
        Return tMsg
    End Function


    ''' <summary>
    ''' Returns the first character of the raw name field, or "None" when the name is empty. The
    ''' "None" fallback in Name is not used here.
    ''' </summary>
    Public ReadOnly Property IndexLetter As String
        Get
            Dim str As String = "None"

            If myFields(cls_ItemList.cls_Field.Properties_Deal.Name).Length > 0 Then
                str = Left(myFields(cls_ItemList.cls_Field.Properties_Deal.Name), 1)
            End If
            Return str
        End Get
    End Property
    ''' <summary>
    ''' The fiscal year, quarter, month and day properties each take the booking day and pass it to
    ''' g.Settings.FY_Year. Without a booking date, they pass the default Date value.
    ''' </summary>
    Public ReadOnly Property FY_BookingYear As Integer
        Get
            Dim myResult As Integer = 0
            Dim tDate As Date

            tDate = BookingDate(cls_Opportunity.BookingDateType.Day)
            myResult = g.Settings.FY_Year.Year_Is(tDate)

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' A quarter of 0 or less is reported as "No Booking Date". Otherwise the result is "FY", the
    ''' year, ", Q" and the quarter.
    ''' </summary>
    Public ReadOnly Property FY_BookingQuarterString As String
        Get
            Dim Quarter As Integer = FY_BookingQuarter
            Dim myResult As String = "No Booking Date"
            If Quarter > 0 Then myResult = "FY" & FY_BookingYear.ToString & ", Q" & Quarter.ToString
            Return myResult
        End Get
    End Property
    Public ReadOnly Property FY_BookingQuarter As Integer
        Get
            Dim myResult As Integer = 0
            Dim tDate As Date

            tDate = BookingDate(cls_Opportunity.BookingDateType.Day)
            myResult = g.Settings.FY_Year.Quarter_Is(tDate)

            Return myResult
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonthString As String
        Get
            Dim myMonth As Integer
            Dim myResult As String = "No Booking Date"

            myMonth = FY_BookingMonth

            ' The month is padded to two digits, so month 7 gives "FY", the year, then ", 07".
            If myMonth > 0 Then
                myResult = "FY" & FY_BookingYear.ToString & ", " & Format(myMonth, "00")
            End If
            Return myResult
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonth As Integer
        Get
            Dim myResult As Integer = 0
            Dim tDate As Date

            tDate = BookingDate(cls_Opportunity.BookingDateType.Day)
            myResult = g.Settings.FY_Year.Month_Is(tDate)

            Return myResult
        End Get
    End Property
    Public ReadOnly Property FY_BookingDay As Integer
        Get
            Dim myResult As Integer = 0
            Dim tDate As Date

            tDate = BookingDate(cls_Opportunity.BookingDateType.Day)
            myResult = g.Settings.FY_Year.Day_Is(tDate)

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' Today and tomorrow are shown with their dates. Negative counts read as overdue: -1 is
    ''' singular, and -5 is shown as "5 days overdue".
    ''' </summary>
    Public ReadOnly Property DaysUntilClosingString As String
        Get
            Dim MyString As String = "Unknown"
            Dim DueTime As Integer
            DueTime = DaysUntilClosing

            Select Case DueTime

                Case 0
                    MyString = "Expected today (" & Now.ToShortDateString & ")"

                Case 1
                    MyString = "Expected tomorrow (" & DateAdd(DateInterval.Day, 1, Now).ToShortDateString & ")"

                Case Is > 1
                    MyString = DueTime.ToString & " days until closing"

                Case -1
                    MyString = "One day overdue"

                Case Is < -1
                    MyString = (DueTime * -1).ToString & " days overdue"

            End Select

            Return MyString
        End Get
    End Property
    ''' <summary>
    ''' Counts calendar days from today to the booking day; the count is positive when the date lies
    ''' ahead. DateDiff treats DayOfYear like Day. With no booking date, BookingDate returns the
    ''' default year-1 date, so the count is a large negative number and the deal reads as long
    ''' overdue. Only an ArgumentException is turned into 0.
    ''' </summary>
    Public ReadOnly Property DaysUntilClosing As Integer
        Get
            Dim myResult As Integer = 0
            Dim tDate As Date

            Try
                tDate = BookingDate(cls_Opportunity.BookingDateType.Day)
                myResult = DateDiff(DateInterval.DayOfYear, Date.Today, tDate)
            Catch ex As ArgumentException
                myResult = 0
            End Try

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' Uses the deal's age in days. A count of 1 gives "Active: 1 day"; every other count,
    ''' including 0, is plural.
    ''' </summary>
    Public ReadOnly Property SalesCycleDaysString As String
        Get
            Dim myNumber As Integer = SalesCycleDays
            Const Leading_String As String = "Active: "
            Dim myString As String

            If myNumber = 1 Then
                myString = Leading_String & "1 day"
            Else
                myString = Leading_String & myNumber.ToString & " days"
            End If
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' Always the same value as AgeInDays.
    ''' </summary>
    Public ReadOnly Property SalesCycleDays As Integer
        Get
            Dim myResult As Integer = 0
            myResult = AgeInDays
            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' Used by IsDue to choose which due check applies.
    ''' </summary>
    Public Enum DueRange
        All
        Today
        ThisWeek
        ThisMonth
    End Enum
    ''' <summary>
    ''' Returns the Boolean boxed as Object. All always gives True, and each other range delegates
    ''' to the matching IsDue property.
    ''' </summary>
    Public ReadOnly Property IsDue(ByVal TimePeriod As DueRange) As Object
        Get
            Dim myResult As Boolean = False

            Select Case TimePeriod
                Case cls_Opportunity.DueRange.All
                    myResult = True
                Case cls_Opportunity.DueRange.ThisMonth
                    myResult = IsDueThisMonth
                Case cls_Opportunity.DueRange.ThisWeek
                    myResult = IsDueThisWeek
                Case cls_Opportunity.DueRange.Today
                    myResult = IsDueToday
            End Select

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' Compares dates only and ignores the time of day on both sides.
    ''' </summary>
    Public ReadOnly Property IsDueToday As Boolean
        Get
            Dim IsDue As Boolean = False
            Dim ThisDate As Date

            ThisDate = Now
            If ThisDate.Date = BookingDate(cls_Opportunity.BookingDateType.Day).Date Then
                IsDue = True
            End If

            Return IsDue
        End Get
    End Property
    ''' <summary>
    ''' The month comes from the booking day and the year from the first day of its year, which is
    ''' the same calendar year. Both must equal the current month and year. Without a booking date
    ''' the year is 1, so this never matches.
    ''' </summary>
    Public ReadOnly Property IsDueThisMonth As Boolean
        Get
            Dim IsDue As Boolean = False
            Dim MyMonth As Integer
            Dim MyYear As Integer
            Dim ThisMonth As Integer
            Dim ThisYear As Integer

            MyMonth = DatePart(DateInterval.Month, Now)
            MyYear = DatePart(DateInterval.Year, Now)
            ThisMonth = DatePart(DateInterval.Month, BookingDate(cls_Opportunity.BookingDateType.Day))
            ThisYear = DatePart(DateInterval.Year, BookingDate(cls_Opportunity.BookingDateType.Year))

            If MyMonth = ThisMonth And MyYear = ThisYear Then
                IsDue = True
            End If

            Return IsDue
        End Get
    End Property
    ''' <summary>
    ''' Week numbers come from DatePart with its default first day of week and first week of year.
    ''' The calendar years must also match.
    ''' </summary>
    Public ReadOnly Property IsDueThisWeek As Boolean
        Get
            Dim IsDue As Boolean = False
            Dim MyWeek As Integer
            Dim MyYear As Integer
            Dim ThisWeek As Integer
            Dim ThisYear As Integer

            MyWeek = DatePart(DateInterval.WeekOfYear, Now)
            MyYear = DatePart(DateInterval.Year, Now)
            ThisWeek = DatePart(DateInterval.WeekOfYear, BookingDate(cls_Opportunity.BookingDateType.Day))
            ThisYear = DatePart(DateInterval.Year, BookingDate(cls_Opportunity.BookingDateType.Year))

            If MyWeek = ThisWeek And MyYear = ThisYear Then
                IsDue = True
            End If

            Return IsDue
        End Get
    End Property
    ''' <summary>
    ''' ProbabilityValue is a fraction, so 0.25 formats as "25%" with no decimals.
    ''' </summary>
    Public ReadOnly Property ProbabilityString As String
        Get
            Return FormatPercent(ProbabilityValue, 0)
        End Get
    End Property
    Public Property NextStep As String
        Get
            Return Data(cls_ItemList.cls_Field.Properties_Deal.NextStep)
        End Get
        Set(value As String)
            Data(cls_ItemList.cls_Field.Properties_Deal.NextStep) = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the default Date when the field does not parse as a date. HasNextStepDate tells that
    ''' default apart from a real value.
    ''' </summary>
    Public Property NextDate As Date
        Get
            Dim str As String
            Dim resu As Date = New Date
            str = myFields(cls_ItemList.cls_Field.Properties_Deal.NextDate)
            If IsDate(str) Then
                resu = DateAndString.String2Date(str)
            End If
            Return resu
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Deal.NextDate) = DateAndString.Date2String(value, False)
        End Set
    End Property
    ''' <summary>
    ''' False for empty text, unparsable text, or text that parses to the default date. Summary uses
    ''' this to skip the next-step lines.
    ''' </summary>
    Public ReadOnly Property HasNextStepDate As Boolean
        Get
            Dim str As String = Data(cls_ItemList.cls_Field.Properties_Deal.NextDate)
            If String.IsNullOrEmpty(str) Then Return False
            If IsDate(str) Then
                Dim tDate As Date = DateAndString.String2Date(str)
                If tDate = New Date Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Checks the text rather than the parsed value. The default date is recognised only when
    ''' written in exactly this form; any other parsable text counts as a booking date.
    ''' </summary>
    Public ReadOnly Property HasBookingDate As Boolean
        Get
            Dim str As String = Data(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate)
            If String.IsNullOrEmpty(str) Then Return False
            If IsDate(str) Then
                If str = "0001-01-01T00:00:00" Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End Get
    End Property
    Public Property Lost As Boolean
        Get
            Dim myResult As Boolean = True
            Dim myProbability As Double = 0, myString As String

            ' Lost and Won are read from the probability field 102, not from the status field 217.
            ' A value of 0 or unreadable text means Lost. Only 100 or more means Won. Values from
            ' 1 to 99 are neither lost nor won.
            myString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Probability))

            If IsNumeric(myString) Then
                If CInt(myString) > 0 Then myResult = False
            End If
            Return myResult
        End Get
        Set(value As Boolean)
            ' Setting Lost to True writes "0". Setting it to False writes "100", which Won then
            ' reads as True.
            myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = "0"
            If Not value Then myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = "100"
        End Set
    End Property
    Public Property Won As Boolean
        Get
            Dim myResult As Boolean = False
            Dim myProbability As Double = 0, myString As String

            ' The digits of the probability text must exceed 99, so "100" counts as won and "99"
            ' does not.
            myString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Probability))
            If IsNumeric(myString) Then
                If CInt(myString) > 99 Then myResult = True
            End If

            Return myResult
        End Get
        Set(value As Boolean)
            ' True writes "100" and False writes "0", so clearing Won also makes Lost read True.
            myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = "0"
            If value Then myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = "100"
        End Set
    End Property
    Public ReadOnly Property IsClosed_And_Won As Boolean
        Get
            If IsClosed Then
                Dim myString As String = Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion)
                ' The match is a case-insensitive substring search on status field 217. It is
                ' independent of the Won property.
                If InStr(myString.ToLower, "won") > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property IsClosed_And_Lost As Boolean
        Get
            ' Uses the same test as IsClosed_And_Won, with "lost". A closed status naming neither
            ' word, such as "Postponed", gives False from both properties.
            If IsClosed Then
                Dim myString As String = Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion)
                If InStr(myString.ToLower, "lost") > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' An empty status means open, and any status containing "open" in any case also means open.
    ''' Every other text means closed, so "Postponed" is closed and "Open/Engaged" is open.
    ''' </summary>
    Public ReadOnly Property IsClosed As Boolean
        Get
            Dim myString As String = Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion)
            If myString.Length > 0 Then
                If InStr(myString.ToLower, "open") > 0 Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property IsPastDue As Boolean
        Get
            ' The booking day at midnight is compared with 23:59:59 today, so a deal expected
            ' today already counts as past due. Closed deals never count as past due.
            Dim ThisDate As Date = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

            If HasBookingDate And BookingDate(cls_Opportunity.BookingDateType.Day).Date < ThisDate Then
                If IsClosed Then Return False
                Return True
            Else
                Return False
            End If
        End Get
    End Property


#Region " Product Info "

    ''' <summary> Product Name or Service Name </summary>
    Public Property Product As String
        Get
            Return myFields(cls_ItemList.cls_Field.Properties_Deal.Product)
        End Get
        Set(value As String)
            ' Writes the product name straight into the field array; an exception leaves the field
            ' empty.
            Try
                myFields(cls_ItemList.cls_Field.Properties_Deal.Product) = value
            Catch ex As Exception
                myFields(cls_ItemList.cls_Field.Properties_Deal.Product) = ""
            End Try
        End Set
    End Property
    ''' <summary> Unit Quantity </summary>
    Public Property Quantity As Decimal
        Get
            Dim myQuantity As Decimal = 0
            If IsNumeric(myFields(cls_ItemList.cls_Field.Properties_Deal.Quantity)) Then
                myQuantity = CInt(myFields(cls_ItemList.cls_Field.Properties_Deal.Quantity))
            End If
            Return myQuantity
        End Get
        Set(value As Decimal)
            Try
                ' The quantity is written as text; on an exception the field becomes "0".
                myFields(cls_ItemList.cls_Field.Properties_Deal.Quantity) = value.ToString
            Catch ex As Exception
                myFields(cls_ItemList.cls_Field.Properties_Deal.Quantity) = "0"
            End Try
        End Set
    End Property
    Public Property Discount As Double
        Get
            Dim myString As String
            Dim myResult As Double = 0

            ' Returns the number as stored, whether it was written as 15 or as 0.15.
            ' RevenueDiscount decides which scale applies.
            myString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Discount))
            If IsNumeric(myString) Then
                myResult = myString
            End If
            Return myResult
        End Get
        Set(value As Double)
            Try
                myFields(cls_ItemList.cls_Field.Properties_Deal.Discount) = value.ToString
            Catch ex As Exception
                myFields(cls_ItemList.cls_Field.Properties_Deal.Discount) = "0"
            End Try
        End Set
    End Property
    Public Property Price As Decimal
        Get
            Dim myPrice As Decimal = 0
            If IsNumeric(myFields(cls_ItemList.cls_Field.Properties_Deal.Price)) Then
                ' Numeric price text is converted to Decimal implicitly; any other text gives 0.
                myPrice = myFields(cls_ItemList.cls_Field.Properties_Deal.Price)
            End If
            Return myPrice
        End Get
        Set(value As Decimal)
            Try
                myFields(cls_ItemList.cls_Field.Properties_Deal.Price) = value.ToString
            Catch ex As Exception
                myFields(cls_ItemList.cls_Field.Properties_Deal.Price) = "0"
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Reads the same field as BookingDate. Returns the default Date when the text is not a date.
    ''' </summary>
    Public Property ExpectedDate As Date
        Get
            Dim tDate As Date = New Date
            If IsDate(myFields(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate)) Then
                tDate = DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate))
            End If
            Return tDate
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate) = DateAndString.Date2String(value, False)
        End Set
    End Property

#End Region


    ''' <summary>
    ''' The periods to which BookingDate can round the expected date down. All has no case there, so
    ''' it yields the default Date.
    ''' </summary>
    Public Enum BookingDateType
        Day
        Week
        Month
        Quarter
        Year
        All
    End Enum
    ''' <summary>
    ''' Parses the expected-date field and rounds it down to the start of the requested period.
    ''' Unparsable, missing or default dates return the default Date, which HasBookingDate and the
    ''' due checks treat as no date.
    ''' </summary>
    Public ReadOnly Property BookingDate(ByVal period As BookingDateType) As Date
        Get

            Dim tMonth As Integer
            Dim tDate As Date = New Date

            If IsDate(myFields(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate)) = False Then
                ' Nothing - null field
            Else
                Dim DateValue As Date
                Try
                    DateValue = DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate))
                Catch ex As Exception
                    Exit Property
                End Try
                ' A stored default date is treated the same as no date at all.
                If DateValue = New Date Then Exit Property

                Select Case period

                    Case BookingDateType.Day
                        tDate = DateValue

                    Case BookingDateType.Month
                        ' First day of this month
                        tDate = DateAdd(DateInterval.Day, -DateValue.Day + 1, DateValue)

                    Case BookingDateType.Quarter
                        ' First day of this quarter
                        tMonth = 0
                        Select Case DateValue.Month
                            Case 1, 2, 3
                                tMonth = 0
                            Case 4, 5, 6
                                tMonth = 1
                            Case 7, 8, 9
                                tMonth = 2
                            Case 10, 11, 12
                                tMonth = 3
                        End Select
                        ' The quarter index 0 to 3 is added to January 1 of the same year. A date
                        ' in August (month 8) gives index 2, so the result is July 1.
                        Dim newNow As Date = DateAdd(DateInterval.Day, -DateValue.DayOfYear + 1, DateValue)
                        tDate = DateAdd(DateInterval.Quarter, tMonth, newNow)

                    Case BookingDateType.Week
                        ' Last Sunday
                        tDate = DateAdd(DateInterval.Day, -DateValue.DayOfWeek, DateValue)

                    Case BookingDateType.Year
                        ' First day of this year
                        tDate = DateAdd(DateInterval.Day, -DateValue.DayOfYear + 1, DateValue)

                End Select
            End If

            Return tDate

        End Get
    End Property
    ''' <summary>
    ''' Price times quantity, where a blank, zero or negative quantity counts as 1. Price 250 with
    ''' quantity 4 gives 1000; with a blank quantity it gives 250. Any conversion failure gives 0.
    ''' </summary>
    Public ReadOnly Property RevenueGross As Decimal
        Get
            Dim myRevenueGross As Decimal = 0
            Dim thePrice As Decimal = 0, theQuantity As Decimal = 0
            Dim myPriceString As String, myQuantityString As String

            Try
                myPriceString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Price))
                myQuantityString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Quantity))

                If IsNumeric(myPriceString) Then
                    thePrice = CDec(myPriceString)
                End If
                If IsNumeric(myQuantityString) Then
                    theQuantity = CDec(myQuantityString)
                End If

                If theQuantity <= 0 Then theQuantity = 1

                myRevenueGross = thePrice * theQuantity
                ' Do not allow negative results
                If myRevenueGross < 0 Then myRevenueGross = 0

            Catch ex As Exception
                myRevenueGross = 0
            End Try

            Return myRevenueGross

        End Get
    End Property
    ''' <summary>
    ''' Applies the discount rate to the gross. Rates above 100 or below 0 become 0, rates above 1
    ''' are taken as percentages, and rates up to 1 are used as fractions. For example, 15 becomes
    ''' 0.15, so a gross of 1000 gives a discount of 150.
    ''' </summary>
    Public ReadOnly Property RevenueDiscount() As Decimal
        Get

            Dim myDiscount As Double, myDiscountString As String
            Dim theSale As Decimal, theDiscount As Decimal = 0

            theSale = RevenueGross

            ' No gross means no discount, so the discount text is not parsed at all.
            If theSale = 0 Then Return theDiscount

            myDiscount = 0.0

            Try
                myDiscountString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Discount))
                If String.IsNullOrEmpty(myDiscountString) Then Exit Try

                ' Val reads only the leading numeric part of the text.
                myDiscount = Val(myDiscountString)
                If myDiscount > 100 Then myDiscount = 0
                If myDiscount < 0 Then myDiscount = 0
                If myDiscount > 1 Then myDiscount = myDiscount / 100

            Catch ex As Exception

            End Try

            If myDiscount = 0 Then
                Return theDiscount
            Else
                theDiscount = theSale * myDiscount
            End If

            Return theDiscount
        End Get
    End Property
    ''' <summary>
    ''' Gross minus discount: 1000 minus 150 gives 850. The rate is clamped to the range 0 to 1 and
    ''' the gross is never negative, so this result is never negative either.
    ''' </summary>
    Public ReadOnly Property Revenue As Decimal
        Get
            Dim myRevenue As Decimal = 0
            Dim myGross As Decimal = RevenueGross
            Dim myDiscount As Decimal = RevenueDiscount

            myRevenue = myGross - myDiscount

            Return myRevenue

        End Get
    End Property
    ''' <summary>
    ''' Reads the stored percentage, clamps it to 0 through 100 and returns a fraction: "25" gives
    ''' 0.25 and "150" gives 1. Non-numeric text gives 0. The setter writes the number's text
    ''' exactly as given, with no scaling.
    ''' </summary>
    Public Property ProbabilityValue As Double
        Get
            Dim theValue As Double = 0
            Dim myString As String

            myString = cls_Shared.Digits(myFields(cls_ItemList.cls_Field.Properties_Deal.Probability))

            If IsNumeric(myString) Then
                theValue = CDbl(myString)
                If theValue < 0 Then theValue = 0
                If theValue > 100 Then theValue = 100
            End If

            Return theValue / 100
        End Get
        Set(value As Double)
            myFields(cls_ItemList.cls_Field.Properties_Deal.Probability) = value.ToString
        End Set
    End Property
    ''' <summary>
    ''' Revenue times the probability fraction: 850 at 25% gives 212.5.
    ''' </summary>
    Public ReadOnly Property RevenueWeighted As Decimal
        Get
            Dim tSale As Decimal = Revenue
            Dim tWeight As Decimal = 0

            If ProbabilityValue > 0 Then
                tWeight = tSale * ProbabilityValue
            End If

            Return tWeight
        End Get
    End Property
    ''' <summary>
    ''' Whole days since creation, computed from minutes with integer division by 1440, so 2879
    ''' minutes is still 1 day. Reading DateCreated stamps a missing creation date with the current
    ''' time, which makes the age 0.
    ''' </summary>
    Public ReadOnly Property AgeInDays As Integer
        Get
            Dim myResult As Integer
            Dim myDuration As Long

            Try
                myDuration = DateDiff(DateInterval.Minute, DateCreated, Now)
            Catch ex As ArgumentException
                myDuration = 0
            End Try

            myResult = myDuration \ 1440

            Return myResult
        End Get
    End Property
    ''' <summary>
    ''' Splits the elapsed minutes into days and hours. For example, 1500 minutes is 1 day with 60
    ''' minutes left over, which gives "1 day, 1 hour". Leftover minutes under an hour are dropped.
    ''' </summary>
    Public ReadOnly Property AgeString As String
        Get
            Dim DaysAgo As Long
            Dim HoursAgo As Long
            Dim Remainder As Long
            Dim myDays As String
            Dim myHours As String
            Dim tString As String
            Dim myDuration As Long

            Try
                myDuration = DateDiff(DateInterval.Minute, DateCreated, Now)
            Catch ex As ArgumentException
                myDuration = 0
            End Try


            DaysAgo = myDuration \ 1440
            Remainder = myDuration - (DaysAgo * 1440)
            HoursAgo = Remainder \ 60
            Remainder = Remainder - (HoursAgo * 60)

            myDays = DaysAgo.ToString & " days"
            If DaysAgo = 0 Then myDays = ""
            If DaysAgo = 1 Then myDays = DaysAgo.ToString & " day"

            myHours = HoursAgo.ToString & " hours"
            If HoursAgo = 0 Then myHours = ""
            If HoursAgo = 1 Then myHours = "1 hour"

            ' The sum is zero only when no whole minute has passed.
            If (DaysAgo + HoursAgo + myDuration) = 0 Then
                Return "New Sales Opportunity"
            End If

            ' Hours are appended only when present, with a comma only if days were written first.
            tString = myDays
            If HoursAgo > 0 Then
                If tString.Length > 0 Then tString &= ", "
                tString &= myHours
            End If

            Return tString

        End Get
    End Property
    ''' <summary>
    ''' The per-field type recorded in myFieldTypes. Every field starts as Text.
    ''' </summary>
    <Flags>
    Public Enum dataFieldType As Integer
        Text = 1
        Quantity = 2
        Price = 3
        Percentage = 4
        NotableDate = 5
        Logical = 6
        Agreement = 7
    End Enum
    ''' <summary>
    ''' There is no range check here, so an index outside 0 to 300 throws.
    ''' </summary>
    Public Property FieldType(ByVal theIndex As Integer) As dataFieldType
        Get
            Return myFieldTypes(theIndex)
        End Get
        Set(ByVal Value As dataFieldType)
            myFieldTypes(theIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' Falls back to the current time when the field is not a date, without writing anything.
    ''' Modified, by contrast, does write its fallback.
    ''' </summary>
    Public Property LastModified As Date
        Get
            Dim myDate As Date = Now
            If IsDate(Data(cls_ItemList.cls_Field.Properties_Deal.Modified)) Then
                myDate = DateAndString.String2Date(Data(cls_ItemList.cls_Field.Properties_Deal.Modified))
            End If
            Return myDate
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Deal.Modified) = DateAndString.Date2String(value, False)
        End Set
    End Property

#Region " Data Manager "

    Public ReadOnly Property Count As Integer
        Get
            '  This counts the number of REQUIRED fields
            Return 82
        End Get
    End Property
    ''' <summary>
    ''' Produces display text for one field. Indexes with special meaning are caught first, so their
    ''' template type is never consulted. Other fields are formatted by template type, as date with
    ''' time or date only, or else returned raw. Any exception, including a failing template lookup,
    ''' gives empty text for every index.
    ''' </summary>
    Public ReadOnly Property Data_Formatted(ByVal index As Integer, Optional ByVal Journals As Boolean = True) As String
        Get
            Dim MyVal As String = ""

            If index < 1 Or index > FieldCount Then
                Return ""
            End If

            Try
                Dim tField As cls_FieldProperty
                tField = g.Deal_Template.FieldProperties(index.ToString)

                If index = 110 Then
                    ' Special handling for Links
                    MyVal = Links_To_FormattedString()
                ElseIf index = 100 Then
                    ' Special handling for Revenue
                    MyVal = FormatCurrency(Revenue, 2)
                ElseIf index = 105 Then
                    ' Special handling of price data type (from cls_FieldProperty)
                    Dim PriceString As String = "0"
                    ' Non-numeric price text leaves the Try with MyVal still empty.
                    PriceString = cls_Shared.Digits(myFields(index))
                    If IsNumeric(PriceString) = False Then Exit Try
                    Dim myPrice As Decimal = CDec(PriceString)
                    MyVal = FormatCurrency(myPrice, 2)
                ElseIf index = 106 Then
                    ' Special handling of quantity data type (from cls_FieldProperty)
                    Dim myString As String = "0"
                    myString = cls_Shared.Digits(myFields(index))
                    If IsNumeric(myString) = False Then Exit Try
                    Dim myQuantity As Double = CDbl(myString)
                    MyVal = FormatNumber(myQuantity)
                ElseIf index = 6 Then
                    ' Special handling of progress data type (from cls_FieldProperty)
                    MyVal = FormatPercent((Progress / 100), 0)
                ElseIf index = 102 Then
                    ' Special handling of probability data type (from cls_FieldProperty)
                    MyVal = ProbabilityString
                ElseIf tField.Type = cls_FieldProperty.TypeOfField.DateAndTime Then
                    MyVal = ""
                    If IsDate(myFields(index)) = False Then Exit Try
                    MyVal = DateAndString.DateStringFormatted(myFields(index), "g")
                ElseIf tField.Type = cls_FieldProperty.TypeOfField.DateField Then
                    MyVal = ""
                    If IsDate(myFields(index)) = False Then Exit Try
                    MyVal = DateAndString.DateStringFormatted(myFields(index), "d")
                ElseIf index = 109 Or index = 104 Or index = 108 Then
                    ' Special handling for Deal_Journal  - Can flip this value to disable for faster performance when working with other business units.
                    If Journals Then MyVal = Replace(myFields(index), vbCrLf, " ")
                ElseIf index = 107 Then
                    ' The stored discount is divided by 100 before percent formatting, so 15 is
                    ' shown as 15 percent. The -1 digit count uses the regional default number of
                    ' decimals.
                    MyVal = FormatPercent(Discount / 100, -1)
                ElseIf index = 133 Then
                    ' Keywords are displayed as a comma-separated list.
                    MyVal = Replace(KeyWords, "^", ", ")
                ElseIf index = 5 Then
                    MyVal = RatingDescription()
                Else
                    MyVal = myFields(index)
                End If

            Catch ex As Exception
                MyVal = ""
            End Try

            Return MyVal

        End Get
    End Property
    Public ReadOnly Property DataFormatted(ByVal Index As Integer, Optional ByVal Journals As Boolean = True) As String
        Get
            Return Data_Formatted(Index, Journals)
        End Get
    End Property
    ''' <summary>
    ''' The field names of the item-list format, valued from cls_ItemList.cls_Field.Properties_Deal
    ''' so that the indexes agree. Every field a deal stores under its own number is written under
    ''' one of these names: rating and progress travel in the item itself, and quantity, the two
    ''' journals and the next date go under the names the format has left over.
    ''' </summary>
    ''' <summary>
    ''' The state of a deal as the deal editor's status menu names it. It is kept in the status field
    ''' 217: Won and Lost close the deal (and set the probability), Postponed closes it without either,
    ''' and the open states are written "Open/..." so that IsClosed reads them as open.
    ''' </summary>
    Public Enum OpportunityState
        Won = 0
        Lost = 1
        Postponed = 2
        Engaged = 3
        Unknown = 4
        Contract = 5
    End Enum
    ''' <summary>
    ''' The getter checks the status text against each state name in declaration order and returns
    ''' the first one it contains. "Open/Contract" gives Contract, and text naming no state gives
    ''' Unknown. Because Won comes first, a status containing both "won" and "lost" reads as Won.
    ''' </summary>
    Public Property State() As OpportunityState
        Get
            Dim Status As String = Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion).ToLower
            For Each Value As OpportunityState In [Enum].GetValues(GetType(OpportunityState))
                If InStr(Status, Value.ToString.ToLower) > 0 Then Return Value
            Next
            Return OpportunityState.Unknown
        End Get
        Set(ByVal value As OpportunityState)
            ' Won and Lost also rewrite the probability through the Won and Lost setters. Engaged,
            ' Unknown and Contract are stored as "Open/" plus the name, so IsClosed stays False
            ' for them.
            Select Case value
                Case OpportunityState.Won
                    Won = True
                    Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion) = "Won"
                Case OpportunityState.Lost
                    Lost = True
                    Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion) = "Lost"
                Case OpportunityState.Postponed
                    Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion) = "Postponed"
                Case Else
                    Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion) = "Open/" & value.ToString
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Each member takes the index of a Properties_Deal field, so a member cast to Integer can be
    ''' passed straight to Data.
    ''' </summary>
    Public Enum DealField
        Name = cls_ItemList.cls_Field.Properties_Deal.Name
        DateCreated = cls_ItemList.cls_Field.Properties_Deal.Created
        DateModified = cls_ItemList.cls_Field.Properties_Deal.Modified
        SalesOwner = cls_ItemList.cls_Field.Properties_Deal.Owner
        ExpectedCloseDate = cls_ItemList.cls_Field.Properties_Deal.ExpectedDate
        LikelyHood = cls_ItemList.cls_Field.Properties_Deal.Probability
        Description = cls_ItemList.cls_Field.Properties_Deal.Product
        Notes = cls_ItemList.cls_Field.Properties_Deal.Journal
        Amount = cls_ItemList.cls_Field.Properties_Deal.Price
        WebUrl = cls_ItemList.cls_Field.Properties_Deal.Quantity
        Percent = cls_ItemList.cls_Field.Properties_Deal.Discount
        ContactName = cls_ItemList.cls_Field.Properties_Deal.Journal1
        Company = cls_ItemList.cls_Field.Properties_Deal.Journal2
        Links = cls_ItemList.cls_Field.Properties_Deal.Links
        IsClosed = cls_ItemList.cls_Field.Properties_Deal.NextDate
        Stage = cls_ItemList.cls_Field.Properties_Deal.NextStep
        Status = cls_ItemList.cls_Field.Properties_Deal.Conclusion
        Keywords = cls_ItemList.cls_Field.Properties_Deal.Keywords
    End Enum
    ''' <summary>
    ''' Indexes outside 1 to FieldCount read as empty text. Links and Revenue are never read from
    ''' the array: Links is rebuilt from the collection and Revenue is recomputed on each read.
    ''' </summary>
    Public Property Data(ByVal Index As Integer) As String
        Get

            Dim MyVal As String = ""

            If Index < 1 Or Index > FieldCount Then
                Return ""
            End If

            If Index = cls_ItemList.cls_Field.Properties_Deal.Links Then ' cls_DEAL_BASE.field_links
                ' Convert XMLtag ... Links... to string output
                MyVal = Links_To_String()

            ElseIf Index = cls_ItemList.cls_Field.Properties_Deal.Revenue Then ' cls_DEAL_BASE.field_Revenue
                ' Special handling for Revenue
                MyVal = Revenue.ToString

            Else
                MyVal = myFields(Index)

            End If

            Return MyVal

        End Get
        Set(value As String)
            ' Out-of-range writes are ignored. A Links write is parsed into the collection and
            ' added to the links already there. A Revenue write lands in the array, but the getter
            ' keeps returning the computed value.
            If Index > 0 And Index <= FieldCount Then
                If Index = cls_ItemList.cls_Field.Properties_Deal.Links Then
                    ' Reconstitute Links collection from string value
                    Links_From_String(value)
                Else
                    myFields(Index) = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Sort key for one field. Date text is rewritten in sortable form, and Links and Revenue are
    ''' computed as in Data. Ordinary fields yield empty text when g is not set.
    ''' </summary>
    Public ReadOnly Property DataKey(ByVal theIndex As Integer) As String
        Get
            Dim myString As String = ""
            If theIndex > 0 And theIndex <= FieldCount Then
                If theIndex = cls_ItemList.cls_Field.Properties_Deal.Links Then
                    ' Special handling for Links
                    myString = Links_To_String()
                ElseIf theIndex = cls_ItemList.cls_Field.Properties_Deal.Revenue Then
                    ' Special handling for Revenue
                    myString = Revenue.ToString
                ElseIf Not IsNothing(g) Then
                    myString = myFields(theIndex)
                    If IsDate(myFields(theIndex)) Then myString = DateAndString.DateStringSortable(myFields(theIndex))
                End If
            End If
            Return myString
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Reading a field that is not a date stamps it with the current time and returns that time, so
    ''' this getter can change the data.
    ''' </summary>
    Public Property DateCreated As Date
        Get
            Dim tString As String = myFields(cls_ItemList.cls_Field.Properties_Deal.Created)
            If IsDate(tString) Then
                Return DateAndString.String2Date(tString)
            Else
                myFields(cls_ItemList.cls_Field.Properties_Deal.Created) = DateAndString.Date2String(Now, False)
                Return Now
            End If
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Deal.Created) = DateAndString.Date2String(value, False)
        End Set
    End Property
    ''' <summary>
    ''' Follows the same read rule as DateCreated: a missing or unparsable value is replaced with
    ''' the current time and written back.
    ''' </summary>
    Public Property Modified As Date
        Get
            Dim myDate As Date
            If IsDate(myFields(cls_ItemList.cls_Field.Properties_Deal.Modified)) Then
                myDate = DateAndString.String2Date(myFields(cls_ItemList.cls_Field.Properties_Deal.Modified))
            Else
                myFields(cls_ItemList.cls_Field.Properties_Deal.Modified) = DateAndString.Date2String(Now, False)
                Return Now
            End If
            Return myDate
        End Get
        Set(value As Date)
            myFields(cls_ItemList.cls_Field.Properties_Deal.Modified) = DateAndString.Date2String(value, False)
        End Set
    End Property
    Public Property SalesOwner As String
        Get
            Return Data(cls_ItemList.cls_Field.Properties_Deal.Owner)
        End Get
        Set(value As String)
            ' The owner name is stored through Data in the owner field.
            Data(cls_ItemList.cls_Field.Properties_Deal.Owner) = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a row for a next-step list: empty item text, an empty sub-item, the next date (blank
    ''' when it is the default), "Deal - " plus the step label, the step text and the name. Tag
    ''' carries ID, and every cell takes the template's deal colour.
    ''' </summary>
    Public Function ListViewItemNextStep() As ListViewItem
        Dim tItem As New ListViewItem
        Dim tDate As Date

        tItem.SubItems.Add("")
        tDate = NextDate
        If DateAndString.IsNotNewDate(tDate) Then
            tItem.SubItems.Add(DateAndString.DateStringFormatted(tDate, "d"))
        Else
            tItem.SubItems.Add("")
        End If
        tItem.SubItems.Add("Deal - " & g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.NextStep))
        tItem.SubItems.Add(NextStep)
        tItem.SubItems.Add(Name)
        tItem.Tag = ID
        Dim i As ListViewItem.ListViewSubItem
        For Each i In tItem.SubItems
            i.BackColor = g.Deal_Template.DealColor
        Next

        Return tItem
    End Function
    Public Function LogRecentActivityViaChanges(ByVal OldDeal As cls_Opportunity) As String
        ' Cleared before the null check, so even a call without an old copy discards earlier log
        ' text.
        LogRecentActivity = ""
        Dim i As Integer

        ' Must provide an object version of deal prior to changes in order to compute changed items
        If IsNothing(OldDeal) Then Return LogRecentActivity

        ' Compares each field through Data against the copy taken before editing. Journal changes
        ' are only named, Modified is skipped, and other changes show the new value. The result
        ' reads like "Changes: Probability: 100 Journal changed.", in index order.
        For i = 1 To FieldCount
            If Data(i) <> OldDeal.Data(i) Then
                Select Case i
                    Case cls_ItemList.cls_Field.Properties_Deal.Journal, cls_ItemList.cls_Field.Properties_Deal.Journal1, cls_ItemList.cls_Field.Properties_Deal.Journal2
                        LogRecentActivity = Trim(LogRecentActivity & " " & g.Deal_Template.Label(i) & " changed.")
                    Case cls_ItemList.cls_Field.Properties_Deal.Modified
                        ' Do not mention 'modified' in change log.
                    Case Else
                        LogRecentActivity = Trim(LogRecentActivity & " " & g.Deal_Template.Label(i) & ": " & Data(i))
                End Select
            End If
        Next
        If LogRecentActivity.Length > 0 Then LogRecentActivity = "Changes: " & LogRecentActivity
        Return LogRecentActivity

    End Function
    ''' <summary>
    ''' Empty comments fall back to LogRecentActivity, so LogRecentActivityViaChanges should run
    ''' first when logging an edit.
    ''' </summary>
    Public Function LogEntry(ByVal EventSource As String, ByVal Comments As String) As cls_LogRecord
        ' Supply a formatted log entry of the change events for this object
        If String.IsNullOrEmpty(Comments) Then Comments = LogRecentActivity
        Return New cls_LogRecord(EventSource, ID, "Deal", Name, Now, "", Comments)
    End Function
    ''' <summary>
    ''' Describes every non-empty field rather than only the changes. Journals longer than 20
    ''' characters are cut to their first 19 characters plus "...", and the journal text follows its
    ''' label with no separator.
    ''' </summary>
    Public Function LogEntry(ByVal EventSource As String) As cls_LogRecord
        ' Supply a formatted log entry of the change events for this object
        Dim tComments As String = ""
        Dim i As Integer

        For i = 1 To FieldCount
            If Not String.IsNullOrEmpty(Data(i)) Then
                Select Case i
                    Case cls_ItemList.cls_Field.Properties_Deal.Journal, cls_ItemList.cls_Field.Properties_Deal.Journal1, cls_ItemList.cls_Field.Properties_Deal.Journal2
                        Dim tJournal As String = Data(i)
                        If tJournal.Length > 20 Then tJournal = tJournal.Substring(0, 19) & "..."
                        tComments = Trim(tComments & " " & g.Deal_Template.Label(i) & tJournal)
                    Case cls_ItemList.cls_Field.Properties_Deal.Modified
                        ' Do not mention 'modified' in change log.
                    Case Else
                        tComments = Trim(tComments & " " & g.Deal_Template.Label(i) & ": " & Data_Formatted(i))
                End Select
            End If
        Next

        Return New cls_LogRecord(EventSource, ID, "Deal", Name, Now, "", tComments)

    End Function
    ''' <summary>
    ''' Scans the raw array, including slot 0, so Links and Revenue are matched only on any text
    ''' stored there, not on their computed values. InStr compares according to the module's Option
    ''' Compare setting.
    ''' </summary>
    Public Function Search(ByVal TextToFind As String) As Boolean
        Dim LeadFound As Boolean = False
        Dim myField As String
        For Each myField In myFields
            If Not String.IsNullOrEmpty(myField) Then
                If InStr(myField, TextToFind) > 0 Then
                    Return True
                End If
            End If
        Next
        Return LeadFound
    End Function

#End Region


#Region " Appointment-Tracking "
    ''' <summary>
    ''' OwnerKey values that mark which of the two appointment kinds an appointment came from.
    ''' </summary>
    Public Const AppointmentDueOwnerKey As String = "DealDue"
    Public Const AppointmentNextStepOwnerKey As String = "DealNextStep"
    ''' <summary>
    ''' Creates a fresh appointment and fills it through AppointmentDueUpdate, so new and refreshed
    ''' appointments get the same fields.
    ''' </summary>
    Public Function AppointmentDueDate() As DevComponents.Schedule.Model.Appointment
        Dim tAppointment As New DevComponents.Schedule.Model.Appointment
        AppointmentDueUpdate(tAppointment)
        Return tAppointment
    End Function
    ''' <summary>
    ''' Spans the whole booking day from midnight, so without a booking date the appointment lands
    ''' on the default year-1 date. When the expected-date label is blank, the subject uses
    ''' "Expected" alone, without the name. Revenue is appended only when positive. Tag holds ID.
    ''' </summary>
    Public Sub AppointmentDueUpdate(ByRef TheAppointment As Appointment)
        With TheAppointment
            Dim what As String = "Expected"
            If Not String.IsNullOrWhiteSpace(g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate)) Then what = g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.ExpectedDate) & " " & Name
            .Subject = "Deal " & IIf(Revenue > 0, what & ", " & FormatCurrency(Revenue), what).ToString
            .OwnerKey = AppointmentDueOwnerKey
            .Tooltip = "Deal " & what & vbCrLf & Summary(True)
            .Description = Summary(False)
            .StartTime = BookingDate(cls_Opportunity.BookingDateType.Day).Date
            .EndTime = .StartTime.AddDays(1)
            .CategoryColor = DevComponents.Schedule.Model.Appointment.CategoryOrange
            .Tag = ID
        End With
    End Sub
    Public Function AppointmentNextStep() As DevComponents.Schedule.Model.Appointment
        Dim tAppointment As New DevComponents.Schedule.Model.Appointment
        AppointmentNextStepUpdate(tAppointment)
        Return tAppointment
    End Function
    ''' <summary>
    ''' The subject is the step text (or the step label when the step is blank) followed by the
    ''' name. The start is NextDate as stored, including any time of day, and the end is one day
    ''' later.
    ''' </summary>
    Public Sub AppointmentNextStepUpdate(ByRef TheAppointment As Appointment)
        With TheAppointment
            Dim what As String = NextStep.Trim
            If String.IsNullOrWhiteSpace(what) Then
                what = g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.NextStep)
            End If
            .Subject = what & ": " & Name
            .OwnerKey = AppointmentNextStepOwnerKey
            .Tooltip = "Deal " & what & vbCrLf & Summary(True)
            .Description = Data(cls_ItemList.cls_Field.Properties_Deal.NextStep)
            .StartTime = NextDate
            .EndTime = .StartTime.AddDays(1)
            .CategoryColor = DevComponents.Schedule.Model.Appointment.CategoryPurple
            .Tag = ID
        End With
    End Sub

#End Region

    ''' <summary>
    ''' The getter packs name, progress, rating and ID into an item; an ID that is not a GUID leaves
    ''' IID unset. Progress (0 to 100) and rating (0 to 5) fit in Short. The setter goes through the
    ''' Progress and Rating setters, so out-of-range values are stored as 0, and it replaces ID with
    ''' the item's IID text.
    ''' </summary>
    Public Property Item(Optional ByVal ListName As String = "") As cls_ItemList.cls_Item
        Get
            Dim RetVal As New cls_ItemList.cls_Item
            RetVal.ListName = ListName
            RetVal.Name = Data(cls_ItemList.cls_Field.Properties_Deal.Name)
            RetVal.Type = cls_ItemList.cls_Item.ItemType.Deal
            RetVal.Progress = CShort(Progress)
            RetVal.Rating = CShort(Rating)
            Dim TheIID As Guid
            If Guid.TryParse(ID, TheIID) Then RetVal.IID = TheIID
            Return RetVal
        End Get
        Set(value As cls_ItemList.cls_Item)
            Data(cls_ItemList.cls_Field.Properties_Deal.Name) = value.Name
            Progress = value.Progress
            Rating = value.Rating
            ID = value.IID.ToString
        End Set
    End Property

    Public Previous_Name As String
    Public IsNotFiltered As Boolean

    Public Sub NewID()
        ID = Guid.NewGuid.ToString
    End Sub
    ''' <summary>
    ''' Copies template labels 1 to FieldCount into myKeyWords, while slot 0 keeps its empty text. A
    ''' missing template changes nothing.
    ''' </summary>
    Public Sub SetLabels(ByVal theLabels As cls_Template)
        If IsNothing(theLabels) Then Exit Sub
        Dim i As Integer
        For i = 1 To FieldCount
            myKeyWords(i) = theLabels.Label(i)
        Next i
    End Sub
    ''' <summary>
    ''' Writes only non-empty defaults, and writes them through Data so a Links default is parsed
    ''' into the collection. Fields with no default keep their current text.
    ''' </summary>
    Public Sub SetDataDefaults(ByVal TheLabel As cls_Template)
        If IsNothing(TheLabel) Then Exit Sub
        Dim i As Integer
        For i = 1 To FieldCount
            If Not IsNothing(TheLabel.DefaultValue(i)) Then
                If TheLabel.DefaultValue(i).Length > 0 Then
                    Data(i) = TheLabel.DefaultValue(i)
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Replaces each field's tag with that field's Data text. The pre-test below looks for the
    ''' first three characters of tag 1; a message lacking them is returned unchanged without
    ''' scanning all 300 tags.
    ''' </summary>
    Public Function Personalize(ByVal Message As String) As String
        If Message Is Nothing Then Return ""
        If Message.Length = 0 Then Return ""

        ' Check for the tag prefix as a pre-test to avoid unneeded processing of personalization tags
        If InStr(Message, Left(g.Deal_Template.Tag(1), 3)) = 0 Then Return Message

        ' Use tag to determine property name to replace with actual value. ( e.g., "[Deal_Status]" becomes "Lost")
        Dim newMessage As String = Message
        Dim tTag As String
        Dim tValue As String
        Dim i As Integer
        For i = 1 To FieldCount
            tTag = g.Deal_Template.Tag(i)
            ' Deal group has some data points that are varied or conditional - but for now, performing simple one-to-one substitution
            tValue = Data(i)
            ' String.Replace is case-sensitive, so a tag written in a different case is left in
            ' place.
            newMessage = newMessage.Replace(tTag, tValue)
        Next
        Return newMessage

    End Function
    ''' <summary>
    ''' Takes a field number as text: "12" returns Data(12). Non-numeric or out-of-range text
    ''' returns empty text.
    ''' </summary>
    Public Function Tag(ByVal TagString As String) As String
        ' Using myList is too slow for Bulk Personalization step
        Dim theIndex As Integer
        Try
            theIndex = CInt(TagString)
        Catch ex As Exception
            theIndex = 0
        End Try
        If (theIndex < 1) Or (theIndex > FieldCount) Then
            Return ""
        End If
        Return Data(theIndex)
    End Function

#Region " Link Methods "

    ''' <summary>
    ''' Joins each link's DataFormatted with ", ", skips empty ones and trims the trailing
    ''' separator.
    ''' </summary>
    Public Function Links_To_FormattedString() As String
        If Links.Count = 0 Then Return ""
        Dim tLink As cls_Link
        Dim myString As String = ""
        Dim testString As String
        For Each tLink In Links
            testString = tLink.DataFormatted
            If testString.Length > 0 Then myString &= testString & ", "
        Next
        If myString.Length > 0 Then myString = Left(myString, myString.Length - 2)
        Return myString
    End Function
    ''' <summary>
    ''' Removes carets from each link's Export2String so the result splits back cleanly. Links that
    ''' export empty text are left out, and the final caret is trimmed.
    ''' </summary>
    Public Function Links_To_String() As String
        ' Used for writing links to XML.
        Dim tLink As cls_Link
        Dim myString As String = ""
        Dim myPhoneString As String
        For Each tLink In Links
            myPhoneString = tLink.Export2String
            myPhoneString = Replace(myPhoneString, Delimiter, "")
            If myPhoneString.Length > 0 Then myString &= myPhoneString & Delimiter
        Next
        If myString.Length > 0 Then myString = Left(myString, myString.Length - 1)
        Return myString
    End Function
    ''' <summary>
    ''' Appends to the existing collection rather than replacing it. Each non-empty piece becomes a
    ''' new cls_Link keyed by its ID.
    ''' </summary>
    Public Sub Links_From_String(ByVal LinkString As String)
        ' Used for reading links from XML

        If LinkString Is Nothing Then Exit Sub
        If LinkString.Length = 0 Then Exit Sub

        Dim LinkStrings() As String = Split(LinkString, Delimiter)
        Dim s As String
        Dim tLink As New cls_Link
        For Each s In LinkStrings
            If Not s Is Nothing Then
                If s.Length > 0 Then
                    ' Create new link
                    tLink = New cls_Link
                    tLink.FromString(s)

                    ' Will not add without valid name, nor allow duplicates.
                    Try
                        Links.Add(tLink, tLink.ID)
                    Catch
                    End Try
                End If
            End If
        Next

    End Sub
    Public Function Link_Add(ByVal Description As String, ByVal URL As String) As String
        Dim newLink As New cls_Link

        newLink.Description = ""
        If Description.Length > 0 Then newLink.Description = Description

        If InStr(URL.ToLower, "http:") > 0 Then newLink.Is_URL = True
        If InStr(URL.ToLower, "www.") > 0 Then newLink.Is_URL = True
        If InStr(URL.ToLower, "ftp.") > 0 Then newLink.Is_URL = True
        If InStr(URL.ToLower, "https:") > 0 Then newLink.Is_URL = True
        newLink.Location = ""
        If URL.Length > 0 Then newLink.Location = URL

        Try
            Links.Add(newLink, newLink.ID)
        Catch
            newLink.ID = ""
        End Try

        Return newLink.ID
    End Function
    ''' <summary>
    ''' Returns False when no link has that key.
    ''' </summary>
    Public Function Link_Remove(ByVal LinkID As String) As Boolean
        Try
            Links.Remove(LinkID)
        Catch
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Returns a link that points at this deal: Type Deal, the name as description and ID as
    ''' location.
    ''' </summary>
    Public Function Link() As cls_Link
        Return New cls_Link With {
            .Type = cls_Link.LinkType.Deal,
            .Description = Name,
            .Location = ID
            }
    End Function
    ''' <summary>
    ''' Returns Nothing when the key is absent.
    ''' </summary>
    Public Function Link_Get(ByVal LinkID As String) As cls_Link
        Try
            Return CType(Links(LinkID), cls_Link)
        Catch
            Return Nothing
        End Try
    End Function

#End Region

    ''' <summary>
    ''' New entries go on top: stamp, message, line break, then the older text. Journal_0_1_2 picks
    ''' Journal, Journal1 or Journal2. Any other value writes no entry, yet LastModified is still
    ''' set to the current time.
    ''' </summary>
    Public Overloads Sub Journal_Add_Entry(ByVal Source As String, ByVal Message As String, ByVal Entry_Time As Date, Optional ByVal Journal_0_1_2 As Integer = 0)
        ' Adds journal entry to this object; however doesn't otherwise change object - NOT COLLECTION
        Dim Time_Stamp As String

        Time_Stamp = myJournalizer.DateTimeStamp(Source, Entry_Time)

        Select Case Journal_0_1_2
            Case 0
                Journal = Time_Stamp & " " & Message & vbCrLf & Journal
            Case 1
                Journal1 = Time_Stamp & " " & Message & vbCrLf & Journal1
            Case 2
                Journal2 = Time_Stamp & " " & Message & vbCrLf & Journal2
        End Select

        LastModified = Now

    End Sub


#Region " Clone Object "

    ''' <summary>
    ''' Copies fields 1 to FieldCount and their types, and rebuilds links through the string form so
    ''' the clone holds its own cls_Link objects. ID and the public flags are not copied, so the
    ''' clone keeps the GUID its constructor made.
    ''' </summary>
    Public Function Clone() As cls_Opportunity
        Dim myClone As New cls_Opportunity
        With myClone
            Dim i As Integer

            For i = 1 To FieldCount
                .myFields(i) = myFields(i)
                .FieldType(i) = FieldType(i)
            Next i

            .Links_From_String(Links_To_String())
        End With
        Return myClone
    End Function

#End Region


#Region " ToString Method "

    ''' <summary>
    ''' Writes one "label: value" line per template field whose Data is not empty. Carets from the
    ''' keyword and link lists are shown as commas.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim myResult As String = ""
        Dim TheDeal As String
        Dim tField As cls_FieldProperty
        Dim TheValue As String

        For Each tField In g.Deal_Template.FieldProperties
            If Data(tField.Index).Length > 0 Then
                TheValue = g.Deal_Template.Label(tField.Index)
                myResult &= TheValue & ": " & Replace(Data(tField.Index), "^", ", ")
                myResult &= vbCrLf
            End If
        Next

        TheDeal = myResult
        Return TheDeal
    End Function

#End Region

#Region " NewHeader "

    ''' <summary>
    ''' Marks the deal as changed now by writing the current time into the modified field.
    ''' </summary>
    Public Overloads Sub TimeStamp()
        LastModified = Now
    End Sub

#End Region

End Class
End Namespace
