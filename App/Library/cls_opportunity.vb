' Holds one sales opportunity record: a fixed array of string fields addressed by number, plus a
' state, creation, close and last-modified dates, two analysis score arrays, a journal text and a
' collection of links. The indexed Data and DataKey properties are the centre of the class:
' numbers up to 20 read stored fields, and numbers from 21 upward produce derived values (revenue,
' booking periods, fiscal-year positions, analysis judgements, address parts) computed by the
' other properties. Which field number holds the amount, quantity, booking date, contact and so on
' comes from the shared Common.g.Labels template, so most results depend on that template being
' loaded first. Closure is encoded by the close date being later than the creation date, and many
' date properties branch on that test. Display text (Summary, ToString, Personalize) and
' zero-padded sort keys (DataKey) are built on top of these accessors.
Namespace Library
''' <summary>
''' Instances start blank from the parameterless constructor with a fresh GUID in ID; Clone builds a
''' new instance and copies only part of the state across.
''' </summary>
Public Class cls_Opportunity

    'Opportunity Data Public Interface
    Public Enum OpportunityState
        ''' <summary>
        ''' Only Contract and Engaged count as active in IsActive, and DataKey sorts states in its
        ''' own order, so these numbers carry no ranking.
        ''' </summary>
        Won = 0
        Lost = 1
        Postponed = 2
        Engaged = 3
        Unknown = 4
        Contract = 5
    End Enum
    ''' <summary>
    ''' Consumed by BookingDate to move a date back to the start of its period; BookingDate has no
    ''' branch for All, so it returns today's date for that value.
    ''' </summary>
    Public Enum BookingDateType
        Day = 0
        Week = 1
        Month = 2
        Quarter = 3
        Year = 4
        All = 5
    End Enum
    ''' <summary>
    ''' Selects the window tested by IsDue.
    ''' </summary>
    Public Enum DueRange
        All = 0
        Today = 1
        ThisWeek = 2
        ThisMonth = 3
    End Enum

    ''' <summary>
    ''' Positions 1 to 20 are the stored datafields read and written through Data; BookingDate only
    ''' accepts positions 1 to 19 as booking-date fields.
    ''' </summary>
    Public myFields(83) As String
    ''' <summary>
    ''' Filled from a template by SetLabels and searched by LabelToIndex; it stays unset until
    ''' SetLabels runs.
    ''' </summary>
    Private myKeyWords(83) As String
    Private myState As OpportunityState = OpportunityState.Unknown
    Public Links As Collection = New Collection
    ''' <summary>
    ''' Moved to the current time by TimeStamp (which Journal_Add_Entry calls) and set directly
    ''' through TimeStampSet.
    ''' </summary>
    Private myLastModifiedDate As Date = Now
    ''' <summary>
    ''' Creation date and time; it is also the baseline for the closed test, since the record counts
    ''' as closed only while myClosedDate is strictly later.
    ''' </summary>
    Private myDate As Date = Now
    ''' <summary>
    ''' Field initializers run in declaration order, so this starts equal to myDate; the constructor
    ''' sets myDate again and then resets this to match.
    ''' </summary>
    Private myClosedDate As Date = Me.myDate 'Date when the sales cycle was closed
    ''' <summary>
    ''' Replaced by a new GUID string in NewID, which the constructor calls.
    ''' </summary>
    Public ID As String
    ''' <summary>
    ''' The constructor overwrites this initial text with an empty string.
    ''' </summary>
    Private mySalesOwner As String = "Sample Sales Office"

    Private myVisible As Boolean = True

    ''' <summary>
    ''' The numbers run 1 to 7 in sequence; nothing in this class reads these values except the
    ''' FieldType accessor and Clone.
    ''' </summary>
    <Flags()>
    Public Enum dataFieldType
        Text = 1
        Quantity = 2
        Price = 3
        Percentage = 4
        NotableDate = 5
        Logical = 6
        Agreement = 7
    End Enum

    ''' <summary>
    ''' Slots 0 to 21; Clone copies slots 1 to 20.
    ''' </summary>
    Private myFieldTypes(21) As dataFieldType

    ''' <summary>
    ''' Starts at 0 in the constructor; ProgressFromString clamps what it stores to 0..100, and
    ''' Analysis2String can write it into slot 0 of an analysis array.
    ''' </summary>
    Public Progress As Integer  'Visual Indication of Sales Progress
    ''' <summary>
    ''' Slots 0 to 14 are used: AnalysisValue is asked for the groups 0–4, 5–9, 10–14 and 5–14. The
    ''' constructor sets slots 0 to 14 to 50.
    ''' </summary>
    Public AnalysisItem(15) As Integer  'Analysis Item array, for use by the GUI.
    ''' <summary>
    ''' Same layout as AnalysisItem; the constructor sets it to 50 and then forces slot 0 to 0.
    ''' </summary>
    Public AnalysisCompetitiveItem(15) As Integer   'Another analysis item for competitive advantage
    Public Watch As Boolean = False
    ''' <summary>
    ''' Journal_Add_Entry prepends each entry, so the newest text is first; DataKey exposes only its
    ''' first 50 characters.
    ''' </summary>
    Public Journal As String = ""
    Public Journal1 As String     '01.12.2008 Value that is used to test the current Journal value against a previously acquired journal value.
    Public Journal2 As String     '01.12.2008 Value that is used to test the current Journal value against a previously acquired journal value.

    ''' <summary>
    ''' An archived record is never reported as past due by PastDue, whatever its dates.
    ''' </summary>
    Public IsArchive As Boolean = False
    Private myFYYear As clsFY_Year = New clsFY_Year
    Public IsVisible_In_Category As Boolean = True
    ''' <summary>
    ''' Produces the timestamp text that Journal_Add_Entry places before each entry.
    ''' </summary>
    Private myJournalizer As clsJournalizer = New clsJournalizer
    ''' <summary>
    ''' Separates link records in Links_To_String and Links_From_String; Links_To_String strips it
    ''' out of each exported link so a round trip splits at the right places.
    ''' </summary>
    Public Delimiter As String = "^"
    ''' <summary>
    ''' Shown as "True"/"False" text through derived field offset 60 in Data and DataKey.
    ''' </summary>
    Public Locked As Boolean
    Public Previous_Name As String
    ''' <summary>
    ''' The constructor sets this to True.
    ''' </summary>
    Public IsNotFiltered As Boolean
    Public Pipeline_ID As String

    ''' <summary>
    ''' Goes through Data, so a template whose name field is numeric or currency-validated returns
    ''' "0" for an empty name.
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            Return Me.Data(Common.g.Labels.NameIndex)
        End Get
    End Property
    ''' <summary>Returns the summary string for this opportunity</summary>
    ''' <remarks></remarks>
    Public ReadOnly Property Summary(Optional ByVal ShortVersion As Boolean = False) As String
        Get
            ' Builds one line per value with _Add_Line_2_Summary, which drops any line whose value
            ' is empty. The short version keeps the first field, status, booking date, revenue,
            ' probability and age, and leaves out contact, phone and stage.
            Dim theSummary As String
            If ShortVersion Then
                ' An empty title makes _Add_Line_2_Summary emit the bare value, so the short
                ' summary begins with field 1 alone.
                theSummary = Me._Add_Line_2_Summary("", Me.Data(1))
            Else
                theSummary = Me._Add_Line_2_Summary(Common.g.Labels.Label(1), Me.Data(1))
            End If
            If Not ShortVersion Then theSummary &= Me._Add_Line_2_Summary("Contact", Me.Contact)
            If Not ShortVersion Then theSummary &= Me._Add_Line_2_Summary("Phone", Me.Phone)
            ' Uses the enum name (for example "Engaged"), not the wording from StatusString.
            theSummary &= Me._Add_Line_2_Summary("Status", Me.State.ToString)
            If Not ShortVersion Then theSummary &= Me._Add_Line_2_Summary("Stage", Me.Stage)
            theSummary &= Me._Add_Line_2_Summary(Common.g.Labels.Label(Common.g.Labels.BookDateIndex), Me.BookingDate(CInt(Common.g.Labels.BookDateIndex), cls_Opportunity.BookingDateType.Day))
            ' The Decimal revenue is turned into text here, and the "Revenue" title makes
            ' _Add_Line_2_Summary format it as currency; for example 510 gives "$510.00" under a
            ' US culture.
            theSummary &= Me._Add_Line_2_Summary("Revenue", Me.Revenue(Common.g.Labels.AmountIndex, Common.g.Labels.QuantityIndex, Common.g.Labels.DiscountIndex))
            ' When the template has no probability field this is the placeholder text, not an
            ' empty string, so the line still appears.
            theSummary &= Me._Add_Line_2_Summary("Probability", Me.ProbabilityString)
            theSummary &= Me._Add_Line_2_Summary("Age", Me.AgeString)
            Return theSummary
        End Get
    End Property
    ''' <summary>Returns the summary in a Summary_HTML field</summary>
    ''' <remarks></remarks>
    Public ReadOnly Property Summary_Html() As String
        Get
            ' Each value becomes "title: <b>value</b>"; only the first line omits the leading
            ' "<br></br>" because it passes SkipBreak as True.
            Dim theSummary As String
            ' theSummary is still unassigned here; VB's & treats Nothing as an empty string, so
            ' the result is just the first line.
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Contact", Me.Contact, True))
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Phone", Me.Phone, False))
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Status", Me.State.ToString, False))
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Stage", Me.Stage, False))
            theSummary = CStr(theSummary & Me._Add_HTMLLine(Common.g.Labels.Label(Common.g.Labels.BookDateIndex), Me.BookingDate(CInt(Common.g.Labels.BookDateIndex), cls_Opportunity.BookingDateType.Day), False))
            ' Currency formatting with zero decimal places; under a US culture a revenue of 1234.4
            ' shows as "$1,234".
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Revenue", FormatCurrency(Me.Revenue(Common.g.Labels.AmountIndex, Common.g.Labels.QuantityIndex, Common.g.Labels.DiscountIndex), 0), False))
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Probability", Me.ProbabilityString, False))
            ' Whole days from AgeInDays, unlike the plain summary, which uses the day-and-hour
            ' text of AgeString.
            theSummary = CStr(theSummary & Me._Add_HTMLLine("Age", String.Concat(Me.AgeInDays.ToString, " days"), False))
            Return theSummary
        End Get
    End Property
    ''' <summary>
    ''' Unknown, and any value not listed, falls through to the default "Lead / Unknown"; Data and
    ''' DataKey use this for derived offset 34.
    ''' </summary>
    Public Function StatusString() As String
        Dim myReturnString As String = "Lead / Unknown"
        Select Case State
            Case OpportunityState.Contract
                myReturnString = "Contract"
            Case OpportunityState.Engaged
                myReturnString = "Engaged"
            Case OpportunityState.Lost
                myReturnString = "Lost"
            Case OpportunityState.Postponed
                myReturnString = "Postponed"
            Case OpportunityState.Won
                myReturnString = "Won"
        End Select
        Return myReturnString
    End Function
    ''' <summary>
    ''' No return type is declared, so under the project's settings it returns Object; callers wrap
    ''' the result in CStr.
    ''' </summary>
    Private Function _Add_HTMLLine(ByVal title As String, ByVal Body As String, Optional ByVal SkipBreak As Boolean = False)
        Dim myReturn As String = ""
        ' SkipBreak = True is passed only for the first line, so breaks go between lines and never
        ' before the first.
        If Not SkipBreak Then myReturn = "<br></br>"
        Return String.Concat(myReturn, title, ": <b>", Body, "</b>")
    End Function
    ''' <summary>
    ''' An empty value yields an empty string, so callers can append unconditionally and empty
    ''' fields simply vanish from the summary.
    ''' </summary>
    Private Function _Add_Line_2_Summary(ByVal title As String, ByVal Data As String) As String
        Dim myLine As String = ""
        If Data.Length > 0 Then
            Try
                ' The "Journal" title gets a banner line and the text on its own lines instead of
                ' the "title: value" form.
                If title = "Journal" Then
                    myLine = " :: :: :: :: :: :: :: :: :: :: ::  JOURNAL :: :: :: :: :: :: :: :: :: :: ::  " & vbCrLf & Data & vbCrLf
                ElseIf title = "Revenue" Then
                    myLine = title & ": " & FormatCurrency(Data) & vbCrLf
                ElseIf title.Length = 0 Then
                    myLine = Data & vbCrLf
                Else
                    myLine = title & ": " & Data & vbCrLf
                End If
            Catch
                myLine = ""
            End Try
        End If
        Return myLine
    End Function

    Public ReadOnly Property IndexLetter() As String
        Get
            Dim myLetter As String = "None"
            ' Takes the first character of field 1; an empty field 1 gives the word "None" rather
            ' than an empty string.
            If myFields(1).Length > 0 Then myLetter = Left(myFields(1), 1)
            Return myLetter
        End Get
    End Property

    Public ReadOnly Property MailMerge_Contact(ByVal Delimiter As String) As String
        Get
            ' Loads the address field into the shared Common.g.Address object; the Address(n)
            ' reads below depend on this load, and the loaded address stays in that shared object
            ' after the call.
            Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
            ' This first column lines up with the "First Name" heading built by
            ' Mailmerge_Contact_Labels; both properties produce eight items in the same order and
            ' must change together.
            Dim myAddr As String = Common.g.Address(Me.Data(Common.g.Labels.ContactIndex))
            ' Each call passes the text so far, the delimiter and the next part to
            ' BuildDelimitedString; the parts follow the same order as the label row.
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.LastName(Me.Data(Common.g.Labels.ContactIndex)))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(0))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(1))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(2))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(3))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(4))
            myAddr = Common.g.BuildDelimitedString(myAddr, Delimiter, Common.g.Address.Address(5))
            Return myAddr
        End Get
    End Property
    Public ReadOnly Property Mailmerge_Contact_Labels(ByVal Delimiter As String) As String
        Get
            ' Header row for the MailMerge_Contact output: eight labels in the same order as the
            ' data columns.
            Dim myLabels As String = "First Name"
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "Last Name")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "Address 1")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "Address 2")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "City")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "State")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "Postal Code")
            myLabels = Common.g.BuildDelimitedString(myLabels, Delimiter, "Country Or Region")
            Return myLabels
        End Get
    End Property

    Public Property RatingSummary() As Integer  'Sets or retrieves the consultation item composite that was calculated using the analysis form. 
        Get
            ' Default of 50 is returned when AnalysisValue throws for items 0 to 4; the catch
            ' swallows any exception.
            Dim myCalc As Integer = 50
            Try
                ' The composite covers analysis slots 0 to 4 only.
                myCalc = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 0, 4))
            Catch myerror As Exception
            End Try
            Return myCalc
        End Get
        Set(ByVal Value As Integer)
            ' There is no stored rating; setting one rewrites slots 0 to 4 of AnalysisItem so that
            ' the getter reports at least the requested value.
            _FakeARate(Value)
        End Set
    End Property

    ''' <summary>
    ''' Searches upward for a single common value for analysis slots 0 to 4 that makes AnalysisValue
    ''' reach the target, stopping at the first one. For a target of 60, the loop stops at the
    ''' smallest common value c in 0..100 for which AnalysisValue reports 60 or more. If no value
    ''' reaches the target, or AnalysisValue throws, the original items are restored.
    ''' </summary>
    Private Sub _FakeARate(ByVal TheRating As Integer)
        ' Targets are clamped to 0..100, so a request of 130 behaves like 100 and -5 like 0.
        If TheRating < 0 Then TheRating = 0
        If TheRating > 100 Then TheRating = 100
        ' Backup of the current items; it is a separate array, so the trial writes below do not
        ' change it.
        Dim AnalysisItems As Integer() = CType(Me.AnalysisItem.Clone(), Integer())
        Dim faked As Boolean = False
        ' Each pass writes the same value into slots 0 to 4 before testing, so a stop leaves all
        ' five slots equal to that value.
        For myCalc As Integer = 0 To 100
            For myIndex As Integer = 0 To 4
                Me.AnalysisItem(myIndex) = myCalc
            Next
            Try
                If Common.g.Labels.AnalysisValue(Me.AnalysisItem, 0, 4) >= TheRating Then
                    faked = True
                    Exit For
                End If
            Catch mye As Exception
                ' Any exception from AnalysisValue ends the search and leads to the restore below.
                faked = False
                Exit For
            End Try
        Next myCalc
        ' When restoring, AnalysisItem is pointed at the backup array, not the array object it
        ' held before the call.
        If Not faked Then
            Me.AnalysisItem = AnalysisItems
        End If
    End Sub
    Public ReadOnly Property Rating_Level() As Integer  'Returns the consultation rating index 
        Get
            ' The same composite as RatingSummary, mapped to a level by JudgementIndex; there is
            ' no Try here, so an exception from AnalysisValue reaches the caller.
            Dim myCalc As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 0, 4))
            Return Common.g.JudgementIndex(myCalc)
        End Get
    End Property


    'FY Support Properties added 12.12.2007
    Public ReadOnly Property FY_ClosedYear() As Integer 'Returns the FY date for the current record
        Get
            ' Active records (Contract or Engaged) report 0; any other state reports the fiscal
            ' year of myClosedDate, which equals the creation date when no close was stamped.
            Dim myYear As Integer = 0
            If Not Me.IsActive Then myYear = Common.g.Settings.FY_Year.Year_Is(Me.myClosedDate)
            Return myYear
        End Get
    End Property
    Public ReadOnly Property FY_ClosedQuarterString() As String
        Get
            Dim myQuarter As String = "Active"
            Dim myNum As Integer = Me.FY_ClosedQuarter
            ' A zero quarter, meaning active, keeps the "Active" text; otherwise the text reads
            ' "FY", the fiscal year, ", Q" and the quarter number.
            If myNum > 0 Then myQuarter = "FY" & Me.FY_ClosedYear.ToString & ", Q" & myNum.ToString
            Return myQuarter
        End Get
    End Property
    Public ReadOnly Property FY_ClosedQuarter() As Integer
        Get
            Dim myReturn As Integer = 0
            If Not Me.IsActive Then
                ' Quarter of the close date in the fiscal calendar from Common.g.Settings.FY_Year;
                ' 0 while active.
                myReturn = Common.g.Settings.FY_Year.Quarter_Is(Me.myClosedDate)
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property FY_ClosedMonthString() As String
        Get
            Dim myMonth As String = "Active"
            Dim myNum As Integer = Me.FY_ClosedMonth
            ' Two-digit month padding: fiscal month 4 is written "04" after the year.
            If myNum > 0 Then myMonth = "FY" & Me.FY_ClosedYear.ToString & ", " & Format(myNum, "00")
            Return myMonth
        End Get
    End Property
    Public ReadOnly Property FY_ClosedMonth() As Integer
        Get
            Dim myMonth As Integer = 0
            If Not Me.IsActive Then
                ' Fiscal month of the close date; 0 while active, which the string form shows as
                ' "Active".
                myMonth = Common.g.Settings.FY_Year.Month_Is(Me.myClosedDate)
            End If
            Return myMonth
        End Get
    End Property
    Public ReadOnly Property FY_ClosedDayString() As String
        Get
            Dim myDay As String = "Active"
            Dim myNum As Integer = Me.FY_ClosedDay
            ' Three-digit day padding: fiscal day 5 is written "005" after the year.
            If myNum > 0 Then myDay = "FY" & Me.FY_ClosedYear.ToString & ", " & Format(myNum, "000")
            Return myDay
        End Get
    End Property
    Public ReadOnly Property FY_ClosedDay() As Integer
        Get
            Dim myDay As Integer = 0
            If Not Me.IsActive Then
                ' Fiscal day of the close date; 0 while active.
                myDay = Common.g.Settings.FY_Year.Day_Is(Me.myClosedDate)
            End If
            Return myDay
        End Get
    End Property

    Public ReadOnly Property FY_BookingYear() As Integer
        Get
            Dim myYear As Integer = 0
            ' A template without a booking date (index 0) gives year 0.
            If Common.g.Labels.BookDateIndex > 0 Then
                ' BookingDate returns the close date once the record is closed, so after closing
                ' all FY_Booking values describe the close date.
                Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                myYear = Common.g.Settings.FY_Year.Year_Is(myDate)
            End If
            Return myYear
        End Get
    End Property
    Public ReadOnly Property FY_BookingQuarterString() As String
        Get
            Dim myNum As Integer = Me.FY_BookingQuarter
            ' A quarter of 0 means the template has no booking-date field and keeps this text.
            Dim myQuarter As String = "No Booking Date"
            If myNum > 0 Then
                myQuarter = "FY" & Me.FY_BookingYear.ToString & ", Q" & myNum.ToString
            End If
            Return myQuarter
        End Get
    End Property
    Public ReadOnly Property FY_BookingQuarter() As Integer
        Get
            Dim myReturn As Integer = 0
            If Common.g.Labels.BookDateIndex > 0 Then
                Dim myBookDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                ' Quarter of the booking date, or of the close date once closed, in the configured
                ' fiscal calendar.
                myReturn = Common.g.Settings.FY_Year.Quarter_Is(myBookDate)
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonthString() As String
        Get
            Dim myNum As Integer
            Dim myMonth As String = "No Booking Date"
            myNum = Me.FY_BookingMonth
            If myNum > 0 Then
                ' Formatted like FY_ClosedMonthString, with the month padded to two digits.
                myMonth = "FY" & Me.FY_BookingYear.ToString & ", " & Format(myNum, "00")
            End If
            Return myMonth
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonth() As Integer
        Get
            Dim myMonth As Integer = 0
            If Common.g.Labels.BookDateIndex > 0 Then
                Dim myBookDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                ' Fiscal month of the booking date; 0 when the template has no booking date.
                myMonth = Common.g.Settings.FY_Year.Month_Is(myBookDate)
            End If
            Return myMonth
        End Get
    End Property
    Public ReadOnly Property FY_BookingDay() As Integer
        Get
            Dim myDay As Integer = 0
            If Common.g.Labels.BookDateIndex > 0 Then
                Dim myBookDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                ' Fiscal day of the booking date; Data and DataKey offset 45 combine it with
                ' FY_BookingYear.
                myDay = Common.g.Settings.FY_Year.Day_Is(myBookDate)
            End If
            Return myDay
        End Get
    End Property

    ' End FY support properties

    Public ReadOnly Property IsActive() As Boolean
        Get
            Dim myActive As Boolean = False
            ' Only Contract and Engaged are active; Won, Lost, Postponed and Unknown are not.
            If Me.myState = OpportunityState.Contract Or Me.myState = OpportunityState.Engaged Then myActive = True
            Return myActive
        End Get
    End Property
    Public ReadOnly Property ActiveString() As String
        Get
            Dim myActive As String = "Not Active"
            ' Shown through derived field offset 44 in Data and DataKey.
            If Me.IsActive Then myActive = "Active"
            Return myActive
        End Get
    End Property

    Public ReadOnly Property DaysUntilClosingString() As String
        Get
            Dim myReturn As String = "Unknown"
            Dim myNum As Integer = Me.DaysUntilClosing
            ' Without a booking-date field the text stays "Unknown". With one but no valid date,
            ' BookingDate returns today, so the count is 0 and the text reads "Expected today".
            If Common.g.Labels.BookDateIndex > 0 Then
                Select Case myNum
                    Case 0
                        myReturn = "Expected today (" & Now.ToShortDateString & ")"
                    Case 1
                        myReturn = "Expected tomorrow (" & DateAdd(DateInterval.Day, 1, Now).ToShortDateString & ")"
                    Case Is > 1
                        myReturn = myNum.ToString & " days until closing"
                    Case -1
                        myReturn = "One day overdue"
                    ' Negative counts are overdue: a booking date three days ago gives -3 and the
                    ' text "3 days overdue".
                    Case Is < -1
                        Dim days As Integer = myNum * -1
                        myReturn = days.ToString & " days overdue"
                    Case Else
                End Select
            End If
            ' Once closed the record shows its cycle length instead, for example "Closed: 12
            ' days", whatever the booking date says.
            If Me.IsClosedDateSet Then myReturn = Me.SalesCycleDaysString
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property DaysUntilClosing() As Integer
        Get
            Dim myDays As Integer = 0
            If Common.g.Labels.BookDateIndex > 0 Then
                Try
                    Dim mybookdate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                    ' Counts calendar days from today's midnight to the booking date; a booking
                    ' date two days ahead gives 2 and one yesterday gives -1.
                    myDays = CInt(DateDiff(DateInterval.DayOfYear, DateTime.Today, mybookdate))
                Catch mye As ArgumentException
                    myDays = 0
                End Try
            End If
            Return myDays
        End Get
    End Property


    Public ReadOnly Property SalesCycleDaysString() As String
        Get
            Dim myAge As Integer = Me.SalesCycleDays
            Dim myCycle As String
            Dim theBase As String = "Active: "
            ' The prefix follows the closed test, so the same number reads "Active: 5 days" or
            ' "Closed: 5 days".
            If Me.IsClosedDateSet Then theBase = "Closed: "

            If myAge = 1 Then
                myCycle = theBase & "1 day"
            Else
                myCycle = theBase & myAge.ToString & " days"
            End If
            Return myCycle
        End Get
    End Property
    ''' <summary>
    ''' Returns the length of the entire sales cycle in days
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SalesCycleDays() As Integer
        Get
            ' Closed records measure creation to close; open ones fall back to AgeInDays, their
            ' age up to now.
            Dim myAge As Integer = 0
            If Me.IsClosedDateSet Then
                Dim myDiff As Long
                Try
                    ' Minutes are used so the whole-day count below truncates partial days.
                    myDiff = DateDiff(DateInterval.Minute, myDate, myClosedDate)
                Catch mye As ArgumentException
                    myDiff = 0
                End Try
                ' 1440 minutes per day with integer division: 4260 minutes (2 days 23 hours) gives
                ' 2.
                myAge = CInt(myDiff \ (60 * 24))
                ' A close date before creation cannot occur while closed, but a negative result is
                ' clamped to 0 anyway.
                If myAge < 0 Then myAge = 0
            Else
                myAge = Me.AgeInDays
            End If
            Return myAge
        End Get
    End Property

    Public Property State() As OpportunityState     'Returns the incremental state of this opportunity
        Get
            State = myState
        End Get
        Set(ByVal Value As OpportunityState)
            myState = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets or returns the date and time at which the sales cycle for this opportunity was closed.
    ''' </summary>
    ''' <value></value>
    ''' <returns>
    ''' Default Return Value: Date of Creation of The Opportunity
    ''' </returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ClosedDateTime() As Date
        Get
            ' While no close has been stamped this is the creation date, because the constructor
            ' and ClosedDateTime_Reset keep the two equal.
            Return myClosedDate
        End Get
    End Property
    ''' <summary>
    ''' Defines the ending date of the sales cycle for this opportunity.
    ''' </summary>
    ''' <value></value>
    ''' <remarks>
    ''' Stamps the date and time at which the sales cycle was closed. If left unset, the
    ''' value of the closed date defaults to the same value as the date of creation, indicating
    ''' that the sales cycle is still in progress.
    ''' </remarks>
    Public WriteOnly Property CloseDateTime_Stamp() As Date
        Set(ByVal Value As Date)
            ' A value not later than DateCreated leaves IsClosedDateSet False, so stamping the
            ' creation time itself does not close the record.
            myClosedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets the closeddate value to the date of creation. This indicates that the sales process
    ''' for this opportunity has not been closed.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClosedDateTime_Reset()
        ' Equal dates mean open; BookingDate, IsDue, DaysUntilClosingString and SalesCycleDays all
        ' follow this test.
        myClosedDate = Me.myDate
    End Sub
    Public ReadOnly Property IsClosedDateSet() As Boolean
        Get
            Dim myReturn As Boolean = False
            ' Strictly later is required; a close stamp equal to the creation date still counts as
            ' open.
            If Me.myClosedDate > Me.myDate Then myReturn = True
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether a specific datafield has been indexed for this opportunity
    ''' </summary>
    Public ReadOnly Property IsDataFieldIndexed(ByVal theIndex As Integer) As Boolean
        'This property returns true for all standard datafields.
        'TheIndex parameter represents the datafield index in the cls_Template object
        Get
            ' True when the number matches any of the template's standard role indexes; if a role
            ' is not configured (index 0), asking for index 0 also returns True.
            Dim b As Boolean = False
            If theIndex = Common.g.Labels.AddressIndex OrElse theIndex = Common.g.Labels.AmountIndex OrElse theIndex = Common.g.Labels.BookDateIndex OrElse
                 theIndex = Common.g.Labels.CompanyIndex OrElse theIndex = Common.g.Labels.ContactIndex OrElse
                 theIndex = Common.g.Labels.DiscountIndex OrElse theIndex = Common.g.Labels.EmailIndex OrElse
                 theIndex = Common.g.Labels.PhoneIndex OrElse theIndex = Common.g.Labels.ProbabilityIndex OrElse
                 theIndex = Common.g.Labels.ProductIndex OrElse theIndex = Common.g.Labels.QuantityIndex OrElse theIndex = Common.g.Labels.StageIndex OrElse
                 theIndex = Common.g.Labels.TerritoryIndex OrElse
                 theIndex = Common.g.Labels.TitleRoleIndex Then
                b = True
            End If
            Return b
        End Get
    End Property
    ''' <summary>
    ''' Delegates to PastDue, so only active, non-archived records with a booking date before today
    ''' are overdue.
    ''' </summary>
    Public ReadOnly Property IsOverdue() As Boolean     'Returns true if this opportunity is set in a state lingering past its prospective closing date
        Get
            Dim myReturn As Boolean = False
            If Common.g.Labels.BookDateIndex > 0 Then
                myReturn = Me.PastDue(Common.g.Labels.BookDateIndex)
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property IsAdvantage() As Boolean
        Get
            Dim myReturn As Boolean = False
            ' Strictly above 3; an AdvantageIndex of exactly 3 is neither an advantage nor a
            ' disadvantage.
            If Me.AdvantageIndex > 3 Then myReturn = True
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property IsDisadvantage() As Boolean
        Get
            Dim myReturn As Boolean = False
            ' Strictly below 3, the mirror of IsAdvantage.
            If Me.AdvantageIndex < 3 Then myReturn = True
            Return myReturn
        End Get
    End Property
    ''' <summary>
    ''' Lost and closed records are never due in any range; for every other record DueRange.All is
    ''' True. The Boolean comes back boxed as Object.
    ''' </summary>
    Public ReadOnly Property IsDue(ByVal TimePeriod As DueRange) As Object  'Returns true if this opportunity is expected to close within the given period.
        Get
            Dim b As Boolean = False
            If Me.State = OpportunityState.Lost Or Me.IsClosedDateSet Then Return False
            Select Case TimePeriod
                Case DueRange.All
                    b = True
                Case DueRange.ThisMonth
                    b = Me.IsDueThisMonth
                Case DueRange.ThisWeek
                    b = Me.IsDueThisWeek
                Case DueRange.Today
                    b = Me.IsDueToday
            End Select
            Return b
        End Get
    End Property
    Public ReadOnly Property IsDueToday() As Boolean
        Get
            Dim myReturn As Boolean = False
            ' Compares date parts only, so any time of day on today's date counts as due today.
            If Common.g.Labels.BookDateIndex > 0 Then If Now.Date = BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Day).Date Then myReturn = True
            Return myReturn

        End Get
    End Property
    Public ReadOnly Property IsDueThisMonth() As Boolean
        Get
            Dim myReturn As Boolean = False
            If Common.g.Labels.BookDateIndex > 0 Then
                Dim currentMonth, bookingMonth As Integer
                Dim currentYear, bookingyear As Integer

                currentMonth = DateAndTime.DatePart(DateInterval.Month, Now)
                currentYear = DateAndTime.DatePart(DateInterval.Year, Now)
                bookingMonth = DateAndTime.DatePart(DateInterval.Month, BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Day))
                ' The Year period moves the date to the first day of its own year, so the year
                ' number read here is the booking year itself.
                bookingyear = DateAndTime.DatePart(DateInterval.Year, BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Year))
                If currentMonth = bookingMonth And currentYear = bookingyear Then myReturn = True
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property IsDueThisWeek() As Boolean
        Get
            Dim myReturn As Boolean = False
            If Common.g.Labels.BookDateIndex > 0 Then
                Dim currentweek, bookingweek As Integer
                Dim currentyear, bookingyear As Integer
                ' DatePart numbers weeks with its defaults, weeks starting on Sunday and week 1
                ' containing January 1; the match needs the same week number and calendar year.
                currentweek = DateAndTime.DatePart(DateInterval.WeekOfYear, Now)
                currentyear = DateAndTime.DatePart(DateInterval.Year, Now)
                bookingweek = DateAndTime.DatePart(DateInterval.WeekOfYear, BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Day))
                bookingyear = DateAndTime.DatePart(DateInterval.Year, BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Year))
                If currentweek = bookingweek And currentyear = bookingyear Then myReturn = True
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property IsWatched() As Boolean     'Returns true if a watch flag has been set on this opportunity
        Get
            Return Me.Watch
        End Get
    End Property

    Public ReadOnly Property Letter_Heading() As String
        Get
            Dim myhead As String = ""
            If Common.g.Labels.ContactIndex > 0 Then
                Dim mycontact As String = Me.Data(Common.g.Labels.ContactIndex)
                ' Each part is added with a line break only if it has text, so missing contact or
                ' company lines leave no blank lines.
                If mycontact.Length > 0 Then
                    myhead = String.Concat(myhead, mycontact, vbCrLf)
                End If
            End If
            If Common.g.Labels.CompanyIndex > 0 Then
                Dim myCompany As String = Me.Data(CType(Common.g.Labels.CompanyIndex, Integer))
                If myCompany.Length > 0 Then
                    myhead = String.Concat(myhead, myCompany, vbCrLf)
                End If
            End If
            If Common.g.Labels.AddressIndex > 0 Then
                Dim myAddr As String = Me.Data(Common.g.Labels.AddressIndex)
                ' A fresh clsAddress is used here, not the shared Common.g.Address, so building a
                ' heading does not change what the mail-merge fields last loaded.
                Dim myReader As New clsAddress()
                myReader.LoadAddress(myAddr)
                myhead &= myReader.Address_Letter
                myReader = Nothing
            End If
            Return myhead
        End Get
    End Property
    Public ReadOnly Property TitleRole() As String  'Returns the role of the contact in this deal
        Get
            Dim myRole As String = "Role not identified"
            ' Like the other field accessors below, returns placeholder text when the template has
            ' no such field (index 0), and the stored text otherwise, even when that text is
            ' empty.
            If Common.g.Labels.TitleRoleIndex > 0 Then myRole = Me.Data(Common.g.Labels.TitleRoleIndex)
            Return myRole
        End Get
    End Property
    Public ReadOnly Property Contact() As String    'Returns the Contact field for this opportunity
        Get
            Dim myContact As String = "Contact not identified"
            If Common.g.Labels.ContactIndex > 0 Then myContact = Me.Data(Common.g.Labels.ContactIndex)
            Return myContact
        End Get
    End Property
    Public ReadOnly Property Phone() As String   'Returns the phone number included in this opportunity
        Get
            Dim myNumber As String = "Telephone number not identified"
            If Common.g.Labels.PhoneIndex > 0 Then myNumber = Me.Data(Common.g.Labels.PhoneIndex)
            Return myNumber
        End Get
    End Property
    Public ReadOnly Property Email() As String       'Returns the email address for this opportunity
        Get
            Dim myAddress As String = "Email address not identified"
            If Common.g.Labels.EmailIndex > 0 Then myAddress = Me.Data(Common.g.Labels.EmailIndex)
            Return myAddress
        End Get
    End Property
    Public ReadOnly Property EmailList() As String
        ' Returns all contacts associated with this opportunity
        Get
            Dim myAddress As String = ""
            ' Reads the same field as Email but returns an empty string instead of placeholder
            ' text when the template has none.
            If Common.g.Labels.EmailIndex > 0 Then myAddress = Me.Data(Common.g.Labels.EmailIndex)
            Return myAddress
        End Get
    End Property
    Public ReadOnly Property Company() As String    'Returns the company field for this opportunity
        Get
            Dim myCompany As String = "Company not identified"
            If Common.g.Labels.CompanyIndex > 0 Then myCompany = Me.Data(CType(Common.g.Labels.CompanyIndex, Integer))
            Return myCompany
        End Get
    End Property
    Public ReadOnly Property ProbabilityString() As String      'Returns the probability factor for this opportunity
        Get
            Dim myProb As String = "Probability not identified"
            If Common.g.Labels.ProbabilityIndex > 0 Then myProb = Me.Data(Common.g.Labels.ProbabilityIndex)
            Return myProb
        End Get
    End Property
    Public ReadOnly Property PastDueString() As String
        Get
            Dim myState As String = "Not Overdue"
            ' The Boolean is turned into "True"/"False" text and converted back to Boolean for the
            ' If, so this acts on PastDue's value. With no booking-date field, BookingDate returns
            ' today, which is not before today, so the result is "Not Overdue".
            If Me.PastDue(Common.g.Labels.BookDateIndex).ToString Then myState = "Overdue"
            Return myState
        End Get
    End Property
    Public ReadOnly Property WatchedString() As String    'Returns the state of the watchFlag for this opportunity
        Get
            Dim myo As String = "Watched"
            If Not Me.Watch Then myo = "Not Watched"
            Return myo
        End Get
    End Property
    Public ReadOnly Property Type() As String       'Returns the type of opportunity that this instance entails
        Get
            Dim myType As String = "Type not identified"
            If Common.g.Labels.TypeIndex > 0 Then myType = Me.Data(Common.g.Labels.TypeIndex)
            Return myType
        End Get
    End Property
    Public ReadOnly Property Territory() As String  'Returns the territory of the opportunity
        Get
            Dim myTerritory As String = "Territory not identified"
            If Common.g.Labels.TerritoryIndex > 0 Then myTerritory = Me.Data(Common.g.Labels.TerritoryIndex)
            Return myTerritory
        End Get
    End Property
    Public ReadOnly Property Stage() As Object      'Returns the state of advancement and activity for this opportunity
        Get
            Dim myStage As String = "Stage not identified"
            ' The result is typed Object but always holds a String.
            If Common.g.Labels.StageIndex > 0 Then myStage = Me.Data(Common.g.Labels.StageIndex)
            Return myStage
        End Get
    End Property
    Public ReadOnly Property Product() As String    'Returns the product description for this opportunity
        Get
            Dim myProduct As String = "Product not identified"
            If Common.g.Labels.ProductIndex > 0 Then myProduct = Me.Data(Common.g.Labels.ProductIndex)
            Return myProduct
        End Get
    End Property

    ''' <summary>
    ''' Returns the numeric integer numbered amount that is typically associated with a product type, in relation to a product description.
    ''' </summary>
    ''' <value></value>
    ''' <returns>
    ''' Default is 0, if the Quantity field of the opportunity is non numerical or blank.
    ''' </returns>
    ''' <remarks></remarks>
    Public ReadOnly Property QuantityValue() As Decimal 'Returns the numeric value associated with the Quantity field for this opportunity
        Get
            Dim myQty As Decimal = 0
            ' CInt rounds to a whole number with banker's rounding before widening to Decimal:
            ' "3.7" gives 4 and "2.5" gives 2. Text that is not numeric gives 0.
            If IsNumeric(Me.Data(Common.g.Labels.QuantityIndex)) Then myQty = CInt(Me.Data(Common.g.Labels.QuantityIndex))
            Return myQty
        End Get
    End Property
    ''' <summary>
    ''' Retrieves, as a well defined decimal float, the numeric value of the Discount datafield, if it is numeric. If it is not, 
    ''' the default value of 0 will be returned.
    ''' </summary>
    Public ReadOnly Property DiscountValue() As Double
        Get
            Dim myValue As Double = 0
            ' Non-numeric characters are stripped first, so "15%" becomes "15" and gives 15; the
            ' value stays a percentage, and only Revenue divides it by 100.
            Dim myDiscount As String = CStr(Me.ToNumber(Me.Data(Common.g.Labels.DiscountIndex)))
            If IsNumeric(myDiscount) Then
                myValue = CDbl(myDiscount)
            End If
            Return myValue
        End Get
    End Property

    ''' <summary>
    ''' Retrieves, as a well defined decimal number, the numeric value presented in the amount
    ''' datafield, if it is parseable to a numeric value. If it cannot be parsed, the default 
    ''' value 0 will be returned.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property PriceValue() As Decimal 'Returns the numeric value associated with the Amount field for this opportunity
        Get
            Dim myValue As Decimal = 0
            ' No stripping here, unlike DiscountValue, so text that IsNumeric rejects gives 0.
            If IsNumeric(Me.Data(Common.g.Labels.AmountIndex)) Then
                myValue = CDec(Me.Data(Common.g.Labels.AmountIndex))
            End If
            Return myValue
        End Get
    End Property
    Public ReadOnly Property AdvantageString() As String
        Get
            ' Index 44 falls in the derived range at offset 23 of Data, the judgement description
            ' of the own-versus-competitive comparison computed the same way as AdvantageIndex.
            Return Me.Data(44)
        End Get
    End Property
    Public ReadOnly Property AdvantageIndex() As Integer
        Get
            Dim myReturn As Integer
            ' Own composite and competitive composite are both taken over slots 5 to 14.
            Dim IndexA As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 14))
            Dim Index2 As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14))
            ' Half the difference, moved to centre on 50: own 80 and competitor 40 give 70; own 81
            ' and competitor 40 give 70.5, which CInt rounds to 70. Equal composites give 50.
            myReturn = CInt(((IndexA - Index2) / 2) + 50)
            Return Common.g.JudgementIndex(myReturn)
        End Get
    End Property

    ''' <summary>
    ''' Returns a date that symbolizes the beginning of a specified period, in order to be able to compare
    ''' booking dates with similar booking dates with more accuracy. By default, this function makes the 
    ''' comparison based on the day number, but allows for the functionality to specify the period of 
    ''' comparison to the week, month, quarter or year. 
    ''' </summary>
    ''' <returns>
    ''' For Days: The actual booking date of the Opportunity.
    ''' For Week: The Sunday of the week into which the opportunity falls.
    ''' For Month: The first date of hte month into which the opportunity falls.
    ''' For Quarter: The first date of the year quarter into which the opportunity falls.
    ''' For Year: The first date of the year into which the opportunity falls.
    ''' </returns>
    ''' <remarks></remarks>
    Public ReadOnly Property BookingDate(ByVal indexBookingdate As Integer, ByVal period As BookingDateType) As Date
        Get
            ' Today's date is the fallback for every invalid case below, so callers get a usable
            ' date rather than an error.
            Dim retdate As Date = Date.Today
            Dim thedate As Date
            ' For a closed record the index is ignored and the close date is used, with its time
            ' of day.
            If Not Me.IsClosedDateSet Then
                ' Only positions 1 to 19 are accepted as booking-date fields.
                If indexBookingdate < 1 Then Return retdate
                If indexBookingdate > 19 Then Return retdate
                ' Text that IsDate rejects also falls back to today.
                If Not IsDate(Me.myFields(indexBookingdate)) Then Return retdate
                Try
                    thedate = CDate(Me.myFields(indexBookingdate))
                Catch
                    thedate = Date.Today
                End Try
            Else
                thedate = Me.ClosedDateTime
            End If
            Select Case period
                Case BookingDateType.Day
                    retdate = thedate
                Case BookingDateType.Month
                    ' Moves back to day 1 of the month: the 17th minus 16 days. The time of day of
                    ' the source date is kept.
                    retdate = DateAdd(DateInterval.Day, CInt(0 - thedate.Day + 1), thedate)
                Case BookingDateType.Quarter
                    Dim qtr As Integer = 0
                    Select Case thedate.Month
                        Case 1, 2, 3
                            qtr = 0
                        Case 4, 5, 6
                            qtr = 1
                        Case 7, 8, 9
                            qtr = 2
                        Case 10, 11, 12
                            qtr = 3
                    End Select
                    ' First goes back to January 1 of the same year, then adds whole quarters:
                    ' August gives qtr 2 and so July 1.
                    Dim thefirst As Date = DateAdd(DateInterval.Day, CInt(0 - thedate.DayOfYear + 1), thedate)
                    retdate = DateAdd(DateInterval.Quarter, qtr, thefirst)
                Case BookingDateType.Week
                    ' DayOfWeek counts Sunday as 0, so a Wednesday (3) moves back three days to
                    ' the Sunday that starts its week.
                    retdate = DateAdd(DateInterval.Day, CInt(0 - thedate.DayOfWeek), thedate)
                Case BookingDateType.Year
                    ' January 1 of the same year; DayOfYear is 1-based, so subtracting DayOfYear -
                    ' 1 days lands there.
                    retdate = DateAdd(DateInterval.Day, CInt(0 - thedate.DayOfYear + 1), thedate)
            End Select
            Return retdate
        End Get
    End Property

    Public ReadOnly Property PastDue(ByVal indexBookingDate As Integer) As Boolean
        Get
            Dim myPD As Boolean = False
            Dim myDate As Date
            ' Only active, non-archived records can be past due; a closed but still Engaged record
            ' is measured against its close date.
            If Me.IsActive And Not Me.IsArchive Then
                Try
                    myDate = Me.BookingDate(indexBookingDate, cls_Opportunity.BookingDateType.Day)
                    ' Compared against today's midnight, so a booking date of today is not past
                    ' due.
                    If myDate < Date.Today Then myPD = True
                Catch
                    myPD = False
                End Try
            End If
            Return myPD
        End Get
    End Property
    Public ReadOnly Property Revenue(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            ' Index 0 means the template has no amount field, so there is no revenue.
            If AmountIndex = 0 Then Return 0

            Dim price As Decimal

            ' An amount text that IsNumeric rejects gives 0 before any quantity or discount is
            ' considered.
            If Not IsNumeric(Me.myFields(AmountIndex)) Then Return 0

            Dim quantity As Decimal = 0
            Dim sPrice As Decimal = 0
            Dim Factor As Decimal = 1
            Dim qtyS As String
            Dim Discount As Double = 0
            Try
                price = CDec(Me.myFields(AmountIndex))
                If QuantityIndex > 0 Then
                    ' Quantity text keeps only digits, commas and dots: "3 units" becomes "3". An
                    ' empty quantity becomes "" and fails CDec, so the Catch gives revenue 0.
                    qtyS = ToNumber(Me.myFields(QuantityIndex))
                Else
                    ' Without a quantity field the price counts once.
                    qtyS = "1"
                End If
                sPrice = price
                Factor = CDec(qtyS)
                quantity = sPrice * Factor
                ' Negative products are floored at 0; ToNumber has already dropped any minus sign
                ' from the quantity.
                If quantity < 0 Then quantity = 0
            Catch
                quantity = 0
            End Try
            ' Discount applies only to a positive subtotal and only when the template has a
            ' discount field.
            If DiscountIndex > 0 And quantity > 0 Then
                Try
                    ' Val reads the leading number, so "15%" gives 15 and "abc" gives 0.
                    Discount = Val(Me.myFields(DiscountIndex))
                    ' Out-of-range discounts above 100 or below 0 count as no discount.
                    If Discount > 100 Then Discount = 0
                    If Discount < 0 Then Discount = 0
                    ' Values above 1 are read as percentages (15 becomes 0.15); values from 0 to 1
                    ' are already fractions, so "1" removes the full amount and "0.2" takes 20%.
                    If Discount > 1 Then Discount /= 100
                    ' Worked case: price 200, quantity "3 units" gives 600; discount "15" gives
                    ' 0.15 and 600 × 0.85 = 510.
                    quantity = CDec((quantity * (1 - Discount)))
                Catch
                    'Do nothing
                End Try
            End If
            Return quantity
        End Get
    End Property
    Public ReadOnly Property ProbabilityValue() As Double
        Get
            Dim myProb As String
            ' Starts at 100 so that a missing or non-numeric probability counts as certain, giving
            ' 1.0.
            Dim myValue As Double = 100
            If Common.g.Labels.ProbabilityIndex > 0 Then
                ' Stripped to digits, commas and dots first, so "75%" becomes "75" and gives 0.75.
                myProb = ToNumber(Me.myFields(Common.g.Labels.ProbabilityIndex))
                If IsNumeric(myProb) Then
                    myValue = CDbl(myProb)
                    ' Clamped to 0..100 before scaling: "150" gives 1.0.
                    If myValue < 0 Then myValue = 0
                    If myValue > 100 Then myValue = 100
                End If
            End If
            ' Always a fraction: a stored "0.5" is read as 0.5 percent and gives 0.005.
            Return myValue / 100
        End Get
    End Property
    Public ReadOnly Property RevenueWeighted() As Decimal   'Retrieves the theoretical revenue, weighted against the propbability factor. 
        Get
            Dim myRevenue As Decimal = Revenue(Common.g.Labels.AmountIndex, Common.g.Labels.QuantityIndex, Common.g.Labels.DiscountIndex)
            Dim myReturn As Decimal = 0
            Dim myP As Double = Me.ProbabilityValue
            ' A probability of 0 gives 0; otherwise revenue × probability, for example 510 × 0.75
            ' = 382.5.
            If myP > 0 Then
                myReturn = CDec(myRevenue * myP)
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property AgeInDays() As Integer
        Get
            Dim myAge As Integer
            Dim myTimeDiff As Long
            Try
                ' Measured in minutes up to the current time; a creation date in the future gives
                ' a negative age.
                myTimeDiff = DateDiff(DateInterval.Minute, myDate, Now)
            Catch mye As ArgumentException
                myTimeDiff = 0
            End Try
            ' Whole days by integer division: 1439 minutes is 0 days and 1440 is 1.
            myAge = CInt(myTimeDiff \ (60 * 24))
            Return myAge
        End Get
    End Property
    Public ReadOnly Property AgeString() As String      'Returns the age-tagged descriptor for this opportunity
        Get
            Dim myDays As Long           'Age in days
            Dim myDaysString As String
            Dim myHours As Long         'Age in hours
            Dim myHoursString As String

            Dim myMinutes As Long
            Dim myTimeDiff As Long
            Dim myDate As String
            Dim myError As System.ArgumentException

            Try
                ' The local String myDate hides the field, so the creation date is reached through
                ' Me here.
                myTimeDiff = DateDiff(DateInterval.Minute, Me.myDate, Now)
            Catch myError
                myTimeDiff = 0
            End Try
            ' Splits the total into days, then hours from the remainder; leftover minutes are not
            ' shown. 1530 minutes gives 1 day, 90 minutes left, 1 hour.
            myDays = CLng(myTimeDiff \ (60 * 24))
            myMinutes = CLng(myTimeDiff - (myDays * (24 * 60)))
            myHours = CLng(myMinutes \ 60)
            myMinutes = CLng(myMinutes - (myHours * 60))

            ' Plural by default, singular for exactly one day, nothing for zero days.
            myDaysString = myDays.ToString & " days"
            If myDays = 0 Then myDaysString = ""
            If myDays = 1 Then myDaysString = myDays.ToString & " day"

            myHoursString = myHours.ToString & " hours"
            If myHours = 0 Then myHoursString = ""
            If myHours = 1 Then myHoursString = "1 hour"
            ' All three being zero means less than one minute of age.
            If (myDays + myHours + myTimeDiff) = 0 Then Return "New Sales Opportunity"
            myDate = myDaysString
            ' Hours are appended after the days with a comma: 1530 minutes reads "1 day, 1 hour";
            ' exactly two days reads "2 days".
            If myHours > 0 Then
                If myDate.Length > 0 Then myDate = myDate & ", "
                myDate = myDate & myHoursString
            End If
            Return myDate
        End Get
    End Property

    ''' <summary>
    ''' Retrieves or sets the type of datafield content expected in the searched index. Retrieval is based on the index
    ''' of the datafield in the internal collection of pre-defined datafields.
    ''' </summary>
    ''' <value>Setting is required to be based on the dataFieldType enumeration.</value>
    ''' <returns>Returns a dataFieldType enumeration value.</returns>
    ''' <remarks></remarks>
    Public Property FieldType(ByVal theIndex As Integer) As dataFieldType
        Get
            ' Valid indexes are 0 to 21; any other index raises from the array access.
            Return myFieldTypes(theIndex)
        End Get
        Set(ByVal Value As dataFieldType)
            myFieldTypes(theIndex) = Value
        End Set
    End Property


    'Internal Tagging and Versioning
    ''' <summary>
    ''' Internally set the date and time of the last modification date for this opportunity.
    ''' </summary>
    ''' <remarks>
    ''' Records the internal date on which this opportunity gets modified / edited, but not the creation
    ''' or the archival of the opportunity.
    ''' </remarks>
    Public Property TimeStampSet() As Date
        Get
            ' Shares its backing field with LastModified; TimeStamp sets the same field to the
            ' current time.
            Return myLastModifiedDate
        End Get
        Set(ByVal Value As Date)
            myLastModifiedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the date and time of the last modification to the opportunity.
    ''' </summary>
    Public ReadOnly Property LastModified() As Date
        Get
            Return myLastModifiedDate
        End Get
    End Property

    ''' <summary>
    ''' Returns the number of discrete variables in this opportunity object
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            ' Matches the highest index Data handles: 21 plus the last derived offset 61 is 82.
            Return 82
        End Get
    End Property

    ''' <summary>
    ''' Retrieves or sets the visibility state in the list for this opportunity data object.
    ''' </summary>
    ''' <value>True or False</value>
    ''' <returns>True or False</returns>
    ''' <remarks></remarks>
    Public Property IsVisibleInList() As Boolean        'Sets or retrieves the visibility state of this object
        Get
            ' Reads and writes myVisible, the same field Clone copies.
            IsVisibleInList = myVisible
        End Get
        Set(ByVal val As Boolean)
            myVisible = val
        End Set
    End Property

    ''' <summary>
    ''' Returns the index of the datafield that carries the given label.
    ''' </summary>
    ''' <param name="theLabel">Datafield label</param>
    ''' <value></value>
    ''' <returns>
    ''' Returns a datafield index for any recognized datafield of this opportunity. Returns 0 if the 
    ''' label is unrecognized.
    ''' </returns>
    Public ReadOnly Property LabelToIndex(ByVal theLabel As String) As Integer
        Get
            ' Scans template positions 1 to FieldCount; with duplicate labels the last match wins,
            ' and 0 means no match. Slots are unset until SetLabels runs, and VB string equality
            ' treats an unset slot as empty text, so an empty label matches one.
            Dim myInt As Integer = common.g.Labels.FieldCount
            Dim myCount As Integer
            Dim myFound As Integer = 0
            For myCount = 1 To myInt
                If theLabel = Me.myKeyWords(myCount) Then
                    myFound = myCount
                End If
            Next myCount
            Return myFound
        End Get
    End Property

    ''' <summary>
    ''' Numbers up to 20 read stored fields. From 21 upward the number minus 21 picks a derived
    ''' value, offset 0 to 61; higher offsets give an empty string. The setter stores only numbers
    ''' up to 20 and ignores the rest.
    ''' </summary>
    Public Property Data(ByVal Index As Integer) As String
        Get
            Dim myReturnValue As String = ""
            ' Stored field access; a negative index raises from the array.
            If Index <= 20 Then
                myReturnValue = Me.myFields(Index)
                ' Empty numeric or currency fields, as marked by the template's validation, read
                ' as "0", so numeric consumers and ToString see a number instead of nothing.
                If (Common.g.Labels.Validation(Index) = cls_Template.ValidationType.CurrencyType Or Common.g.Labels.Validation(Index) = cls_Template.ValidationType.NumericType) _
                      And myReturnValue.Length = 0 Then myReturnValue = "0"


            Else
                ' Index 21 maps to offset 0, index 82 to offset 61.
                Dim myIndex As Integer = Index - 21
                Select Case myIndex

                    Case 0
                        myReturnValue = FormatCurrency(Me.Revenue(Common.g.Labels.AmountIndex, Common.g.Labels.QuantityIndex, Common.g.Labels.DiscountIndex))
                    Case 1
                        myReturnValue = FormatCurrency(Me.RevenueWeighted)
                    Case 2
                        ' Short date of the Sunday that starts the booking week, followed by its
                        ' week number.
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Week)
                        myReturnValue = Format(myDate, "d") & " (Week " & DateAndTime.DatePart(DateInterval.WeekOfYear, myDate).ToString & ")"
                    Case 3
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Month)
                        ' The "Y" pattern shows only month and year for the first day of the
                        ' booking month.
                        Dim s As String = Format(myDate, "Y")
                        myReturnValue = s
                    Case 4
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Quarter)
                        Dim s As String = Format(myDate, "Y")
                        ' A quarter start falls in month 1, 4, 7 or 10, so month - 1 is 0, 3, 6 or
                        ' 9 and picks the label.
                        Select Case Month(myDate) - 1
                            Case 0
                                s &= " (Q1)"
                            Case 3
                                s &= " (Q2)"
                            Case 6
                                s &= " (Q3)"
                            Case 9
                                s &= " (Q4)"
                        End Select
                        myReturnValue = s
                    Case 5
                        Dim myvalue As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Year)
                        ' Four-digit booking year, taken from January 1 of that year.
                        myReturnValue = Format(myvalue.ToString("yyyy"))
                    Case 6
                        If Me.AgeInDays = 1 Then
                            myReturnValue = Me.AgeInDays.ToString & " day old"
                        Else
                            myReturnValue = Me.AgeInDays.ToString & " days old"
                        End If
                    Case 7
                        ' Offsets 7 to 11 come from global settings, so every opportunity returns
                        ' the same values.
                        myReturnValue = Common.g.Settings.UserInfo(1)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 8
                        myReturnValue = Common.g.Settings.UserInfo(2)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 9
                        myReturnValue = Common.g.Settings.UserInfo(3)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 10
                        myReturnValue = Common.g.Settings.UserInfo(4)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 11
                        myReturnValue = Common.g.Settings.UserInfo(5)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 12
                        myReturnValue = Me.PastDueString
                    Case 13
                        myReturnValue = CStr(Me.DateCreated.ToShortDateString & " " & Me.DateCreated.ToShortTimeString)
                    Case 14
                        myReturnValue = CStr(Me.TimeStampSet.ToShortDateString & " " & Me.TimeStampSet.ToShortTimeString)
                    Case 15
                        myReturnValue = Me.SalesOwner
                    Case 16
                        ' Offsets 16 to 19 describe this record's own analysis groups 0–4, 5–9,
                        ' 10–14 and 5–14 as judgement text.
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 0, 4))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 17
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 9))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 18
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 10, 14))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 19
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 14))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 20
                        ' Offsets 20 to 22 do the same for the competitive array, groups 5–9,
                        ' 10–14 and 5–14.
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 9))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 21
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 10, 14))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 22
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14))
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 23
                        Dim i1 As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 14))
                        Dim i2 As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14))
                        ' Same centring as AdvantageIndex, but turned into description text rather
                        ' than a level number.
                        Dim myVal As Integer = CInt(((i1 - i2) / 2) + 50)
                        myReturnValue = Common.g.JudgementDescription(myVal)
                    Case 24
                        myReturnValue = Me.WatchedString
                    Case 25
                        myReturnValue = Me.Product
                    Case 26
                        ' Long date of the booking date, or of the close date once closed.
                        myReturnValue = CStr(Format(Me.BookingDate(Common.g.Labels.BookDateIndex, BookingDateType.Day), "D"))
                    Case 27
                        Dim myV As Decimal = Me.QuantityValue
                        myReturnValue = myV.ToString
                    Case 28
                        ' Offsets 28 to 39 mostly return raw stored text, so an empty numeric
                        ' field stays empty here rather than becoming "0".
                        myReturnValue = Me.myFields(Common.g.Labels.DiscountIndex)
                    Case 29
                        myReturnValue = Me.myFields(Common.g.Labels.AmountIndex)
                    Case 30
                        myReturnValue = Me.myFields(Common.g.Labels.StageIndex)
                    Case 31
                        myReturnValue = Me.myFields(Common.g.Labels.ProbabilityIndex)
                    Case 32
                        myReturnValue = Me.myFields(Common.g.Labels.TerritoryIndex)
                    Case 33
                        myReturnValue = Me.myFields(Common.g.Labels.TypeIndex)
                    Case 34
                        myReturnValue = Me.StatusString
                    Case 35
                        myReturnValue = Me.myFields(CInt(Common.g.Labels.CompanyIndex))
                    Case 36
                        myReturnValue = Me.myFields(Common.g.Labels.ContactIndex)
                    Case 37
                        myReturnValue = Me.myFields(Common.g.Labels.EmailIndex)
                    Case 38
                        myReturnValue = Me.myFields(Common.g.Labels.PhoneIndex)
                    Case 39
                        myReturnValue = Me.myFields(Common.g.Labels.AddressIndex)
                    Case 40
                        myReturnValue = Me.Journal
                    Case 41
                        ' Goes through Data, so the numeric "0" default applies to this one.
                        myReturnValue = Me.Data(Common.g.Labels.TitleRoleIndex)
                    Case 42
                        myReturnValue = CStr(Me.ClosedDateTime.ToShortDateString & " " & Me.ClosedDateTime.ToShortTimeString)
                    Case 43
                        myReturnValue = Me.SalesCycleDaysString
                    Case 44
                        myReturnValue = Me.ActiveString
                    Case 45
                        ' Unlike the FY string properties, this has no "No Booking Date" fallback
                        ' and shows year and day even when both are 0.
                        myReturnValue = "FY" & Me.FY_BookingYear.ToString & ", " & Format(Me.FY_BookingDay, "000")
                    Case 46
                        myReturnValue = Me.FY_BookingMonthString
                    Case 47
                        myReturnValue = Me.FY_BookingQuarterString
                    Case 48
                        myReturnValue = Me.FY_ClosedDayString
                    Case 49
                        myReturnValue = Me.FY_ClosedMonthString
                    Case 50
                        myReturnValue = Me.FY_ClosedQuarterString
                    Case 51
                        ' Offsets 51 and 52 pass the contact text to the shared address object's
                        ' indexer and LastName.
                        myReturnValue = Common.g.Address(Me.myFields(Common.g.Labels.ContactIndex))
                    Case 52
                        myReturnValue = Common.g.Address.LastName(Me.myFields(Common.g.Labels.ContactIndex))
                    Case 53
                        ' Each address offset reloads the shared Common.g.Address before reading
                        ' one part, so the order of calls between offsets does not matter.
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(0)
                    Case 54
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(1)
                    Case 55
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(2)
                    Case 56
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(3)
                    Case 57
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(4)
                    Case 58
                        Common.g.Address.LoadAddress(Me.myFields(Common.g.Labels.AddressIndex))
                        myReturnValue = Common.g.Address.Address(5)
                    Case 59
                        myReturnValue = Me.IndexLetter
                    Case 60
                        myReturnValue = Me.Locked.ToString
                    Case 61
                        myReturnValue = Me.Progress.ToString
                End Select
            End If
            'Force a data defined return value for this function
            If myReturnValue Is Nothing Then
                myReturnValue = ""
            End If
            Return myReturnValue
        End Get
        Set(ByVal Value As String)
            ' Writes to derived numbers are dropped silently.
            If Index <= 20 Then Me.myFields(Index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the data of this opportunity, in indexable string form.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property DataKey(ByVal theIndex As Integer) As String
        Get
            ' Builds text that sorts the same way as the underlying values: numbers are
            ' zero-padded to 30 integer digits and dates use the sortable "s" pattern. Revenue 510
            ' becomes 30 digits ending in "510" followed by ".00".
            Dim returnvalue As String = ""
            ' st1 pads to 30 integer digits with two decimals; st2 pads whole numbers to 30
            ' digits.
            Dim st1 As String = "000000000000000000000000000000.00"
            Dim st2 As String = "000000000000000000000000000000"
            If theIndex <= 20 Then
                Dim index As Integer = theIndex
                ' Role checks run in this order, so a field number shared by two roles is keyed by
                ' the first match.
                If index = Common.g.Labels.DiscountIndex Then
                    returnvalue = Format(Me.DiscountValue, st1)
                ElseIf index = Common.g.Labels.QuantityIndex Then
                    returnvalue = Format(Me.QuantityValue, st2)
                ElseIf index = Common.g.Labels.AmountIndex Then
                    returnvalue = Format(Me.PriceValue, st1)
                ElseIf index = Common.g.Labels.ProbabilityIndex Then
                    ' Keys the fraction, so 75 percent becomes a padded "0.75".
                    returnvalue = Format(Me.ProbabilityValue, st1)
                Else
                    ' Other stored fields are keyed by their raw text, so empty numeric fields
                    ' stay empty here.
                    returnvalue = CStr(Me.myFields(theIndex))
                End If
                Return returnvalue
            Else
                Dim myIndex As Integer = theIndex - 21
                Select Case myIndex
                    Case 0
                        returnvalue = Format(Me.Revenue(Common.g.Labels.AmountIndex, Common.g.Labels.QuantityIndex, Common.g.Labels.DiscountIndex), st1)
                    Case 1
                        returnvalue = Format(Me.RevenueWeighted, st1)
                    Case 2
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Week)
                        ' Year and month of the week start, then the week number padded to 30
                        ' digits.
                        returnvalue = Format(myDate, "yyyy/MM") & Format(DateAndTime.DatePart(DateInterval.WeekOfYear, myDate), st2)
                    Case 3
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Month)
                        ' The month name follows the sortable year/month prefix, so it does not
                        ' affect ordering.
                        Dim s As String = Format(myDate, "yyyy/MM") & " (" & MonthName(Month(myDate), False) & ")"
                        Dim myreturn As String = s
                        returnvalue = myreturn
                    Case 4
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Quarter)
                        Dim s As String = Format(myDate, "yyyy/MM")
                        Select Case Month(myDate) - 1
                            Case 0
                                s &= " (Q1)"
                            Case 3
                                s &= " (Q2)"
                            Case 6
                                s &= " (Q3)"
                            Case 9
                                s &= " (Q4)"
                        End Select
                        returnvalue = CStr(s)
                    Case 5
                        Dim myValue As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Year)
                        returnvalue = Format(myValue.ToString("yyyy"))
                    Case 6

                        ' Age in whole days, padded so 9 sorts before 10.
                        returnvalue = Me.AgeInDays.ToString(st2)
                    Case 7
                        returnvalue = Common.g.Settings.UserInfo(1)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 8
                        returnvalue = Common.g.Settings.UserInfo(2)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 9
                        returnvalue = Common.g.Settings.UserInfo(3)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 10
                        returnvalue = Common.g.Settings.UserInfo(4)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 11
                        returnvalue = Common.g.Settings.UserInfo(5)    'Data Field Used to write the user or proprietor of this opportunity
                    Case 12
                        Dim myValue As Boolean = Me.PastDue(Common.g.Labels.BookDateIndex)
                        returnvalue = CStr(myValue.ToString)
                    Case 13
                        Dim myvalue As Date = Me.DateCreated
                        returnvalue = myvalue.ToString("s")
                    Case 14
                        Dim myvalue As Date = Me.TimeStampSet
                        returnvalue = myvalue.ToString("s")
                    Case 15
                        returnvalue = Me.SalesOwner
                    Case 16
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 0, 4))
                        ' Keys use JudgementIndex levels rather than description text, so records
                        ' sort by level.
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 17
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 9))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 18
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 10, 14))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 19
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 14))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 20
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 9))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 21
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 10, 14))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 22
                        Dim myVal As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14))
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 23
                        Dim i1 As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisItem, 5, 14))
                        Dim i2 As Integer = CInt(Common.g.Labels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14))
                        Dim myVal As Integer = CInt(((i1 - i2) / 2) + 50)
                        myVal = CInt(Common.g.JudgementIndex(myVal))
                        returnvalue = myVal.ToString(st2)
                    Case 24
                        returnvalue = Me.Watch.ToString
                    Case 25
                        returnvalue = Me.Product
                    Case 26
                        Dim myDate As Date = Me.BookingDate(Common.g.Labels.BookDateIndex, cls_Opportunity.BookingDateType.Day)
                        Return CStr(Format(myDate, "s"))
                    Case 27
                        returnvalue = Format(Me.QuantityValue, st2)
                    Case 28
                        returnvalue = Format(Me.DiscountValue, st1)
                    Case 29
                        returnvalue = Format(Me.PriceValue, st1)
                    Case 30
                        returnvalue = Me.Data(Common.g.Labels.StageIndex)
                    Case 31
                        returnvalue = Format(Me.ProbabilityValue, st1)
                    Case 32
                        returnvalue = Me.Data(Common.g.Labels.TerritoryIndex)
                    Case 33
                        returnvalue = Me.Data(Common.g.Labels.TypeIndex)
                    Case 34
                        ' Sort order is Unknown, Engaged, Contract, Postponed, Won, Lost, numbered
                        ' 1 to 6 independently of the enum values.
                        Dim index As Integer = 0
                        Select Case Me.State
                            Case OpportunityState.Unknown
                                index = 1
                            Case OpportunityState.Engaged
                                index = 2
                            Case OpportunityState.Contract
                                index = 3
                            Case OpportunityState.Postponed
                                index = 4
                            Case OpportunityState.Won
                                index = 5
                            Case OpportunityState.Lost
                                index = 6
                        End Select
                        returnvalue = Format(index, st2)
                    Case 35
                        returnvalue = Me.Data(CInt(Common.g.Labels.CompanyIndex))
                    Case 36
                        returnvalue = Me.Data(Common.g.Labels.ContactIndex)
                    Case 37
                        returnvalue = Me.Data(Common.g.Labels.EmailIndex)
                    Case 38
                        returnvalue = Me.Data(Common.g.Labels.PhoneIndex)
                    Case 39
                        returnvalue = Me.Data(Common.g.Labels.AddressIndex)
                    Case 40
                        ' Only the first 50 journal characters take part in sorting.
                        returnvalue = Left(Me.Journal, 50)
                    Case 41
                        returnvalue = Me.Data(Common.g.Labels.TitleRoleIndex)
                    Case 42
                        returnvalue = Format(Me.ClosedDateTime, "s")
                    Case 43
                        Return Format(Me.SalesCycleDays, CStr(st2))
                    Case 44
                        Return Me.ActiveString
                    Case 45
                        Dim FY As Long
                        ' The year is shifted three places before adding the day: year Y with day
                        ' 45 gives Y followed by "045", so keys sort by year, then day.
                        FY = Me.FY_BookingYear * 1000 + Me.FY_BookingDay
                        Return Format(FY, CStr(st2))
                    Case 46
                        Dim FY As Long
                        FY = Me.FY_BookingYear * 100 + Me.FY_BookingMonth
                        Return Format(FY, CStr(st2))
                    Case 47
                        Dim FY As Long
                        ' One decimal place is enough for quarters 1 to 4: quarter 3 of year Y
                        ' gives Y followed by 3.
                        FY = Me.FY_BookingYear * 10 + Me.FY_BookingQuarter
                        Return Format(FY, CStr(st2))
                    Case 48
                        Dim FY As Long
                        FY = Me.FY_ClosedYear * 1000 + Me.FY_ClosedDay
                        Return Format(FY, CStr(st2))
                    Case 49
                        Dim FY As Long
                        FY = Me.FY_ClosedYear * 100 + Me.FY_ClosedMonth
                        Return Format(FY, CStr(st2))
                    Case 50
                        Dim FY As Long
                        FY = Me.FY_ClosedYear * 10 + Me.FY_ClosedQuarter
                        Return Format(FY, CStr(st2))
                    Case 51
                        returnvalue = Common.g.Address(Me.Data(Common.g.Labels.ContactIndex))
                    Case 52
                        returnvalue = Common.g.Address.LastName(Me.Data(Common.g.Labels.ContactIndex))
                    Case 53
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(0)
                    Case 54
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(1)
                    Case 55
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(2)
                    Case 56
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(3)
                    Case 57
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(4)
                    Case 58
                        Common.g.Address.LoadAddress(Me.Data(Common.g.Labels.AddressIndex))
                        returnvalue = Common.g.Address.Address(5)
                    Case 59
                        returnvalue = Me.IndexLetter
                    Case 60
                        returnvalue = Me.Locked.ToString
                    Case 61
                        returnvalue = Format(Me.Progress, st2)
                End Select
            End If
            Return returnvalue
        End Get
    End Property
    ''' <summary>
    ''' Setting this moves the baseline of the closed test, so a close stamp that was later than the
    ''' old creation date may no longer count as closed.
    ''' </summary>
    Public Property DateCreated() As Date         'Sets or returns the creation date for this file
        Get
            DateCreated = myDate
        End Get
        Set(ByVal Value As Date)
            myDate = Value
        End Set
    End Property
    ''' <summary>
    ''' The constructor sets this to an empty string; Data and DataKey expose it at offset 15.
    ''' </summary>
    Public Property SalesOwner() As String
        'Returns a string identifying the person or account responsible for this opportunity.
        Get
            Return mySalesOwner
        End Get
        Set(ByVal val As String)
            mySalesOwner = val
        End Set
    End Property
    ''' <summary>
    ''' Replaces every template label found in the message with this record's Data value for that
    ''' field.
    ''' </summary>
    Public Function Personalize(ByVal Message As String) As String
        'If the message is empty, return an empty string
        If Message Is Nothing Then Return ""
        If Message.Length = 0 Then Return ""

        'This function returns a formatted string in which all labels in the format string are replaced by the data value represented by that label.
        'Test if synchronization between formatted string and personalizer is intact

        If InStr(Message, Left(Common.g.Labels(1), 3)) = 0 Then Return Message
        ' Messages that do not contain the first three characters of label 1 are returned
        ' untouched, as a quick check that the message uses this template's labels.
        Dim myReturn As String = Message
        Dim counter As Integer
        Dim theLabel As String
        Dim theReplacement As String
        ' Labels are replaced in field order, so a label that is the start of a later label is
        ' replaced first and spoils the later one. Replacement text that contains a later label is
        ' replaced again.
        For counter = 1 To Common.g.Labels.FieldCount
            theLabel = Common.g.Labels(counter)
            theReplacement = Me.Data(counter)
            myReturn = myReturn.Replace(theLabel, theReplacement)
        Next
        Return myReturn
    End Function
    Public Function Tag(ByVal TagString As String) As String   'Returns the information identified by the corresponding labeled format string. 
        Dim myOK As Integer
        Try
            ' Text that CInt cannot convert becomes 0; "3.6" rounds to field 4.
            myOK = CInt(TagString)
        Catch myerror As Exception
            myOK = 0
        End Try
        ' Only field numbers 1 to FieldCount can be reached; anything else gives an empty string.
        If myOK < 1 Or myOK > common.g.Labels.FieldCount Then Return ""
        Return Me.Data(myOK)
    End Function

    Public Function Links_To_String() As String
        'Returns a string comprising all document links stored in this opportunity as strings, delimited by the Delimiter character.
        Dim myReturn As String = ""
        Dim myLink As cls_Link
        For Each myLink In Me.Links
            Dim addString As String = myLink.Export2String
            ' The delimiter is removed from each exported link so Links_From_String can split the
            ' joined text correctly.
            addString = Replace(addString, Me.Delimiter, "")
            If addString.Length > 0 Then
                myReturn &= addString & Me.Delimiter
            End If
        Next myLink
        ' Drops the trailing delimiter character left by the loop; for the default "^" that is the
        ' whole delimiter.
        If myReturn.Length > 0 Then myReturn = Left(myReturn, myReturn.Length - 1)
        Return myReturn
    End Function
    Public Sub Links_From_String(ByVal LinkString As String)
        'Accepts a string comprising one or multiple resource descriptors, punctated by the Delimiter character.
        'Populates the link array of this object with the resources identified in the string vector.
        If LinkString Is Nothing Then Exit Sub
        If LinkString.Length = 0 Then Exit Sub
        ' Split on the current Delimiter; empty pieces from doubled delimiters are skipped below.
        Dim LinkArray As String() = Split(LinkString, Me.Delimiter)
        ' This instance is replaced by a new one for each piece before use.
        Dim myLink As New cls_Link
        For Each s As String In LinkArray
            If Not (s Is Nothing) Then
                If s.Length > 0 Then
                    myLink = New cls_Link()
                    myLink.FromString(s)
                    Try
                        ' Links are keyed by their ID; a link whose ID is already in the
                        ' collection raises on Add, and the Catch skips it.
                        Links.Add(myLink, myLink.ID)
                    Catch
                    End Try
                End If
            End If
        Next s
    End Sub
    Public Function Link_Add(ByVal Description As String, ByVal URL As String) As String
        'Creates a resource link and inserts it in the collection of links of this opportunity.
        Dim theLink As New cls_Link
        theLink.Description = ""
        If Description.Length > 0 Then theLink.Description = Description
        If InStr(URL.ToLower, "http:") > 0 Then theLink.Is_URL = True
        If InStr(URL.ToLower, "www.") > 0 Then theLink.Is_URL = True
        If InStr(URL.ToLower, "ftp.") > 0 Then theLink.Is_URL = True
        If InStr(URL.ToLower, "https:") > 0 Then theLink.Is_URL = True
        theLink.Location = ""
        If URL.Length > 0 Then theLink.Location = URL
        Try
            ' Keyed by the link's own ID, the same key Link_Remove and Link_Get use.
            Links.Add(theLink, theLink.ID)
        Catch
            ' A failed insert returns an empty ID, which callers can test for.
            theLink.ID = ""
        End Try
        Return theLink.ID
    End Function
    Public Function Link_Remove(ByVal LinkID As String) As Boolean
        'Accepst a string specifying a link ID, searches for it in the links collection, and removes it if possible. Returns true if successful.
        Try
            ' Collection.Remove raises when the key is missing, which maps to False.
            Links.Remove(LinkID)
        Catch
            Return False
        End Try
        Return True
    End Function
    Public Function Link_Get(ByVal LinkID As String) As cls_Link
        'Returns the linkObject identified by the LinkID value. If nothing is returned, the ID was not found.
        Dim theLink As cls_Link
        Try
            ' A missing key raises and gives Nothing.
            theLink = CType(Links.Item(LinkID), cls_Link)
        Catch
            theLink = Nothing
        End Try
        Return theLink
    End Function
    Public Sub Journal_Add_Entry(ByVal Message As String, ByVal Add_TimeStamp As Boolean, ByVal Entry_Time As Date)
        'Appends a journal entry to the internal journal.
        Dim stampString As String = ""
        ' The timestamp text comes from the journalizer using the name and formats held in the
        ' global settings; without a timestamp the entry begins with a single space.
        If Add_TimeStamp Then stampString = Me.myJournalizer.DateTimeStamp(common.g.Settings.Journal_DateTimeStampName, Common.g.Settings.Journal_DateStampFormat, Common.g.Settings.Journal_TimeStampFormat, Entry_Time)
        ' New entries go in front, so the journal reads newest first.
        Me.Journal = stampString & " " & Message & vbCrLf & Me.Journal
        ' Adding a journal entry counts as a modification and updates LastModified.
        Me.TimeStamp()
    End Sub
    ''' <summary>
    ''' Copies visibility, journal fields, watch flag, state, close stamp, analysis slots 0 to 14,
    ''' and fields and field types 1 to 20. ID and creation date come from the new instance's
    ''' constructor; links, sales owner, progress, Locked and the other public flags are not copied.
    ''' </summary>
    Public Function Clone() As cls_Opportunity
        'Copies this opportunity into a new instance. Analysis arrays and journal information are copied as well.
        Dim i As Integer
        Dim myNewOpportunity As New cls_Opportunity
        With myNewOpportunity
            .IsVisibleInList = Me.IsVisibleInList
            .Journal = Me.Journal
            .Journal1 = Me.Journal1
            .Journal2 = Me.Journal2
            .Watch = Me.Watch
            .State = Me.State
            ' The close date is copied as a stamp; the clone's IsClosedDateSet compares it with
            ' the clone's own creation date.
            .CloseDateTime_Stamp = Me.ClosedDateTime
            .IsVisibleInList = Me.myVisible
            For i = 0 To 14
                .AnalysisItem(i) = Me.AnalysisItem(i)
                .AnalysisCompetitiveItem(i) = Me.AnalysisCompetitiveItem(i)

            Next i
            For i = 1 To 20
                ' Copying through Data applies its read rules, so an empty numeric or currency
                ' field arrives in the clone as "0".
                .Data(i) = Me.Data(i)
                .FieldType(i) = Me.FieldType(i)
            Next i
        End With
        Return myNewOpportunity
    End Function
    ''' <summary>
    ''' No return type is declared, so this returns Object (Nothing); callers use it only for its
    ''' effect on the array.
    ''' </summary>
    Public Function SetAnalysisNeutral(ByVal theArray As Array)
        'Sets the passed array of analysis items to the neutral point, "50". 
        'Assumes a zero based array of integer items
        Dim i As Integer
        ' Stops one below the upper bound: for the 16-slot analysis arrays that sets slots 0 to
        ' 14, exactly the slots the analysis code uses.
        For i = 0 To theArray.GetUpperBound(0) - 1
            theArray(i) = 50
        Next i
    End Function

    ''' <summary>
    ''' Reformats every field from 1 to 19 that the template styles as a date picker, using the
    ''' global DateFormat.
    ''' </summary>
    Public Function RepairDates() As Integer    'Reformats all date fields and returns the number of date fields processed
        Dim myChanges As Integer = 0
        Dim myCount As Integer
        For myCount = 1 To 19
            ' The count includes every date-styled field, whether or not its text actually
            ' changed.
            If common.g.Labels.Style(myCount) = multiField.ControlStyle.DatePickControl Then
                myChanges = myChanges + 1
                Try
                    Me.myFields(myCount) = Format(CDate(Me.myFields(myCount)), common.g.DateFormat)
                Catch mye As Exception
                    ' Text that will not parse as a date is replaced by the current date.
                    Me.myFields(myCount) = Format(Now, common.g.DateFormat)
                End Try
            End If
        Next myCount
        Return myChanges
    End Function

    Public Overrides Function ToString() As String
        Dim myString As String = ""
        Dim myCounter As Integer
        For myCounter = 1 To common.g.Labels.FieldCount
            ' Includes only fields that have text and that settings enable for text output; empty
            ' numeric fields read as "0" through Data and so are included.
            If (Me.Data(myCounter).Length > 0) And
               common.g.Settings.Opportunity_Field_2String(myCounter) Then
                Dim myLabel As String = common.g.Labels.Label(myCounter)
                ' Multi-value text stored with "^" separators is shown with ", " between values.
                myString &= myLabel & ": " & Replace(Me.Data(myCounter), "^", ", ") & vbCrLf
            End If
        Next myCounter
        Return myString
    End Function

    ''' <summary>
    ''' Sets the modification date to the current date and time.
    ''' </summary>
    ''' <remarks>
    ''' Be aware that the account holding information about this object will have 
    ''' to account for this modified date when re-captured.
    ''' </remarks>
    Public Sub TimeStamp()
        ' Called after journal additions; any code that edits data must call it itself if it wants
        ' LastModified updated.
        Me.myLastModifiedDate = Now
    End Sub

    ''' <summary>
    ''' Order matters here: creation date first, then the close reset, so both dates are equal and
    ''' the record starts open.
    ''' </summary>
    Public Sub New()
        'Reset all character values, set all date values equal to the instance creation date.
        'Ensures that no data corruption will occur due to the instantiation of this object.
        Dim myCount As Integer
        ' Blanks the field slots so Data and ToString see empty text instead of Nothing.
        For myCount = 0 To Me.myFields.GetUpperBound(0) - 1
            Me.myFields(myCount) = ""
        Next myCount
        ' Each new instance, including every clone, gets its own GUID.
        Me.NewID()
        Me.mySalesOwner = ""
        Me.myDate = Now
        ' Must follow the myDate assignment; equal dates make IsClosedDateSet False.
        Me.ClosedDateTime_Reset() 'Default that the sales cycle is NOT closed. 
        Me.Watch = False
        Me.State = OpportunityState.Unknown

        'Set up Analysis to neutral value. 
        Me.SetAnalysisNeutral(Me.AnalysisItem)
        ' Both arrays start at the neutral 50 in slots 0 to 14.
        Me.SetAnalysisNeutral(Me.AnalysisCompetitiveItem)
        ' Slot 0 of the competitive array is set to 0; the competitive composites use slots 5 to
        ' 14 only.
        Me.AnalysisCompetitiveItem(0) = 0
        'Extensions added to support the GUI module
        Me.Locked = False
        Me.Previous_Name = ""
        Me.IsNotFiltered = True 'Until appropriallocated otherwise.
        Me.Pipeline_ID = ""
        Me.Progress = 0     'If we are declaring consultation, there has been no progress. 
    End Sub
    ''' <summary>
    ''' Replaces ID with a new GUID string; links and other records that held the old ID are not
    ''' updated.
    ''' </summary>
    Public Sub NewID()
        'Generates a new unique identifier.
        ID = System.Guid.NewGuid.ToString
    End Sub

    ''' <summary>
    ''' Returns a comma-separated text of slots 0 to 14, for example fifteen values "50,50,…,50";
    ''' the return type is undeclared and so Object.
    ''' </summary>
    Public Function Analysis2String(ByVal theAnalysisItemArray As System.Array, Optional ByVal InsertProgressValue As Boolean = False)
        'Returns the strings of the ptoblem analysis array as a string, punctated by the , inserted in between.
        Dim myCounter As Integer
        Dim myAnalysisString As String = ""
        If InsertProgressValue Then
            Try
                ' Writes Progress into slot 0 of the caller's array, changing that array;
                ' ProgressFromString reads this first value back.
                theAnalysisItemArray(0) = Me.Progress
            Catch mye As Exception
            End Try
        End If
        ' Exactly 15 entries are read, so the array must have at least slots 0 to 14.
        For myCounter = 0 To 14
            Dim theValue As Integer = CInt(theAnalysisItemArray(myCounter))
            myAnalysisString = myAnalysisString & theValue.ToString & ","

        Next myCounter
        ' Removes the trailing comma left by the loop.
        Return Left(myAnalysisString, myAnalysisString.Length - 1)
    End Function
    Public Sub AnalysisFromString(ByVal thestring As String, ByVal theArray As System.Array)
        'Accpepts an analysis string, typically punctated by , characters, and populates an analysis array with the data given.
        If thestring.Length < 1 Then Exit Sub
        ' Fills slots 0 to the array's upper bound; an array with an upper bound below 1 is left
        ' alone.
        Dim myIndexValue As Integer = theArray.GetUpperBound(0)
        If myIndexValue < 1 Then Exit Sub
        Dim myRecord() As String
        Dim myLength As Integer
        Dim Looper As Integer
        ' Extra entries in the text beyond the array are ignored.
        myRecord = Split(thestring, ",")
        myLength = myRecord.GetUpperBound(0)
        For Looper = 0 To myIndexValue
            If Looper <= myLength Then
                ' Entries that are missing or not numeric keep the slot's current value: "10,x,30"
                ' sets slot 0 to 10 and slot 2 to 30 and leaves slot 1 unchanged.
                If IsNumeric(myRecord(Looper)) Then
                    theArray(Looper) = CInt(myRecord(Looper))
                End If
            End If
        Next Looper
    End Sub
    Public Function ProgressFromString(ByVal TheAnalysisString As String, Optional ByVal SetMyProgress As Boolean = True) As Integer
        Dim myProg As Integer = 0
        'Retrieves progress value from an analysis string
        If TheAnalysisString Is Nothing Then Return 0
        If TheAnalysisString.Length = 0 Then Return 0
        ' Text without a comma is not treated as an analysis string and gives 0.
        If InStr(TheAnalysisString, ",") = 0 Then Return 0
        Dim myRecord() As String
        myRecord = Split(TheAnalysisString, ",")
        Try
            ' Only the first entry is read; a non-numeric first entry leaves 0.
            If IsNumeric(myRecord(0)) Then
                myProg = CInt(myRecord(0))
            End If
            ' Clamped to 0..100: "120,50,…" gives 100.
            If myProg > 100 Then myProg = 100
            If myProg < 0 Then myProg = 0
        Catch mye As Exception
            myProg = 0
        End Try
        ' By default the value is also stored in Progress; pass False to only read it.
        If SetMyProgress Then Me.Progress = myProg
        Return myProg
    End Function
    Public Sub SetLabels(ByVal theLabels As cls_Template)
        'Handle discrepancies between hard-defined and dynamic label
        Dim myFieldCounter As Integer = Common.g.Labels.FieldCount
        ' Copies only as many labels as both templates have, so a shorter template leaves the
        ' remaining keyword slots as they were.
        If theLabels.FieldCount < Common.g.Labels.FieldCount Then myFieldCounter = theLabels.FieldCount
        Dim myCounter As Integer
        For myCounter = 1 To myFieldCounter
            Me.myKeyWords(myCounter) = theLabels.Label(myCounter)
        Next
    End Sub
    Private Function ToNumber(ByVal value As String) As String
        'Returns the input string without any non - numeric characters.
        Dim myCounter As Integer
        Dim numStr As String = ""
        For myCounter = 0 To value.Length - 1
            Dim myChar As String = value.Substring(myCounter, 1)
            Select Case myChar
                ' Keeps digits, commas and dots only; minus signs and other characters are
                ' dropped, so "-5" becomes "5" and "USD 1,250.00" becomes "1,250.00".
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ",", "."
                    numStr &= myChar
            End Select
        Next myCounter
        Return numStr
    End Function

End Class
End Namespace
