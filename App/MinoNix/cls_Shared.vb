' Holds state that the rest of the program reaches through one object: pipelines, the opportunity,
' templates, registry settings, storage, appointments and path defaults. It also provides helpers
' for building HTML summary lines, rounding times, finding the start and end of booking periods,
' building delimited text, filtering digits, logging and mailing the vendor. Campaign reads and
' writes common.Current_Campaign instead of keeping a field of its own. The constructor prepares
' the three templates. Date_EndOfPeriod builds on Date_StartOfPeriod, Summary_Line and
' Summary_Warning escape their text through HTMLSafe, and SendMessage first checks SMTP_IsReady.
Imports System.Drawing
Imports System.Globalization
Imports DevComponents.DotNetBar
Imports MinoNix

Namespace MinoNix
Public Class cls_Shared
    ''' <summary>
    ''' The working pipeline and Clipboard are two separate cls_Pipeline instances, so each keeps
    ''' its own contents.
    ''' </summary>
    Public Pipeline As New cls_Pipeline
    Public Clipboard As New cls_Pipeline

    Public Opportunity As New cls_Opportunity

    Public HelpFilePath As String = Application.StartupPath ' Indicates where the Help file is located
    ''' <summary>
    ''' Both the default folder and the default name for a new pipeline start in the user's
    ''' Documents folder.
    ''' </summary>
    Public PipelinePath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Public Pipeline_NewName As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\My Sales Pipeline.pipeline"

    Public Const Datafields As Integer = 20
    Public Const SpecialFields As Integer = 62 ' If you're changing the number of fields - something very bad has happened.

    Public Settings As New RegistrySettings
    Public Address As New cls_Address
    Public Deal_Template As New cls_Template
    Public Contact_Template As New cls_Template
    Public AppointmentTask_Template As New cls_Template
    Public Status As New Status
    ''' <summary>
    ''' An ordered scale from 0 to 6, so judgements can be compared by their numeric value.
    ''' </summary>
    Enum Judgement_Values
        WorstPossible = 0
        VeryNegative = 1
        Negative = 2
        Neutral = 3
        Positive = 4
        VeryPositive = 5
        BestPossible = 6
    End Enum
    ''' <summary>
    ''' Year-first format with month and day padded to two digits.
    ''' </summary>
    Public DateFormat As String = "yyyy/MM/dd"
    Public Storage As New cls_Storage
    ''' <summary>
    ''' The campaign in use. It is common.Current_Campaign, so both names always give the same object.
    ''' </summary>
    Public Property Campaign As cls_Campaign
        Get
            Return common.Current_Campaign
        End Get
        Set(value As cls_Campaign)
            common.Current_Campaign = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing and holds no comparer until a value is assigned to it.
    ''' </summary>
    Public JudgementComparer As System.Collections.IComparer
    Public Const Delimiter As String = "^"
    Public recorddelim As String = "|"
    Public Const InternetWarning As String = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
    Public Enum Calendars_Supported
        Unknown
        Outlook
        Desktop
        Google
    End Enum

    ''' <summary>
    ''' Appointments_Load_Was_Attempted lets callers tell apart a load that found nothing from one
    ''' that was never tried, since an empty Collection looks the same in both cases.
    ''' </summary>
    Public Appointments As New Collection
    Public Appointments_Load_Was_Attempted As Boolean

    ''' <summary>
    ''' Counts the empty fields among email, account name, password and mail server, and reports
    ''' ready only when all four are filled in. It requires the name and password even when the
    ''' server needs no authentication.
    ''' </summary>
    Public Function SMTP_IsReady() As Boolean
        Dim Issue As Integer = 0

        If Me.Settings.UserInfo.Email.Length = 0 Then Issue += 1
        If Me.Settings.UserInfo.SMTP_Server_AccountName.Length = 0 Then Issue += 1
        If Me.Settings.UserInfo.SMTP_Server_Password.Length = 0 Then Issue += 1
        If Me.Settings.UserInfo.SMTP_Mail_Server.Length = 0 Then Issue += 1

        SMTP_IsReady = (Issue = 0)
    End Function
    ''' <summary>
    ''' Hex does not pad to two digits, so R=255, G=10, B=0 gives "#FFA0" rather than a six-digit
    ''' code.
    ''' </summary>
    Private Function _GetHexColor(ByVal colorObj As Color) As String
        Return "#" + Hex(colorObj.R) + Hex(colorObj.G) + Hex(colorObj.B)
    End Function

    ''' <summary>
    ''' VB runs field initializers before this body, so the three templates already exist when their
    ''' field properties are set. Every new cls_Shared therefore starts with configured templates.
    ''' </summary>
    Public Sub New()
        Me.Contact_Template.SetContactFieldProperties()
        Me.Deal_Template.SetDealFieldProperties()
        Me.AppointmentTask_Template.SetAppointTasklFieldProperties()
    End Sub

#Region "Summary Lines"
    Public Const Content_Filename_Extension As String = ".content"
    Public ColorSelected As Boolean = False

    ''' <summary>
    ''' Builds a large bold heading. When IsFirstLine is False, a leading break separates it from
    ''' the text above, and a trailing break is always added.
    ''' </summary>
    Public Function Summary_Line(ByVal Title As String, Optional ByVal IsFirstLine As Boolean = False) As String

        Dim Short_Color As String

        Dim CRLF As String = IIf(IsFirstLine, "", "<br></br>")
        Short_Color = ""
        Summary_Line = CRLF + "<b><font size=" + Chr(34) + "+2" + Chr(34) + ">" + Short_Color + Title + "</font></b><br></br>"
    End Function


    ''' <summary>
    ''' Indents the title by three spaces and follows it with a colon, then adds the value in bold.
    ''' An empty title leaves only the bold value on the line.
    ''' </summary>
    Public Function Summary_Line(ByVal Title As String, ByVal Data As String, Optional ByVal IsFirstLine As Boolean = False) As String

        Dim CRLF As String = IIf(IsFirstLine, "", "<br></br>")
        Dim Line As String = CRLF

        If Title.Length > 0 Then
            Dim StartSpaces As String = "   " ' Space(3)
            Line &= StartSpaces & HTMLSafe(Title) & ": "
        End If
        Line &= "<b>" & HTMLSafe(Data) & "</b><br></br>"
        Summary_Line = Line
    End Function
    Public Function HTMLSafe(ByVal TheString As String) As String
        Return Replace(Replace(TheString, "<", "["), ">", "]")
    End Function

    ''' <summary>
    ''' Centres the escaped message and shows it in red.
    ''' </summary>
    Public Function Summary_Warning(ByVal Message As String) As String
        Summary_Warning = "<div align=" + Chr(34) + "center" + Chr(34) + "><font color=" + Chr(34) + "red" + Chr(34) + ">" + HTMLSafe(Message) + "</font></div>"
    End Function

    ''' <summary>
    ''' Seconds are dropped because d starts from midnight plus the hour. Minutes above 30 move to
    ''' the next full hour, so 10:45 gives 11:00. Otherwise the result is half past, so 10:10 and
    ''' 10:00 both give 10:30.
    ''' </summary>
    Public Function Time_Rounded(ByVal myDateTime As Date) As Date

        Try
            Dim iHour As Integer = myDateTime.Hour
            Dim iMinutes As Integer = myDateTime.Minute

            Dim d As Date = myDateTime.Date
            d = d.AddHours(iHour)

            If iMinutes > 30 Then
                d = d.AddHours(1)
            Else
                d = d.AddMinutes(30)
            End If

            Time_Rounded = d

        Catch ex As Exception
            Return ""
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Matches against full month names in the current culture, ignoring case, so the accepted
    ''' names depend on the user's language. Abbreviations and unknown text return 0.
    ''' </summary>
    Public Function MonthFromName(ByVal TheMonthName As String) As Short
        Dim TheMonth As Integer = 0
        Dim TheMonthLower As String = TheMonthName.ToLower

        Select Case TheMonthLower
            Case MonthName(1, False).ToLower
                TheMonth = 1
            Case MonthName(2, False).ToLower
                TheMonth = 2
            Case MonthName(3, False).ToLower
                TheMonth = 3
            Case MonthName(4, False).ToLower
                TheMonth = 4
            Case MonthName(5, False).ToLower
                TheMonth = 5
            Case MonthName(6, False).ToLower
                TheMonth = 6
            Case MonthName(7, False).ToLower
                TheMonth = 7
            Case MonthName(8, False).ToLower
                TheMonth = 8
            Case MonthName(9, False).ToLower
                TheMonth = 9
            Case MonthName(10, False).ToLower
                TheMonth = 10
            Case MonthName(11, False).ToLower
                TheMonth = 11
            Case MonthName(12, False).ToLower
                TheMonth = 12
        End Select
        Return TheMonth
    End Function

    ''' <summary>
    ''' Each case moves back to the first day of its period, and the time of day is then cleared.
    ''' For example, the 17th moves back 16 days to the 1st of the month.
    ''' </summary>
    Public Function Date_StartOfPeriod(ByVal OriginalDate As Date, period As cls_Opportunity.BookingDateType) As Date
        Dim PeriodStartDate As Date
        Select Case period
            Case cls_Opportunity.BookingDateType.Day
                PeriodStartDate = OriginalDate
            Case cls_Opportunity.BookingDateType.Month
                PeriodStartDate = DateAdd(DateInterval.Day, (OriginalDate.Day * -1) + 1, OriginalDate)
            Case cls_Opportunity.BookingDateType.Quarter
                ' The date first goes to the start of its year, then forward by whole quarters.
                ' Month 8 gives QuarterCount 2, which lands on the first of July.
                Dim QuarterCount As Int16 = 0
                Select Case OriginalDate.Month
                    Case 1, 2, 3
                        QuarterCount = 0
                    Case 4, 5, 6
                        QuarterCount = 1
                    Case 7, 8, 9
                        QuarterCount = 2
                    Case 10, 11, 12
                        QuarterCount = 3
                End Select
                Dim t As Date = DateAdd(DateInterval.Day, (OriginalDate.DayOfYear * -1) + 1, OriginalDate)
                PeriodStartDate = DateAdd(DateInterval.Quarter, QuarterCount, t)
            Case cls_Opportunity.BookingDateType.Week
                ' DayOfWeek is 0 for Sunday, so weeks start on Sunday. A Wednesday (3) moves back
                ' three days.
                PeriodStartDate = DateAdd(DateInterval.Day, OriginalDate.DayOfWeek * -1, OriginalDate)
            Case cls_Opportunity.BookingDateType.Year
                PeriodStartDate = DateAdd(DateInterval.Day, (OriginalDate.DayOfYear * -1) + 1, OriginalDate)
        End Select
        PeriodStartDate = PeriodStartDate.Subtract(PeriodStartDate.TimeOfDay)
        Date_StartOfPeriod = PeriodStartDate
    End Function
    ''' <summary>
    ''' Adds one period to the period start and then takes off one minute. The 17th of a 30-day
    ''' month, as a Month period, gives the 30th at 23:59. Anything within that last minute falls
    ''' past the returned end.
    ''' </summary>
    Public Function Date_EndOfPeriod(ByVal startDate As Date, ByVal Period As cls_Opportunity.BookingDateType) As Date
        Dim EndOfPeriod As Date
        Dim PeriodStartDate As Date
        PeriodStartDate = Date_StartOfPeriod(startDate, Period)
        Select Case Period
            Case cls_Opportunity.BookingDateType.Day
                EndOfPeriod = DateAdd(DateInterval.Day, 1, PeriodStartDate)
            Case cls_Opportunity.BookingDateType.Week
                EndOfPeriod = DateAdd(DateInterval.Day, 7, PeriodStartDate)
            Case cls_Opportunity.BookingDateType.Month
                EndOfPeriod = DateAdd(DateInterval.Month, 1, PeriodStartDate)
            Case cls_Opportunity.BookingDateType.Quarter
                EndOfPeriod = DateAdd(DateInterval.Quarter, 1, PeriodStartDate)
            Case cls_Opportunity.BookingDateType.Year
                EndOfPeriod = DateAdd(DateInterval.Year, 1, PeriodStartDate)
        End Select
        EndOfPeriod = DateAdd(DateInterval.Minute, -1, EndOfPeriod)
        Date_EndOfPeriod = EndOfPeriod
    End Function

    ''' <summary>
    ''' Collects product, system and user details and adds them to the log display under a fixed
    ''' "Program Error" title together with Message.
    ''' </summary>
    Public Sub LogMessage(ByVal Subject As String, ByVal Message As String)
        Dim SystemInfo As String = ""

        SystemInfo = vbCrLf + vbCrLf + "----------------System and User Information ---------------------------" + vbCrLf
        SystemInfo &= "Product: " & My.Application.Info.ProductName & vbCrLf
        SystemInfo &= "Version: " & My.Application.Info.Version.ToString & vbCrLf
        SystemInfo &= "Operating System: " & My.Computer.Info.OSFullName & vbCrLf
        SystemInfo &= "Culture: " & My.Computer.Info.InstalledUICulture.EnglishName & vbCrLf
        SystemInfo &= "System User Name: " & My.User.Name & vbCrLf
        SystemInfo &= "Settings Folder: " & Environment.GetFolderPath(Environment.SpecialFolder.Templates) & vbCrLf
        SystemInfo &= "DSO Name: " & Settings.UserInfo.Name + vbCrLf
        SystemInfo &= "DSO User Company: " & Settings.UserInfo.Company + vbCrLf
        SystemInfo &= "DSO User Email: " & Settings.UserInfo.Email + vbCrLf
        SystemInfo &= "DSO Telephone: " & Settings.UserInfo.Telephone + vbCrLf
        SystemInfo &= "DSO Mail Server: " & Settings.UserInfo.SMTP_Mail_Server + vbCrLf

        common.g.Storage.LogDisplay.Add("Program Error", Message, SystemInfo)
    End Sub

    ''' <summary>
    ''' Where SendMessage delivers messages and error reports for the vendor.
    ''' </summary>
    Public Const VendorMessageAddress As String = "support@sender.example"

    ''' <summary>
    ''' Sends a message or an error report to the vendor through the user's outgoing mail (SMTP)
    ''' account in Options, the same way the program sends its other mail. With
    ''' IncludeSystemInfo the program, system and user details are added below the message.
    ''' Returns True once the mail server has taken the message.
    ''' </summary>
    Public Function SendMessage(ByVal Topic As String, ByVal Message As String, ByVal IncludeSystemInfo As Boolean) As Boolean
        ' Checking first means a missing setting gives a clear prompt instead of a failure inside
        ' the mail library.
        If Not SMTP_IsReady() Then
            MessageBoxEx.Show("Your outgoing mail (SMTP) account is not set up. Enter it in Options to send a message.", "Send message...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Dim Body As String = Message
        ' This block carries fewer details than LogMessage: it leaves out the Windows user name,
        ' the settings folder, the telephone and the mail server.
        If IncludeSystemInfo Then
            Body &= vbCrLf & vbCrLf & "----------------System and User Information ---------------------------" & vbCrLf
            Body &= "Product: " & My.Application.Info.ProductName & vbCrLf
            Body &= "Version: " & My.Application.Info.Version.ToString & vbCrLf
            Body &= "Operating System: " & My.Computer.Info.OSFullName & vbCrLf
            Body &= "Culture: " & My.Computer.Info.InstalledUICulture.EnglishName & vbCrLf
            Body &= "DSO Name: " & Settings.UserInfo.Name & vbCrLf
            Body &= "DSO User Company: " & Settings.UserInfo.Company & vbCrLf
            Body &= "DSO User Email: " & Settings.UserInfo.Email & vbCrLf
        End If

        Try
            Dim Mail As New CDO.MessageClass
            Dim Configuration As New CDO.ConfigurationClass
            ' These settings are written into Configuration's Fields and committed by
            ' Fields.Update. The configuration is attached to the message only after that, so the
            ' message is sent with these values.
            With Configuration
                ' 2 sends through the SMTP server named in the settings, not a pickup folder.
                .Fields("http://schemas.microsoft.com/cdo/configuration/sendusing").Value = "2"
                .Fields("http://schemas.microsoft.com/cdo/configuration/smtpserver").Value = Settings.UserInfo.SMTP_Mail_Server
                .Fields("http://schemas.microsoft.com/cdo/configuration/smtpserverport").Value = Settings.UserInfo.SMTP_Port
                ' Value 1 makes the library log in with the stored account name and password.
                ' Value 0 sends without logging in.
                If Settings.UserInfo.SMTP_ServerRequiresAuthentication Then
                    .Fields("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate").Value = "1"
                    .Fields("http://schemas.microsoft.com/cdo/configuration/sendusername").Value = Settings.UserInfo.SMTP_Server_AccountName
                    .Fields("http://schemas.microsoft.com/cdo/configuration/sendpassword").Value = Settings.UserInfo.SMTP_Server_Password
                Else
                    .Fields("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate").Value = "0"
                End If
                ' SSL is set only when enabled, so otherwise the library's default applies.
                If Settings.UserInfo.SMTP_EncryptedSSL Then
                    .Fields("http://schemas.microsoft.com/cdo/configuration/smtpusessl").Value = True
                End If
                .Fields.Update()
            End With
            With Mail
                .To = VendorMessageAddress
                .From = Settings.UserInfo.Email
                .Subject = Topic
                .TextBody = Body
                .Configuration = Configuration
                .Send()
            End With
            Return True
        Catch ex As Exception
            MessageBoxEx.Show("Unable to send your message: " & ex.Message, "Send message...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The text after LinesBefore empty lines, ending with a line break, e.g. the heading line of a
    ''' summary that a StringBuilder then adds lines to.
    ''' </summary>
    Public Function CRLF(ByVal LinesBefore As Integer, ByVal Text As String) As String
        ' Negative counts are treated as zero. CRLF(2, "Deals") gives two line breaks, then
        ' "Deals", then one more line break.
        Return String.Concat(Enumerable.Repeat(vbCrLf, Math.Max(LinesBefore, 0))) & Text & vbCrLf
    End Function

    ''' <summary>
    ''' Opens the address with the program Windows links to it, and reports any failure as a warning
    ''' instead of throwing.
    ''' </summary>
    Public Sub Website(ByVal theFullURL As String)
        Try
            System.Diagnostics.Process.Start(theFullURL)
        Catch exp As Exception
            MessageBoxEx.Show(exp.Message & ". URL: " & theFullURL, "Open URL....", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Lowercases both strings before searching, so "Sales" is found in "PRESALES".
    ''' </summary>
    Private Function HasGot(ByVal theSourceStr As String, ByVal theFindStr As String) As Boolean
        Dim blnHasGot As Boolean = False 'return value

        'do a case insensitive comparison
        If InStr(theSourceStr.ToLower, theFindStr.ToLower) > 0 Then
            blnHasGot = True
        End If

        HasGot = blnHasGot
    End Function

    ''' <summary>
    ''' An empty or whitespace-only value still adds the delimiter, which keeps later fields in
    ''' their positions. Only a comma delimiter causes quoting, and only when the value contains a
    ''' comma.
    ''' </summary>
    Public Function BuildDelimitedString(theSourceString As String, ByVal theDelimiter As String, theStringToAdd As String) As String
        If String.IsNullOrWhiteSpace(theStringToAdd) Then Return theSourceString & theDelimiter

        Dim strStringOut As String

        'if the string contains the delimiter then we should encase the string in quotations
        Dim strStringNext As String = theStringToAdd
        If theDelimiter = "," And InStr(strStringNext, ",", CompareMethod.Text) > 0 Then strStringNext = Chr(34) & strStringNext & Chr(34)

        ' CRLF is replaced before CR and LF on their own, so each Windows line break becomes one
        ' space rather than two.
        strStringNext = strStringNext.Replace(vbCrLf, " ") 'bring things down to one line
        strStringNext = strStringNext.Replace(vbCrLf, " ")
        strStringNext = strStringNext.Replace(vbCr, " ")
        strStringNext = strStringNext.Replace(vbLf, " ")
        ' Trim runs after quoting, so a value such as " a, b " keeps its inner spaces inside the
        ' quotes.
        strStringNext = strStringNext.Trim 'remove spaces from both ends

        strStringNext = theDelimiter & strStringNext
        strStringOut = theSourceString & strStringNext

        Return strStringOut
    End Function

    ''' <summary>
    ''' Works like the overload above, except that AllowCRLF True keeps line breaks inside the
    ''' value.
    ''' </summary>
    Public Function BuildDelimitedString(theSourceString As String, ByVal theDelimiter As String, theStringToAdd As String, AllowCRLF As Boolean) As String
        If String.IsNullOrWhiteSpace(theStringToAdd) Then Return theSourceString & theDelimiter

        Dim strStringOut As String

        'if the string contains the delimiter then we should encase the string in quotations
        Dim strStringNext As String = theStringToAdd
        If theDelimiter = "," And InStr(strStringNext, ",", CompareMethod.Text) > 0 Then strStringNext = Chr(34) & strStringNext & Chr(34)

        If AllowCRLF = False Then
            strStringNext = strStringNext.Replace(vbCrLf, " ") 'bring things down to one line
            strStringNext = strStringNext.Replace(vbCrLf, " ")
            strStringNext = strStringNext.Replace(vbCr, " ")
            strStringNext = strStringNext.Replace(vbLf, " ")
        End If
        strStringNext = strStringNext.Trim 'remove spaces from both ends

        strStringNext = theDelimiter & strStringNext
        strStringOut = theSourceString & strStringNext

        Return strStringOut
    End Function
    ''' <summary>
    ''' Keeps only the digits and the current culture's decimal separator, in their original order.
    ''' Under a culture that uses a period, "$1,234.50" gives "1234.50". Nothing gives an empty
    ''' string. The method is Shared, so it can be called without an instance.
    ''' </summary>
    Public Shared Function Digits(ByVal TheString As String) As String

        Dim DigitsString As String = Replace("1234567890.", ".", NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)

        Dim Result As String = ""
        If IsNothing(TheString) = False Then
            For intloop As Integer = 1 To TheString.Length
                Dim OneCharacter As String = Mid(TheString, intloop, 1)
                If InStr(DigitsString, OneCharacter) > 0 Then
                    Result &= OneCharacter
                End If
            Next
        End If
        Return Result
    End Function
End Class
End Namespace
