' Stores one contact or sales-opportunity record and derives display text, sort keys, money
' figures and fiscal-period values from it. Up to twenty raw text fields live in myFields and are
' reached through Data, which also serves indexes 21 to 43 as computed values such as period
' buckets, age, owner, rating, status and address parts. Most role properties first ask the global
' g.Contact_Template which field index plays a role (book date, amount, email and so on) and treat
' an index of 0 as not assigned. Date-based values all pass through NextDateByPeriod, and DataKey
' mirrors Data's index scheme to give keys that sort correctly as plain text.
Namespace Library
Public Class cls_Contact
    ''' <summary>
    ''' Raw field text. The Data setter only writes indexes 0 to 20, while the constructor sets
    ''' indexes 0 through 82 to empty strings so that Length checks elsewhere do not meet Nothing.
    ''' </summary>
    Public myFields(83) As String
    ''' <summary>
    ''' Field labels copied in by SetLabels and searched by LabelToIndex over positions 1 to
    ''' FieldCount.
    ''' </summary>
    Private myKeyWords(83) As String
    ''' <summary>
    ''' Indexed by RatingValue; the seven entries cover values 0 through 6, the same range that
    ''' Data(30) checks before indexing.
    ''' </summary>
    Public RatingDescription() As String = {"Unknown", "Very Low", "Low", "Average", "Positive", "Very Positive", "Excellent"}

    ''' <summary>
    ''' VB Collection of cls_Link objects keyed by each link's ID. Adding an existing key raises an
    ''' error, which Links_From_String and Link_Add catch.
    ''' </summary>
    Public Links As New Collection
    Public LastModified As Date
    Public DateCreated As Date
    ''' <summary>
    ''' Set equal to DateCreated by the constructor. The FY_Closed properties read it only once the
    ''' record is no longer active.
    ''' </summary>
    Public DateClosed As Date

    'Information prefixed with My are internal and should not be cloned. These variables
    'should not be accessible through the input mode's interface.
    Friend ID As String                                 'Used to identify which opportunity the record belongs to.
    '                                                   'ID Must be unique within a data folder
    Private mySalesOwner As String = "Example Vendor"
    ''' <summary>
    ''' Private and never reassigned in this class, so Clone always copies True into the clone's
    ''' IsVisibleInList.
    ''' </summary>
    Private myVisible As Boolean = True
    ''' <summary>
    ''' Only Lead and Engaged count as active (see IsActive). DataKey maps the six values to sort
    ''' ranks 1 to 6.
    ''' </summary>
    Public Enum ContactStatus
        Unknown = 0
        Lead = 1
        Engaged = 2
        Customer = 3
        Hold = 4
        Completed = 5
    End Enum
    ''' <summary>
    ''' Selects the period start that NextDateByPeriod returns: the date itself, or the first day of
    ''' its week, month, quarter or year.
    ''' </summary>
    Public Enum BookingDateType
        Day = 0
        Week = 1
        Month = 2
        Quarter = 3
        Year = 4
    End Enum
    ''' <summary>
    ''' One type per field, stored in myFieldTypes through the FieldType property. The values run 1
    ''' to 7 in sequence.
    ''' </summary>
    <Flags()> Public Enum dataFieldType
        Text = 1
        Quantity = 2
        Price = 3
        Percentage = 4
        NotableDate = 5
        Logical = 6
        Agreement = 7
    End Enum
    ''' <summary>
    ''' Valid indexes are 0 to 21. Clone copies types 1 to 20.
    ''' </summary>
    Private myFieldTypes(21) As dataFieldType
    ''' <summary>
    ''' Drives IsActive, StatusByString, the completed-record branches of the day counts, and the
    ''' DataKey status rank.
    ''' </summary>
    Public Status As ContactStatus
    ''' <summary>
    ''' Journal_Add_Entry puts each new entry in front of the existing text, so this reads newest
    ''' first. Journal1 and Journal2 work the same way.
    ''' </summary>
    Public Journal As String
    Public Journal1 As String
    Public Journal2 As String
    ''' <summary>
    ''' Six address parts, returned by Data(36) through Data(41) and by DataKey at the same indexes.
    ''' </summary>
    Public Address() As String = {"", "", "", "", "", ""}

    'Rating and Progress are numeric variables; RatingDescription holds the words for each rating value.
    Public RatingValue As Integer
    ''' <summary>
    ''' Stored as a whole percent: 45 shows as "45%" in both Data(31) and Summary_Html, which
    ''' divides by 100 before FormatPercent.
    ''' </summary>
    Public ProgressValue As Integer
    Private myFYYear As New clsFY_Year
    Public IsVisible_In_Category As Boolean
    Public IsVisibleInList As Boolean
    ''' <summary>
    ''' Builds the timestamp prefix for Journal_Add_Entry from the journal format settings.
    ''' </summary>
    Dim myJournalizer As New clsJournalizer

    'If someone wants to use alternate field delimiters when outputing strings, they
    'should set this string to the desired substitution and the program should use it
    'in all cases where it outputs the record.
    Public Delimiter As String = "^"
    Public Locked As Boolean
    ''' <summary>
    ''' A Date left as Nothing, which is DateTime.MinValue. NextDateByPeriod returns this when there
    ''' is no usable date, so callers compare against it to mean "no date".
    ''' </summary>
    Dim NullDate As Date = Nothing
    Public Previous_Name As String
    Public IsNotFiltered As Boolean
    Public Pipeline_ID As String

    Public ReadOnly Property Name_Lastname_Firstname() As String
        Get
            Dim theAddress As clsAddress
        End Get
    End Property
    ''' <summary>
    ''' The getter maps the enum to a word and falls back to "Unknown". The setter ignores case, so
    ''' "CUSTOMER" sets Customer, and any unrecognised text sets Unknown.
    ''' </summary>
    Public Property StatusByString() As String
        Get
            StatusByString = "Unknown"
            Select Case Status
                Case cls_Contact.ContactStatus.Lead
                    Return "Lead"
                Case cls_Contact.ContactStatus.Engaged
                    Return "Engaged"
                Case cls_Contact.ContactStatus.Hold
                    Return "Hold"
                Case cls_Contact.ContactStatus.Customer
                    Return "Customer"
                Case cls_Contact.ContactStatus.Completed
                    Return "Completed"
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case Value.ToLower
                Case "lead"
                    Status = cls_Contact.ContactStatus.Lead
                Case "engaged"
                    Status = cls_Contact.ContactStatus.Engaged
                Case "hold"
                    Status = cls_Contact.ContactStatus.Hold
                Case "customer"
                    Status = cls_Contact.ContactStatus.Customer
                Case "completed"
                    Status = cls_Contact.ContactStatus.Completed
                Case Else
                    Status = cls_Contact.ContactStatus.Unknown
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Field 1 as stored. IndexLetter and the address-based Data indexes 34 and 35 read the same
    ''' field.
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            Return Data(1)
        End Get
    End Property
    ''' <summary>
    ''' HTML fragment of label and bold-value pairs. The first pair skips the leading break so the
    ''' block does not start with an empty line. Example: ProgressValue 45 becomes 0.45 and is
    ''' formatted as "45%".
    ''' </summary>
    Public ReadOnly Property Summary_Html() As String
        Get
            Summary_Html = _Add_HTMLLine("Created", DateCreated.ToShortDateString, True)
            Summary_Html &= _Add_HTMLLine("Age (in days)", AgeInDays.ToString)
            Summary_Html &= _Add_HTMLLine("Last modified date", LastModified.ToShortDateString)
            Summary_Html &= _Add_HTMLLine("Last modfied time", LastModified.ToShortTimeString)
            Summary_Html &= _Add_HTMLLine("Owner", SalesOwner)
            Summary_Html &= _Add_HTMLLine("Rating", RatingDescription(RatingValue))
            Summary_Html &= _Add_HTMLLine("Progress", FormatPercent(ProgressValue / 100, 0))
        End Get
    End Property
    ''' <summary>
    ''' Returns "title: &lt;b&gt;body&lt;/b&gt;" with a "&lt;br&gt;&lt;/br&gt;" prefix unless
    ''' SkipBreak is set. No return type is declared, so the result is typed Object.
    ''' </summary>
    Private Function _Add_HTMLLine(ByVal title As String, ByVal Body As String, Optional ByVal SkipBreak As Boolean = False)
        Dim Break As String = ""
        If Not SkipBreak Then Break = "<br></br>"
        Return Break & title & ": <b>" & Body & "</b>"
    End Function

    ''' <summary>
    ''' Returns "" for empty data. A "Journal" title gets a banner line in place of the title,
    ''' "Revenue" is passed through FormatCurrency, and an empty title gives the data alone. A
    ''' conversion failure, such as non-numeric revenue text, is caught and yields "".
    ''' </summary>
    Private Function _Add_Line_2_Summary(ByVal title As String, ByVal Data As String) As String
        _Add_Line_2_Summary = ""
        If Data.Length > 0 Then
            Try
                If title = "Journal" Then
                    _Add_Line_2_Summary = " :: :: :: :: :: :: :: :: :: :: ::  JOURNAL :: :: :: :: :: :: :: :: :: :: ::  " & vbCrLf & Data & vbCrLf
                ElseIf title = "Revenue" Then
                    _Add_Line_2_Summary = title & ": " & FormatCurrency(Data) & vbCrLf
                Else
                    If title.Length = 0 Then
                        _Add_Line_2_Summary = Data & vbCrLf
                    Else
                        _Add_Line_2_Summary = title & ": " & Data & vbCrLf
                    End If
                End If
            Catch
                _Add_Line_2_Summary = ""
            End Try
        End If
    End Function
    ''' <summary>
    ''' First character of field 1, for example "Smith" gives "S", or "None" when the field is
    ''' empty. The constructor's empty-string setup keeps Length from failing on a new record.
    ''' </summary>
    Public ReadOnly Property IndexLetter() As String
        Get
            Dim letter As String = "None"
            If myFields(1).Length > 0 Then letter = Left(myFields(1), 1)
            Return letter
        End Get
    End Property
    ''' <summary>
    ''' Default property building one delimited mail-merge row whose columns follow the headings
    ''' from Mailmerge_Contact_Labels. The parameter named Delimiter hides the class field of the
    ''' same name, so the caller's separator is used here and not "^".
    ''' </summary>
    Default Public ReadOnly Property MailMerge_Contact(ByVal Delimiter As String) As String
        Get
            'The address is stored as a single string.
            'g.Address is a shared resource, so cloning or attempting to use multithreading may cause the code to fail
            'because the address componets may contend.
            g.Address.LoadAddress(Data(g.Contact_Template.AddressIndex))
            Dim Report As String
            Report = g.Address(Data(g.Contact_Template.ContactIndex))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.LastName(Data(g.Contact_Template.ContactIndex)))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(0))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(1))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(2))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(3))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(4))
            Report = g.BuildDelimitedString(Report, Delimiter, g.Address.Address(5))
            Return Report
        End Get
    End Property
    ''' <summary>
    ''' Header row with eight columns, matching the two name values and six address parts that
    ''' MailMerge_Contact emits.
    ''' </summary>
    Public ReadOnly Property Mailmerge_Contact_Labels(ByVal Delimiter As String) As String
        Get
            Dim Report As String = "First Name"
            Report = g.BuildDelimitedString(Report, Delimiter, "Last Name")
            Report = g.BuildDelimitedString(Report, Delimiter, "Address 1")
            Report = g.BuildDelimitedString(Report, Delimiter, "Address 2")
            Report = g.BuildDelimitedString(Report, Delimiter, "City")
            Report = g.BuildDelimitedString(Report, Delimiter, "State")
            Report = g.BuildDelimitedString(Report, Delimiter, "Postal Code")
            Report = g.BuildDelimitedString(Report, Delimiter, "Country Or Region")
            Return Report
        End Get
    End Property
    ''' <summary>
    ''' 0 while the record is active. Otherwise it is the fiscal year that g.Settings.FY_Year
    ''' assigns to DateClosed.
    ''' </summary>
    Public ReadOnly Property FY_ClosedYear() As Integer
        Get
            FY_ClosedYear = 0
            If IsActive = False Then FY_ClosedYear = g.Settings.FY_Year.Year_Is(Me.DateClosed)
        End Get
    End Property
    ''' <summary>
    ''' "Active" when the quarter is 0. Otherwise, for example, year 7 and quarter 3 give "FY7, Q3".
    ''' </summary>
    Public ReadOnly Property FY_ClosedQuarterString() As String
        Get
            FY_ClosedQuarterString = "Active"
            Dim Q As Integer = Me.FY_ClosedQuarter
            If Q > 0 Then FY_ClosedQuarterString = "FY" & FY_ClosedYear.ToString & ", Q" & Q.ToString
        End Get
    End Property
    Public ReadOnly Property FY_ClosedQuarter() As Integer
        Get
            FY_ClosedQuarter = 0
            If IsActive = False Then FY_ClosedQuarter = g.Settings.FY_Year.Quarter_Is(Me.DateClosed)
        End Get
    End Property
    ''' <summary>
    ''' The month is zero-padded to two digits, so month 3 of year 7 gives "FY7, 03".
    ''' </summary>
    Public ReadOnly Property FY_ClosedMonthString() As String
        Get
            FY_ClosedMonthString = "Active"
            Dim Q As Integer = Me.FY_ClosedMonth
            If Q > 0 Then FY_ClosedMonthString = "FY" & FY_ClosedYear.ToString & ", " & Format(Q, "00")
        End Get
    End Property
    Public ReadOnly Property FY_ClosedMonth() As Integer
        Get
            FY_ClosedMonth = 0
            If IsActive = False Then FY_ClosedMonth = g.Settings.FY_Year.Month_Is(Me.DateClosed)
        End Get
    End Property
    ''' <summary>
    ''' The day is padded to three digits, so day 45 of year 7 gives "FY7, 045".
    ''' </summary>
    Public ReadOnly Property FY_ClosedDayString() As String
        Get
            FY_ClosedDayString = "Active"
            Dim Q As Integer = Me.FY_ClosedDay
            If Q > 0 Then FY_ClosedDayString = "FY" & FY_ClosedYear.ToString & ", " & Format(Q, "000")
        End Get
    End Property
    Public ReadOnly Property FY_ClosedDay() As Integer
        Get
            FY_ClosedDay = 0
            If IsActive = False Then FY_ClosedDay = g.Settings.FY_Year.Day_Is(Me.DateClosed)
        End Get
    End Property
    ''' <summary>
    ''' 0 when no book-date role is assigned. Otherwise the exact booking date (period Day) is
    ''' passed to the fiscal-year settings. The quarter, month and day properties below follow the
    ''' same pattern.
    ''' </summary>
    Public ReadOnly Property FY_BookingYear() As Integer
        Get
            FY_BookingYear = 0
            If g.Contact_Template.BookDateIndex > 0 Then
                Dim d As Date = Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day)
                FY_BookingYear = g.Settings.FY_Year.Year_Is(d)
            End If
        End Get
    End Property
    ''' <summary>
    ''' "No Booking Date" when FY_BookingQuarter is 0. Otherwise it reads like "FY7, Q2".
    ''' </summary>
    Public ReadOnly Property FY_BookingQuarterString() As String
        Get
            Dim q As Integer = FY_BookingQuarter
            FY_BookingQuarterString = "No Booking Date"
            If q > 0 Then FY_BookingQuarterString = "FY" & FY_BookingYear.ToString & ", Q" & q.ToString
        End Get
    End Property
    Public ReadOnly Property FY_BookingQuarter() As Integer
        Get
            FY_BookingQuarter = 0
            If g.Contact_Template.BookDateIndex > 0 Then
                Dim d As Date = Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day)
                FY_BookingQuarter = g.Settings.FY_Year.Quarter_Is(d)
            End If
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonthString() As String
        Get
            FY_BookingMonthString = "No Booking Date"
            Dim Q As Integer = FY_BookingMonth
            If Q > 0 Then FY_BookingMonthString = "FY" & FY_BookingYear.ToString & ", " & Format(Q, "00")
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonth() As Integer
        Get
            FY_BookingMonth = 0
            If g.Contact_Template.BookDateIndex > 0 Then
                Dim d As Date = Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day)
                FY_BookingMonth = g.Settings.FY_Year.Month_Is(d)
            End If
        End Get
    End Property
    Public ReadOnly Property FY_BookingDay() As Integer
        Get
            FY_BookingDay = 0
            If g.Contact_Template.BookDateIndex > 0 Then
                Dim d As Date = Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day)
                FY_BookingDay = g.Settings.FY_Year.Day_Is(d)
            End If
        End Get
    End Property
    ''' <summary>
    ''' True only for Lead and Engaged. Customer, Hold, Completed and Unknown are all inactive,
    ''' which makes the FY_Closed values non-zero and stops PastNextStepDate from ever reporting
    ''' overdue.
    ''' </summary>
    Public ReadOnly Property IsActive() As Boolean
        Get
            IsActive = False
            If Status = ContactStatus.Lead Or Status = ContactStatus.Engaged Then IsActive = True
        End Get
    End Property
    Public ReadOnly Property ActiveString() As String
        Get
            ActiveString = "Not Active"
            If IsActive Then ActiveString = "Active"
        End Get
    End Property
    Public ReadOnly Property DaysUntilClosingString() As String
        Get
            'If the record is active, then DaysUntilClosing is estimated by looking at the booking date.
            'If the record is completed, the length of the sales cycle is reported instead.
            'A positive number of days implies the record is due, and a negative number indicates the record is overdue
            ' as of now.

            Dim Report As String = "Unknown"
            ' Worked cases: 0 gives "Expected today", 1 gives "Expected tomorrow", 5 gives "5 days
            ' until closing", -1 gives "One day overdue" and -4 gives "4 days overdue".
            Dim i As Integer = Me.DaysUntilClosing
            If g.Contact_Template.BookDateIndex > 0 Then
                Select Case i
                    Case 0
                        Report = "Expected today (" & Now.ToShortDateString & ")"
                    Case 1
                        Report = "Expected tomorrow (" & DateAdd(DateInterval.Day, 1, Now).ToShortDateString & ")"
                    Case Is > 1
                        Report = i.ToString & " days until closing"
                    Case -1
                        Report = "One day overdue"
                    Case Is < -1
                        Report = (i * -1).ToString & " days overdue"
                End Select
            End If
            ' Completed records always report cycle length, even when no book-date role exists.
            If Me.Status = ContactStatus.Completed Then Report = SalesCycleDaysString
            Return Report
        End Get
    End Property

    ''' <summary>
    ''' Days from today to the booking date; positive means upcoming. DateDiff with DayOfYear counts
    ''' calendar days here, so a booking three days ahead gives 3. An ArgumentException is caught
    ''' and gives 0.
    ''' </summary>
    Public ReadOnly Property DaysUntilClosing() As Integer
        Get
            Dim i As Integer = 0
            If g.Contact_Template.BookDateIndex > 0 Then
                Try
                    Dim CloseDate As Date = Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day)
                    i = DateDiff(DateInterval.DayOfYear, Today, CloseDate)
                Catch ex As ArgumentException
                    i = 0
                End Try
            End If
            Return i
        End Get
    End Property
    ''' <summary>
    ''' The prefix depends only on Completed; every other status reads "Active: ". Example: 1 gives
    ''' "Completed: 1 day" and 12 gives "Completed: 12 days".
    ''' </summary>
    Public ReadOnly Property SalesCycleDaysString() As String
        Get
            Dim i As Integer = Me.SalesCycleDays
            Dim Action As String = "Active: "
            If Me.Status = ContactStatus.Completed Then Action = "Completed: "
            If i = 1 Then
                Return Action & "1 day"
            Else
                Return Action & i.ToString & " days"
            End If
        End Get
    End Property
    ''' <summary>
    ''' For completed records it counts whole days between creation and closing: 2,000 minutes \
    ''' 1440 gives 1. A negative span is clamped to 0. Any other status uses AgeInDays.
    ''' </summary>
    Public ReadOnly Property SalesCycleDays() As Integer
        Get
            Dim i As Integer = 0
            If Me.Status = ContactStatus.Completed Then
                Dim l As Long
                Try
                    l = DateDiff(DateInterval.Minute, Me.DateCreated, Me.DateClosed)
                Catch ex As ArgumentException
                    l = 0
                End Try
                i = l \ 1440
                If i < 0 Then i = 0
            Else
                i = Me.AgeInDays
            End If
            Return i
        End Get
    End Property
    ''' <summary>
    ''' True when theIndex equals any role index in the template. Because unassigned roles hold 0,
    ''' an index of 0 matches whenever any listed role is unassigned.
    ''' </summary>
    Public ReadOnly Property IsDataFieldIndexed(ByVal theIndex As Integer) As Boolean
        Get
            IsDataFieldIndexed = False

            Select Case theIndex
                Case g.Contact_Template.AddressIndex, g.Contact_Template.AmountIndex _
                        , g.Contact_Template.BookDateIndex, g.Contact_Template.CompanyIndex _
                                                      , g.Contact_Template.ContactIndex _
                                                 , g.Contact_Template.DiscountIndex _
                                                        , g.Contact_Template.EmailIndex _
                                                         , g.Contact_Template.PhoneIndex _
                                                   , g.Contact_Template.ProbabilityIndex _
                                                      , g.Contact_Template.ProductIndex _
                                                     , g.Contact_Template.QuantityIndex _
                                                        , g.Contact_Template.StageIndex _
                                                    , g.Contact_Template.TerritoryIndex _
                                                    , g.Contact_Template.TitleRoleIndex
                    Return True
            End Select
        End Get
    End Property
    ''' <summary>
    ''' True only when a book-date role exists, the record is active and its booking date falls
    ''' before today.
    ''' </summary>
    Public ReadOnly Property IsOverdue() As Boolean
        Get
            IsOverdue = False
            If g.Contact_Template.BookDateIndex > 0 Then IsOverdue = Me.PastNextStepDate(g.Contact_Template.BookDateIndex)
        End Get
    End Property
    ''' <summary>
    ''' The month comes from the Day period and the year from the Year period. Both come from the
    ''' same booking date, so this is true only when that date lies in the current calendar month of
    ''' the current year.
    ''' </summary>
    Public ReadOnly Property IsThisMonth() As Boolean
        Get
            IsThisMonth = False
            If g.Contact_Template.BookDateIndex > 0 Then
                Dim current_month As Integer = DatePart(DateInterval.Month, Now)
                Dim current_year As Integer = DatePart(DateInterval.Year, Now)
                Dim BookingMonth As Integer = DatePart(DateInterval.Month, Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Day))
                Dim BookingYear As Integer = DatePart(DateInterval.Year, Me.NextDateByPeriod(g.Contact_Template.BookDateIndex, BookingDateType.Year))
                If current_month = BookingMonth And current_year = BookingYear Then IsThisMonth = True
            End If
        End Get
    End Property
    ''' <summary>
    ''' The contact and company lines are added only when non-empty, each ending in CRLF, and the
    ''' address block follows. A private clsAddress is used here in place of the shared g.Address,
    ''' so this does not disturb g.Address state used by MailMerge_Contact.
    ''' </summary>
    Public ReadOnly Property Letter_Heading() As String
        'Description: Returns string containing contact, company and address data for output in letter format.
        Get
            Letter_Heading = ""
            Dim buffer As String
            If g.Contact_Template.ContactIndex > 0 Then
                buffer = Me.Data(g.Contact_Template.ContactIndex)
                If buffer.Length > 0 Then Letter_Heading &= buffer & vbCrLf
            End If
            If g.Contact_Template.CompanyIndex > 0 Then
                buffer = Me.Data(g.Contact_Template.CompanyIndex)
                If buffer.Length > 0 Then Letter_Heading &= buffer & vbCrLf
            End If
            If g.Contact_Template.AddressIndex > 0 Then
                buffer = Me.Data(g.Contact_Template.AddressIndex)
                Dim tempAddress As New clsAddress
                tempAddress.LoadAddress(buffer)
                Letter_Heading &= tempAddress.Address_Letter
                tempAddress = Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' When the role is unassigned the getter returns placeholder text; when the role is assigned
    ''' but the field is empty it returns "". Contact, Phone, Email, Company, ProbabilityString,
    ''' Type, Territory, Stage and Product all follow this pattern.
    ''' </summary>
    Public ReadOnly Property TitleRole() As String
        Get
            TitleRole = "Role not identified"
            If g.Contact_Template.TitleRoleIndex > 0 Then TitleRole = Me.Data(g.Contact_Template.TitleRoleIndex)
        End Get
    End Property
    Public ReadOnly Property Contact() As String
        Get
            Contact = "Contact not identified"
            If g.Contact_Template.ContactIndex > 0 Then Contact = Me.Data(g.Contact_Template.ContactIndex)
        End Get
    End Property
    Public ReadOnly Property Phone() As String
        Get
            Phone = "Telephone number not identified"
            If g.Contact_Template.PhoneIndex > 0 Then Phone = Me.Data(g.Contact_Template.PhoneIndex)
        End Get
    End Property
    Public ReadOnly Property Email() As String
        Get
            Email = "Email address not identified"
            If g.Contact_Template.EmailIndex > 0 Then Email = Me.Data(g.Contact_Template.EmailIndex)
        End Get
    End Property
    ''' <summary>
    ''' Both joins the two addresses with a comma only when both exist, otherwise it returns
    ''' whichever one is present. Intellegent takes the first address and falls back to the second.
    ''' Primary and Secondary return one slot even when it is empty.
    ''' </summary>
    Public ReadOnly Property EmailList(Optional ByVal AddressCombination As form_Email.AddressCombination = form_Email.AddressCombination.Either) As String
        Get
            Const Delimiter As String = ","

            EmailList = ""
            Dim EmailAddress_1st As String = ""
            If g.Contact_Template.EmailIndex > 0 Then EmailAddress_1st = Me.Data(g.Contact_Template.EmailIndex)

            Dim EmailAddress_2nd As String = ""
            If g.Contact_Template.EmailIndex_2 > 0 Then EmailAddress_2nd = Me.Data(g.Contact_Template.EmailIndex_2)

            Select Case AddressCombination
                Case form_Email.AddressCombination.Both
                    If EmailAddress_1st.Length > 0 Then
                        If EmailAddress_2nd.Length > 0 Then
                            EmailList = EmailAddress_1st & Delimiter & EmailAddress_2nd
                        Else
                            EmailList = EmailAddress_1st
                        End If
                    Else
                        EmailList = EmailAddress_2nd
                    End If
                Case form_Email.AddressCombination.Intellegent
                    EmailList = EmailAddress_1st
                    If EmailList.Length = 0 Then EmailList = EmailAddress_2nd
                Case form_Email.AddressCombination.Primary
                    EmailList = EmailAddress_1st
                Case form_Email.AddressCombination.Secondary
                    EmailList = EmailAddress_2nd
            End Select
        End Get
    End Property
    Public ReadOnly Property Company() As String
        Get
            Company = "Company not identified"
            If g.Contact_Template.CompanyIndex > 0 Then Company = Me.Data(g.Contact_Template.CompanyIndex)
        End Get
    End Property
    Public ReadOnly Property ProbabilityString() As String
        Get
            ProbabilityString = "Probability not identified"
            If g.Contact_Template.ProbabilityIndex > 0 Then ProbabilityString = Me.Data(g.Contact_Template.ProbabilityIndex)
        End Get
    End Property
    ''' <summary>
    ''' The getter returns Now when the field cannot be parsed as a date. The setter stores
    ''' Value.ToString in the current culture format. Both swallow any error, including a bad index.
    ''' </summary>
    Public Property NextStepDate() As Date
        Get
            NextStepDate = Now
            Try
                NextStepDate = CDate(myFields(g.Contact_Template.NextStepDateIndex))
            Catch ex As Exception
            End Try
        End Get
        Set(ByVal Value As Date)
            Try
                myFields(g.Contact_Template.NextStepDateIndex) = Value.ToString
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Based on the book-date role passed to PastNextStepDate, so inactive records always read "Not
    ''' Overdue".
    ''' </summary>
    Public ReadOnly Property PastNextStepDateString() As String
        Get
            PastNextStepDateString = "Not Overdue"
            If Me.PastNextStepDate(g.Contact_Template.BookDateIndex) Then PastNextStepDateString = "Overdue"
        End Get
    End Property
    Public ReadOnly Property [Type]() As String
        Get
            [Type] = "Type not identified"
            If g.Contact_Template.TypeIndex > 0 Then [Type] = Me.Data(g.Contact_Template.TypeIndex)
        End Get
    End Property
    Public ReadOnly Property Territory() As String
        Get
            Territory = "Territory not identified"
            If g.Contact_Template.TerritoryIndex > 0 Then Territory = Me.Data(g.Contact_Template.TerritoryIndex)
        End Get
    End Property
    Public ReadOnly Property Stage()
        Get
            Stage = "Stage not identified"
            If g.Contact_Template.StageIndex > 0 Then Stage = Me.Data(g.Contact_Template.StageIndex)
        End Get
    End Property
    Public ReadOnly Property Product() As String
        Get
            Product = "Product not identified"
            If g.Contact_Template.ProductIndex > 0 Then Product = Me.Data(g.Contact_Template.ProductIndex)
        End Get
    End Property
    ''' <summary>
    ''' Reads the quantity field without checking that the role is assigned. CInt rounds, so "3.7"
    ''' gives 4, and text that is not numeric gives 0.
    ''' </summary>
    Public ReadOnly Property QuantityValue() As Decimal
        Get
            QuantityValue = 0
            If IsNumeric(Me.Data(g.Contact_Template.QuantityIndex)) Then QuantityValue = CInt(Me.Data(g.Contact_Template.QuantityIndex))
        End Get
    End Property
    ''' <summary>
    ''' ToNumber strips symbols first, so "15%" gives 15.0. The value is returned unscaled, unlike
    ''' the fraction handling in Revenue.
    ''' </summary>
    Public ReadOnly Property DiscountValue() As Double
        Get
            Dim d As Double = 0
            Dim theData As String = ToNumber(Me.Data(g.Contact_Template.DiscountIndex))
            If IsNumeric(theData) Then d = CDbl(theData)
            Return d
        End Get
    End Property
    ''' <summary>
    ''' Reads the field one position after indexBookingdate, so the index is limited to 1 to 19 to
    ''' keep that read within the twenty raw fields. It returns the Nothing date (NullDate) when the
    ''' index is out of range or the text is not a date. Example for day 17 of month 8: Month gives
    ''' day 1 of month 8; Quarter maps month 8 to 2 and adds two quarters to day 1 of the year,
    ''' giving day 1 of month 7; Week steps back DayOfWeek days to the preceding Sunday; Year gives
    ''' day 1 of month 1.
    ''' </summary>
    Public ReadOnly Property NextDateByPeriod(ByVal indexBookingdate As Integer, ByVal period As BookingDateType) As Date
        Get
            NextDateByPeriod = Nothing
            Dim bookingDate As Date = NextDateByPeriod

            If indexBookingdate < 1 Or indexBookingdate > 19 Then Exit Property
            If Not IsDate(myFields(indexBookingdate + 1)) Then Exit Property
            Try
                bookingDate = myFields(indexBookingdate + 1)
                ' An empty parse result is treated like a missing date, and the Nothing date is
                ' returned.
                If bookingDate = Nothing Then Exit Property
            Catch
                ' Conversion errors fall back to today, so the period calculation still runs on a
                ' valid date.
                bookingDate = Today
            End Try

            Select Case period
                Case BookingDateType.Day
                    NextDateByPeriod = bookingDate
                Case BookingDateType.Month
                    NextDateByPeriod = DateAdd(DateInterval.Day, -bookingDate.Day + 1, bookingDate)
                Case BookingDateType.Quarter
                    Dim month As Integer = 0
                    Select Case bookingDate.Month
                        Case 1 To 3
                            month = 0
                        Case 4 To 6
                            month = 1
                        Case 7 To 9
                            month = 2
                        Case 10 To 12
                            month = 3
                    End Select
                    Dim d As Date = DateAdd(DateInterval.Day, -bookingDate.DayOfYear + 1, bookingDate)
                    NextDateByPeriod = DateAdd(DateInterval.Quarter, month, d)
                Case BookingDateType.Week
                    NextDateByPeriod = DateAdd(DateInterval.Day, -bookingDate.DayOfWeek, bookingDate)
                Case BookingDateType.Year
                    NextDateByPeriod = DateAdd(DateInterval.Day, -bookingDate.DayOfYear + 1, bookingDate)
            End Select

        End Get
    End Property
    ''' <summary>
    ''' False for inactive records. True only when a real date (not NullDate) exists and is before
    ''' today, so a record with no date is never reported overdue.
    ''' </summary>
    Public ReadOnly Property PastNextStepDate(ByVal NextStepDate As Integer) As Boolean
        Get
            PastNextStepDate = False
            If Not Me.IsActive Then Exit Property
            Try
                Dim d As Date = Me.NextDateByPeriod(NextStepDate, BookingDateType.Day)
                If d <> NullDate AndAlso d < Today Then Return True
            Catch
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Amount times quantity, clamped at 0, then reduced by the discount. The discount is ignored
    ''' when it is over 100 or negative, treated as a percent when over 1, and as a fraction
    ''' otherwise. Example: amount 200, quantity "3 units" (ToNumber gives "3") and discount "15"
    ''' give 600 × 0.85 = 510, and discount "0.1" gives 540. An empty quantity makes CDec fail,
    ''' which yields 0.
    ''' </summary>
    Public ReadOnly Property Revenue(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            If AmountIndex = 0 Then Return 0
            If Not IsNumeric(myFields(AmountIndex)) Then Return 0
            Dim Discount As Double
            Dim Quantity As String
            Dim Amount_Subtotal As Decimal = 0
            Dim Amount As Decimal
            Dim QuantityShadow As Decimal = 1
            Discount = 0

            Try
                Amount = CDec(myFields(AmountIndex))
                If QuantityIndex > 0 Then
                    Quantity = ToNumber(myFields(QuantityIndex))
                Else
                    Quantity = "1"
                End If

                Amount_Subtotal = Amount
                QuantityShadow = CDec(Quantity)
                Amount_Subtotal *= QuantityShadow
                If Amount_Subtotal < 0 Then Amount_Subtotal = 0
            Catch
                Amount_Subtotal = 0
            End Try
            If DiscountIndex > 0 And Amount_Subtotal > 0 Then
                Try
                    ' Val reads leading numeric characters only, so "15%" gives 15.
                    Discount = Val(myFields(DiscountIndex))
                    If Discount > 100 Then Discount = 0
                    If Discount < 0 Then Discount = 0
                    If Discount > 1 Then Discount /= 100
                    Amount_Subtotal *= 1 - Discount
                Catch
                End Try
            End If
            Return Amount_Subtotal
        End Get
    End Property
    ''' <summary>
    ''' Returns a fraction from 0 to 1. No role, or text that is not numeric, counts as 100 percent
    ''' (1.0). Values are clamped to 0..100, so "75%" gives 0.75 and "140" gives 1.0.
    ''' </summary>
    Public ReadOnly Property ProbabilityValue() As Double
        Get
            Dim num As Double = 100
            If g.Contact_Template.ProbabilityIndex > 0 Then
                Dim number As String = ToNumber(myFields(g.Contact_Template.ProbabilityIndex))
                If IsNumeric(number) Then
                    num = CDbl(number)
                    If num < 0 Then num = 0
                    If num > 100 Then num = 100
                End If
            End If
            Return num / 100
        End Get
    End Property
    ''' <summary>
    ''' Revenue times ProbabilityValue. Example: 510 at "75%" gives 382.5. A zero probability leaves
    ''' the result at 0.
    ''' </summary>
    Public ReadOnly Property RevenueWeighted() As Decimal
        Get
            Dim amt As Decimal
            amt = Revenue(g.Contact_Template.AmountIndex, g.Contact_Template.QuantityIndex, g.Contact_Template.DiscountIndex)
            RevenueWeighted = 0

            If ProbabilityValue > 0 Then RevenueWeighted = CDec(amt) * ProbabilityValue
        End Get
    End Property
    ''' <summary>
    ''' Whole days since creation: minutes \ 1440, so 2,879 minutes still counts as 1 day. Only
    ''' ArgumentException is caught, and it gives 0.
    ''' </summary>
    Public ReadOnly Property AgeInDays() As Integer
        Get
            'The definitions of age and agestring could break down if the application
            'locale changeover causes the system time to go backwards from the date of the creation date.
            'Either a conversion to a fixed location is required, or a realtime correction to the local
            'timezone for the creation date (from GMT) is required.

            Dim days As Integer
            Dim min As Long 'number of minutes between creation and now
            Try
                min = DateDiff(DateInterval.Minute, Me.DateCreated, Now)
            Catch ex As ArgumentException
                min = 0
            End Try
            days = min \ 1440
            Return days
        End Get
    End Property
    ''' <summary>
    ''' Age_Minutes ends up holding whole hours and Age_Hours the leftover minutes. Example: 1,505
    ''' minutes gives 1 day, then 65 remaining gives 1 hour and 5 minutes, so "1 day, 1 hour, 5
    ''' minutes". Zero parts are dropped, and an all-zero age returns "New Sales Opportunity".
    ''' </summary>
    Public ReadOnly Property AgeString() As String
        Get
            Dim Age_Minutes As Long
            Dim Age_Hours As Long
            Dim Age_Days As Long
            Dim Age_String_Days As String
            Dim Age_String_Hours As String
            Dim Age_String_Minutes As String
            Dim sTemp As String
            Dim Age_Total As Long

            Try
                Age_Total = DateDiff(DateInterval.Minute, Me.DateCreated, Now)
            Catch ex As ArgumentException
                Age_Total = 0
            End Try
            Age_Days = Age_Total \ 1440
            Age_Hours = Age_Total - (Age_Days * 1440)
            Age_Minutes = Age_Hours \ 60
            Age_Hours = Age_Hours - (Age_Minutes * 60)
            Age_String_Days = Age_Days.ToString & " days"
            If Age_Days = 0 Then Age_String_Days = ""
            If Age_Days = 1 Then Age_String_Days = Age_Days.ToString & " day"
            Age_String_Hours = Age_Minutes.ToString & " hours"
            If Age_Minutes = 0 Then Age_String_Hours = ""
            If Age_Minutes = 1 Then Age_String_Hours = "1 hour"
            Age_String_Minutes = Age_Hours.ToString & " minutes"
            If Age_Hours = 0 Then Age_String_Minutes = ""
            If Age_Hours = 1 Then Age_String_Minutes = "1 minute"
            If Age_Days + Age_Minutes + Age_Hours = 0 Then Return "New Sales Opportunity"

            sTemp = Age_String_Days
            If Age_Minutes > 0 Then
                If sTemp.Length > 0 Then sTemp &= ", "
                sTemp &= Age_String_Hours
            End If
            If Age_Hours > 0 Then
                If sTemp.Length > 0 Then sTemp &= ", "
                sTemp &= Age_String_Minutes
            End If
            AgeString = sTemp
        End Get
    End Property
    ''' <summary>
    ''' Direct array access with no range check, so the valid indexes are 0 to 21.
    ''' </summary>
    Public Property FieldType(ByVal theIndex As Integer) As dataFieldType
        Get
            Return myFieldTypes(theIndex)
        End Get
        Set(ByVal Value As dataFieldType)
            myFieldTypes(theIndex) = Value
        End Set
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return 82
        End Get
    End Property
    ''' <summary>
    ''' Scans positions 1 to FieldCount and keeps the last matching label, so with duplicate labels
    ''' the higher index wins. It returns 0 when nothing matches. SetLabels must have filled
    ''' myKeyWords first.
    ''' </summary>
    Public ReadOnly Property LabelToIndex(ByVal theLabel As String) As Integer
        Get
            LabelToIndex = 0
            For i As Integer = 1 To g.Contact_Template.FieldCount
                If theLabel = myKeyWords(i) Then LabelToIndex = i
            Next
        End Get
    End Property
    ''' <summary>
    ''' Indexes up to 20 return stored text. Indexes 21 to 43 are computed, and higher indexes
    ''' return "". The setter silently ignores indexes over 20, so computed values cannot be
    ''' written.
    ''' </summary>
    Public Property Data(ByVal Index As Integer) As String
        Get
            Dim bufString As String = ""
            If Index <= 20 Then
                bufString = myFields(Index)
            Else
                ' The offset from 20 selects the computed value. The four date buckets (1 to 4)
                ' use the next-step-date role through NextDateByPeriod and return "" when it
                ' yields NullDate.
                Select Case Index - 20
                    Case 1
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Week)
                        ' Example output: the short date of the Sunday that starts the week,
                        ' followed by "(Week n)" where n is the calendar week number of that
                        ' Sunday.
                        If Not resetDate = NullDate Then bufString = Format(resetDate, "d") & " (Week " & DatePart(DateInterval.WeekOfYear, resetDate).ToString & ")" Else bufString = ""
                    Case 2
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Month)
                        Dim lastLine As String = ""
                        If Not resetDate = NullDate Then lastLine = Format(resetDate, "Y")
                        bufString = lastLine
                    Case 3
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Quarter)
                        Dim lastLine As String = ""
                        If Not resetDate = NullDate Then
                            lastLine = Format(resetDate, "Y")
                            ' Quarter starts always fall in months 1, 4, 7 or 10, so exactly one
                            ' label is appended.
                            Select Case Month(resetDate)
                                Case 1
                                    lastLine &= " (Q1)"
                                Case 4
                                    lastLine &= " (Q2)"
                                Case 7
                                    lastLine &= " (Q3)"
                                Case 10
                                    lastLine &= " (Q4)"
                            End Select
                        End If
                        bufString = lastLine
                    Case 4
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Year)
                        Dim lastLine As String = ""
                        If Not resetDate = NullDate Then lastLine = Format(resetDate.ToString("yyyy"), "")
                        bufString = lastLine
                    Case 5
                        Dim days As Integer = Me.AgeInDays
                        If days = 1 Then bufString = Me.AgeInDays.ToString & " day old" Else bufString = Me.AgeInDays.ToString & " days old"
                    Case 6
                        bufString = Me.PastNextStepDateString
                    Case 7
                        bufString = Me.DateCreated.ToShortDateString & " " & Me.DateCreated.ToShortTimeString
                    Case 8
                        bufString = Me.LastModified.ToShortDateString & " " & Me.LastModified.ToShortTimeString
                    Case 9
                        bufString = Me.SalesOwner
                    Case 10
                        ' Reading this index has a side effect: an out-of-range rating is reset to
                        ' 3 and shown as "Neutral", not through RatingDescription.
                        If Me.RatingValue < 0 Or Me.RatingValue > 6 Then
                            bufString = "Neutral"
                            Me.RatingValue = 3
                        Else
                            bufString = Me.RatingDescription(Me.RatingValue)
                        End If

                    Case 11
                        bufString = Me.ProgressValue.ToString & "%"
                    Case 12
                        bufString = Me.StatusByString
                    Case 13
                        Dim resetDate As Date
                        Try
                            ' Raw field 17 is reformatted as month, day and year when it parses as
                            ' a date; otherwise the raw text is returned.
                            resetDate = CDate(myFields(17))
                            bufString = Format(resetDate, "MMM, dd yyyy")
                        Catch ex As Exception
                            bufString = myFields(17)
                        End Try
                    Case 14
                        bufString = g.Address(myFields(1))
                    Case 15
                        bufString = g.Address.LastName(myFields(1))
                    Case 16
                        bufString = Me.Address(0)
                    Case 17
                        bufString = Me.Address(1)
                    Case 18
                        bufString = Me.Address(2)
                    Case 19
                        bufString = Me.Address(3)
                    Case 20
                        bufString = Me.Address(4)
                    Case 21
                        bufString = Me.Address(5)
                    Case 22
                        bufString = Me.IndexLetter
                    Case 23
                        bufString = Me.Locked.ToString
                End Select
            End If
            ' Turns a never-assigned field into "" so that callers such as ToString and
            ' Personalize can use Length and Replace safely.
            If bufString Is Nothing Then bufString = ""
            Return bufString
        End Get
        Set(ByVal Value As String)
            If Index > 20 Then Exit Property
            myFields(Index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Sort keys for the same indexes as Data. Numbers are padded to 30 digits so that text order
    ''' equals numeric order: rating 4 becomes 29 zeros followed by "4". Dates use the "s" (ISO)
    ''' format and year/month prefixes, status maps to a rank from 1 to 6, and the birthday key
    ''' "MMdd" orders by day of the year regardless of birth year.
    ''' </summary>
    Public ReadOnly Property DataKey(ByVal theIndex As Integer) As String
        Get
            Dim bufString As String = ""
            Dim DateFormatString As String = "yyyy/MM"
            Dim NumericFormatString As String = "000000000000000000000000000000"
            Dim CurrencyFormatString As String = "000000000000000000000000000000.00"
            If theIndex <= 20 Then
                Select Case theIndex
                    Case g.Contact_Template.NameIndex
                        ' The name field's key joins Data(35) and then Data(34), the two values
                        ' derived from field 1 through g.Address.
                        bufString = Data(35) & Data(34)
                    Case Else
                        bufString = myFields(theIndex)
                End Select
            Else
                Select Case theIndex - 20
                    Case 1
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Week)
                        If Not resetDate = NullDate Then bufString = Format(resetDate, DateFormatString) & Format(DatePart(DateInterval.WeekOfYear, resetDate), NumericFormatString) Else bufString = ""
                    Case 2
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Month)
                        Dim lastLine As String = ""
                        If Not resetDate = NullDate Then
                            Dim m As String = MonthName(Month(resetDate))
                            lastLine = Format(resetDate, DateFormatString) & " (" & m & ")"
                        End If
                        bufString = lastLine
                    Case 3
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Quarter)
                        Dim lastLine As String = ""
                        If Not resetDate = NullDate Then
                            lastLine = Format(resetDate, DateFormatString)
                            Select Case Month(resetDate)
                                Case 1
                                    lastLine &= " (Q1)"
                                Case 4
                                    lastLine &= " (Q2)"
                                Case 7
                                    lastLine &= " (Q3)"
                                Case 10
                                    lastLine &= " (Q4)"
                            End Select
                        End If
                        bufString = lastLine
                    Case 4
                        Dim resetDate As Date = Me.NextDateByPeriod(g.Contact_Template.NextStepDateIndex, BookingDateType.Year)
                        If Not resetDate = NullDate Then bufString = resetDate.ToString("yyyy") Else bufString = ""
                    Case 5
                        Dim days As Integer = Me.AgeInDays
                        bufString = days.ToString(NumericFormatString)
                    Case 6
                        bufString = Me.PastNextStepDateString
                    Case 7
                        bufString = Me.DateCreated.ToString("s")
                    Case 8
                        bufString = Me.LastModified.ToString("s")
                    Case 9
                        bufString = Me.SalesOwner
                    Case 10
                        bufString = Format(Me.RatingValue, NumericFormatString)
                    Case 11
                        bufString = Format(Me.ProgressValue, NumericFormatString)
                    Case 12
                        Dim i As Integer = 0
                        Select Case Me.Status
                            Case ContactStatus.Unknown
                                i = 1
                            Case ContactStatus.Lead
                                i = 2
                            Case ContactStatus.Engaged
                                i = 3
                            Case ContactStatus.Customer
                                i = 4
                            Case ContactStatus.Hold
                                i = 5
                            Case ContactStatus.Completed
                                i = 6
                        End Select
                        bufString = Format(i, NumericFormatString)
                    Case 13
                        Try
                            bufString = Format(CDate(myFields(g.Contact_Template.BirthdayIndex)), "MMdd")
                        Catch ex As Exception
                            bufString = ""
                        End Try
                    Case 14
                        bufString = g.Address(Me.Data(g.Contact_Template.ContactIndex))
                    Case 15
                        bufString = g.Address.LastName(Me.Data(g.Contact_Template.ContactIndex))
                    Case 16
                        bufString = Me.Address(0)
                    Case 17
                        bufString = Me.Address(1)
                    Case 18
                        bufString = Me.Address(2)
                    Case 19
                        bufString = Me.Address(3)
                    Case 20
                        bufString = Me.Address(4)
                    Case 21
                        bufString = Me.Address(5)
                    Case 22
                        bufString = Me.IndexLetter
                    Case 23
                        bufString = Me.Locked.ToString
                End Select
            End If
            Return bufString
        End Get
        'Caution when building indexes and sequencing them
        '  fields must be sorted before keys are constructed
        '  numeric and logical fields need to be padded with zeros
    End Property
    Public Property SalesOwner() As String
        Get
            Return mySalesOwner
        End Get
        Set(ByVal Value As String)
            mySalesOwner = Value
        End Set
    End Property
    ''' <summary>
    ''' True when every listed index has equal Data text, computed indexes included. An empty index
    ''' array gives True.
    ''' </summary>
    Friend Function Compare(ByVal TheOtherContact As cls_Contact, ByVal FieldIndexes() As Integer) As Boolean
        Dim Index As Integer
        For Each Index In FieldIndexes
            If Data(Index) <> TheOtherContact.Data(Index) Then Return False
        Next
        Return True
    End Function

    Public Function Personalize(ByVal Message As String) As String
        If Message Is Nothing Then Return ""
        If Message.Length = 0 Then Return ""
        ' Quick exit: when the message does not contain the first three characters of template
        ' entry 1, it is returned unchanged without running the replacements.
        If InStr(Message, Left(g.Contact_Template(1), 3)) = 0 Then Return Message
        Dim buffer As String = Message
        Dim ValueString As String
        Dim i As Integer
        Dim Key As String
        ' Each template entry 1 to FieldCount is replaced, in index order, by that field's Data
        ' value.
        For i = 1 To g.Contact_Template.FieldCount
            Key = g.Contact_Template(i)
            ValueString = Data(i)
            buffer = buffer.Replace(Key, ValueString)
        Next
        Return buffer
    End Function

    ''' <summary>
    ''' The tag text is parsed as a field number. Text that fails to parse becomes 0, and CInt
    ''' rounds "2.6" to 3. Numbers outside 1 to FieldCount return "".
    ''' </summary>
    Public Function Tag(ByVal TagString As String) As String
        Dim TagID As Integer
        Try
            TagID = CInt(TagString)
        Catch ex As Exception
            TagID = 0
        End Try
        If TagID < 1 Or TagID > g.Contact_Template.FieldCount Then Return ""
        Return Data(TagID)
    End Function

    ''' <summary>
    ''' Exported links joined by Delimiter. Empty exports are skipped and the trailing delimiter is
    ''' removed, so two links give "a^b".
    ''' </summary>
    Public Function Links_To_String() As String
        Dim L As cls_Link
        Dim s As String = ""
        Dim line As String
        For Each L In Links
            line = L.Export2String
            line = Replace(line, Delimiter, "")
            If line.Length > 0 Then s &= line & Delimiter
        Next
        If s.Length > 0 Then s = Left(s, s.Length - 1)
        Return s
    End Function

    ''' <summary>
    ''' Splits on Delimiter and rebuilds one link per non-empty piece. A link whose ID is already in
    ''' the collection is skipped without error.
    ''' </summary>
    Public Sub Links_From_String(ByVal LinkString As String)
        If LinkString Is Nothing Then Exit Sub
        If LinkString.Length = 0 Then Exit Sub
        Dim FieldCollection() As String = Split(LinkString, Delimiter)
        Dim L As New cls_Link
        For Each item As String In FieldCollection
            If Not item Is Nothing Then
                If item.Length > 0 Then
                    L = New cls_Link
                    L.FromString(item)
                    Try
                        Links.Add(L, L.ID)
                    Catch
                    End Try
                End If
            End If
        Next
    End Sub

    Public Function Link_Add(ByVal Description As String, ByVal URL As String) As String
        'Description: Add a new link object on to a contact object.

        Dim L As New cls_Link
        L.Description = ""
        If Description.Length > 0 Then L.Description = Description
        'Check to see if this is a URL
        If InStr(URL.ToLower, "http:") > 0 Then L.Is_URL = True
        If InStr(URL.ToLower, "www.") > 0 Then L.Is_URL = True
        If InStr(URL.ToLower, "ftp.") > 0 Then L.Is_URL = True
        If InStr(URL.ToLower, "https:") > 0 Then L.Is_URL = True
        L.Location = ""
        If URL.Length > 0 Then L.Location = URL
        Try
            Links.Add(L, L.ID)
        Catch
            L.ID = ""
        End Try
        Return L.ID
    End Function
    ''' <summary>
    ''' False when no link has that key, because Collection.Remove raises and the error is caught.
    ''' </summary>
    Public Function Link_Remove(ByVal LinkID As String) As Boolean
        'Description: Remove a link from a contact object.
        Try
            Links.Remove(LinkID)
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns Nothing in place of raising when the key is absent.
    ''' </summary>
    Public Function Link_Get(ByVal LinkID As String) As cls_Link
        'Description: Returns a link from a contact  object using LinkID string.
        Try
            Return Links(LinkID)
        Catch
            Return Nothing
        End Try
    End Function
    Public Sub Journal_Add_Entry(ByVal Message As String, ByVal Add_TimeStamp As Boolean, ByVal Entry_Time As Date, Optional ByVal Journal_0_1_2 As Integer = 0)
        'Description: Adds a timestamped journal entry to one of a contact's three journals (0, 1 or 2).

        'You can add a message with or without timestamp by setting Add_Timestamp As True or False
        Dim timestamp As String = ""
        ' Without a timestamp the entry still starts with a space, because of the " " joined in
        ' front of the message below.
        If Add_TimeStamp Then timestamp = myJournalizer.DateTimeStamp(g.Settings.Journal_DateTimeStampName, g.Settings.Journal_DateStampFormat, g.Settings.Journal_TimeStampFormat, Entry_Time)
        ' A journal number other than 0, 1 or 2 adds nothing, but LastModified is still updated.
        Select Case Journal_0_1_2
            Case 0
                Me.Journal = timestamp & " " & Message & vbCr & vbLf & Me.Journal
            Case 1
                Me.Journal1 = timestamp & " " & Message & vbCr & vbLf & Me.Journal1
            Case 2
                Me.Journal2 = timestamp & " " & Message & vbCr & vbLf & Me.Journal2
        End Select
        LastModified = Now
    End Sub
    ''' <summary>
    ''' Copies the journals, status, closing date, rating, progress, and fields 1 to 20 with their
    ''' types. The new object keeps its own ID, creation and modified dates, owner and an empty
    ''' Links collection from its constructor.
    ''' </summary>
    Public Function Clone() As cls_Contact
        Dim tempContact As New cls_Contact
        With tempContact
            .IsVisibleInList = Me.IsVisibleInList
            .Journal = Me.Journal
            .Journal1 = Me.Journal1
            .Journal2 = Me.Journal2
            .Status = Me.Status
            .DateClosed = Me.DateClosed
            ' Overwrites the assignment a few lines above, so the clone's list visibility always
            ' comes from myVisible.
            .IsVisibleInList = myVisible
            .RatingValue = Me.RatingValue
            .ProgressValue = Me.ProgressValue
            For i As Integer = 1 To 20
                ' Goes through the Data setter, which accepts these indexes because they are all
                ' 20 or below.
                .Data(i) = Me.Data(i)
                .FieldType(i) = Me.FieldType(i)
            Next
        End With
        Return tempContact
    End Function
    ''' <summary>
    ''' For fields 1 to 19 styled as date pickers, the text is rewritten in g.DateFormat. Text that
    ''' cannot be parsed becomes today's date. Returns how many date fields were visited, not how
    ''' many changed.
    ''' </summary>
    Public Function RepairDates() As Integer
        Dim count As Integer = 0
        For i As Integer = 1 To 19
            If g.Contact_Template.Style(i) = multiField.ControlStyle.DatePickControl Then
                count += 1
                Try
                    myFields(i) = Format(CDate(myFields(i)), g.DateFormat)
                Catch ex As Exception
                    myFields(i) = Format(Now, g.DateFormat)
                End Try
            End If
        Next
        Return count
    End Function
    Public Overrides Function ToString() As String
        'Returns a text listing of the fields with content which are flagged
        'in g.Settings.Opportunity_Field_2String.

        Dim s As String = ""
        Dim Caption As String
        For i As Integer = 1 To g.Contact_Template.FieldCount
            If Me.Data(i).Length > 0 And g.Settings.Opportunity_Field_2String(i) Then
                Caption = g.Contact_Template.Label(i)
                ' Literal "^" separators inside a value are shown as ", ".
                s &= Caption & ": " & Replace(Me.Data(i), "^", ", ")
                s &= vbCrLf
            End If
        Next
        Return s
    End Function
    Public Sub NewID()
        ' A new GUID string for each call. The constructor calls it, so every instance, clones
        ' included, starts with its own ID.
        ID = System.Guid.NewGuid.ToString
    End Sub
    ''' <summary>
    ''' Copies Label(i) for i from 1 to g.Contact_Template.FieldCount into myKeyWords, which
    ''' LabelToIndex searches.
    ''' </summary>
    Public Sub SetLabels(ByVal theLabels As cls_Template)
        Dim count As Integer = g.Contact_Template.FieldCount
        If theLabels.FieldCount < g.Contact_Template.FieldCount Then count = theLabels.FieldCount
        For i As Integer = 1 To g.Contact_Template.FieldCount
            myKeyWords(i) = theLabels.Label(i)
        Next
    End Sub
    ''' <summary>
    ''' Example: "$1,250.00 USD" gives "1,250.00". The caller's IsNumeric check still has to accept
    ''' the kept separators, and text with no digits gives "".
    ''' </summary>
    Private Function ToNumber(ByVal value As String) As String
        'This function only strips everything out of a string except
        'numbers 0-9 and the characters "," and "."
        Dim Buffer As String = ""
        For i As Integer = 0 To value.Length - 1
            Dim c As String = value.Substring(i, 1)
            Select Case c
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ",", "."
                    Buffer &= c
            End Select
        Next
        Return Buffer
    End Function
    Public Sub New()
        Dim i As Integer
        Dim ex As Exception
        ' Upper bound 83 minus 1, so indexes 0 through 82 are blanked.
        For i = 0 To myFields.GetUpperBound(0) - 1
            myFields(i) = ""
        Next i
        Me.NewID()
        mySalesOwner = ""
        ' Falls back to an empty owner when the settings or user information cannot be read.
        Try
            mySalesOwner = g.Settings.UserInfo.Name
        Catch ex
        End Try
        DateCreated = Now
        ' Closing starts equal to creation, so SalesCycleDays is 0 until a different closing date
        ' is set.
        DateClosed = DateCreated
        LastModified = DateCreated
        Status = cls_Contact.ContactStatus.Unknown
        RatingValue = 0
        ProgressValue = 0
        Me.Locked = False
        Previous_Name = ""
        IsNotFiltered = True
        Pipeline_ID = ""
        Journal = ""
        Journal1 = ""
        Journal2 = ""
        'Internals
        Me.IsVisible_In_Category = True
        Me.IsVisibleInList = True
    End Sub
End Class
End Namespace
