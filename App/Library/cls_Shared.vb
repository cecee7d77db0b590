Imports System.Drawing
Imports System.Windows.Forms
Imports DevComponents.DotNetBar

Namespace Library
''' <summary>
''' Shared helpers and settings held as a single instance. All object fields are created when the
''' instance is built, before the constructor body runs.
''' </summary>
Public Class cls_Shared
    ''' <summary>
    ''' Different Calendars Supported
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Calendars_Supported
        Unknown = 0
        Outlook = 1
        Desktop = 2
        Google = 3
    End Enum

    ''' <summary>
    ''' Field initialisers run before this body, so the lists and templates used here already exist.
    ''' Each block has its own Try, so a failure in one does not stop the next, and failures are
    ''' discarded without notice.
    ''' </summary>
    Sub New()
        ''research websites
        Try
            ' Each entry is HTML text and a target separated by "|". Headings use "label" as the
            ' target. The text part must not contain another "|".
            Websites_Research.Add("<br /><b> Internet</b><br /><br />|label")
            Websites_Research.Add("<b>Google</b><br></br>Google homepage|http://www.google.com/")
            Websites_Research.Add("<b>Google News</b><br></br>Google News|http://www.google.com/news")
            Websites_Research.Add("<b>Google Maps</b><br></br>Addresses, directions, maps, and aerial photos|http://www.google.com/maps")
            Websites_Research.Add("<b>Yahoo</b><br></br>Yahoo homepage|http://www.yahoo.com/")
            Websites_Research.Add("<b>Wikipedia (English)</b><br></br>Wikipedia - the user created free encyclopedia|http://en.wikipedia.org/wiki")
            Websites_Research.Add("<b>Wikipedia</b><br></br>Wikipedia main page. Language versions can be selected|http://en.wikipedia.org/wiki")
            Websites_Research.Add("<br /><b> Financial Information Sources</b><br /><br />|label")
            Websites_Research.Add("<b>Google Finance</b><br></br>Market information, company profiles, and financial news|http://finance.google.com")
            Websites_Research.Add("<b>Yahoo Finance</b><br></br>Market information, company profiles, and financial news|http://finance.yahoo.com")
            Websites_Research.Add("<b>Bloomberg</b><br></br>Financial, company, and news from US and the world|http://www.bloomberg.com")
            Websites_Research.Add("<b>Securities and Exchange Commission</b><br></br>Get required publicly traded company information filings - financial,<br />executives, etc. 10K, 10Q, etc.|http://www.sec.gov/edgar.shtml")
            Websites_Research.Add("<br /><b> Business and Contact Information Sources</b><br /><br />|label")
            Websites_Research.Add("<b>Hoovers</b><br></br>Hoover's online offers company information with detailed business reports<br />and industry profiles.|http://www.hoovers.com")
            Websites_Research.Add("<b>LinkedIn</b><br></br>LinkedIn strengthens and extends your existing network of trusted contacts.<br />LinkedIn is a networking tool that helps you discover inside connections to recommended<br />job candidates, industry experts and business partners.|http://www.linkedin.com")
            Websites_Research.Add("<b>Spoke</b><br></br>Spoke offers on-demand business to business contact information for sales people,<br />marketers, and recruiters enabling Sales Lead Generation and Business List Creation|http://www.spoke.com")
            Websites_Research.Add("<b>Jigsaw</b><br></br>Business directory of business contacts and company information from Jigsaw. Jigsaw<br />is a prospecting tool used by sales professionals, marketers and recruiters to get fresh<br />and accurate sales leads and business contact information.|http://www.spoke.com")
            Websites_Research.Add("<b>Zoom Info</b><br></br>ZoomInfo is a Web-based service that extracts information about people and companies<br />from millions of published resources on the Web. Using an advanced natural language<br />processing technology, ZoomInfo scans nearly everynews article, press release, company<br />Web site, and SEC filing published on theInternet, everyday. The information<br /> is then processed into a usable, searchable database of people summaries.|http://www.zoominfo.com")
        Catch ex As Exception
        End Try

        ''reference websites
        Try
            Websites_References.Add("<b>Selling Power</b><br></br>Selling Power magazine online site|http://www.sellingpower.com")
            Websites_References.Add("<b>Marketing Playbook</b><br></br>John Fox, Marketing Playbook|http://www.marketing-playbook.com")
            Websites_References.Add("<b>MarketingProfs</b><br></br>One source for online marketing resources, marketing articles, online seminars,<br />case studies, conferences and events for Marketing Professional|http://www.marketingprofs.com/")
            Websites_References.Add("<b>MarketingSherpa</b><br></br>Resource that publishes useful news, case studies, and best practices data<br />about internet and integrated marketing.|http://www.marketingsherpa.com")
            Websites_References.Add("<b>Essential Marketing Tips</b><br></br>Marketing resources|http://www.marketingresource.com")
        Catch ex As Exception
        End Try

        Try
            ' Runs last, after both website lists are filled.
            Contact_Template.Set_Contacts_Data_Labels()
        Catch ex As Exception
        End Try

    End Sub
    Public Pipeline As New cls_Pipeline
    Public Clipboard As New cls_Pipeline
    Public Campaign As New cls_Campaign
    Public Opportunity As New cls_Opportunity

    ''' <summary>
    ''' Read once, when this instance is created.
    ''' </summary>
    Public HelpFilePath As String = System.Windows.Forms.Application.StartupPath
    Public PipelinePath As String = _
            Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    ''' <summary>
    ''' My Documents plus a fixed file name, joined with a backslash.
    ''' </summary>
    Public Pipeline_NewName As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                                        "\My Sales Pipeline.xml"

    Public Const Datafields As Integer = 20
    Public Const SpecialFields As Integer = 62

    'these are the user settings
    Public Settings As New RegistrySettings

    'these are the Address
    Public Address As New clsAddress
    Public Labels As New cls_Template
    Public Contact_Template As New cls_Template

    'these are the General Status Things
    Public Status As New Status

    ''' <summary>
    ''' "MM" is month and "mm" would be minutes. The result reads year/month/day with slashes.
    ''' </summary>
    Public DateFormat As String = "yyyy/MM/dd"

    ''
    ''DESKTOP STORAGE
    Public Desktop As New cls_Desktop_Storage

    '' Internet
    Public Google As New cls_Google

    ''summary form
    Public ListForeColor As Color = Color.FromArgb(255, 255, 255)
    Public ListBackColor As Color = Color.FromArgb(220, 220, 220)
    ''' <summary>
    ''' Despite the name, this font is underlined, not bold, at 9 point.
    ''' </summary>
    Public FontBold As New Font("Verdana", 9, FontStyle.Underline)
    Public FontNormal As New Font("Verdana", 8, FontStyle.Regular)

    Public FontBoldColor As Color = Color.SteelBlue
    Public FontNormalColor As Color = Color.Black
    Public FontLockedColor As Color = Color.DimGray

    'comparator that will do the bookings judgement sorts
    Public JudgementComparer As System.Collections.IComparer


    ''Watched let's us know whether the items returned
    ''in Pipeline search (GetAccounts)
    Public Const WatchedTrueString = "Watched"
    ''' <summary>
    ''' Is_Watched_String_Valid compares both strings ignoring case. WatchedString2Boolean compares
    ''' against the literal "watched" instead, so changing WatchedTrueString does not change that
    ''' function.
    ''' </summary>
    Public Const WatchedFalseString = "Not Watched"


#Region "POCKET PC Checks"
    ''check whether the current machine has access to Sync to PocketPC
    ''basicaly can we create a pocket pc connection
    Public CanUsePocketPC As Boolean = False

#End Region

#Region "CONSTANTs"


    Public Const Delimiter As String = "^"

#End Region

#Region "CONVERSION Functions"

#End Region

#Region "Some Internal Constants"

    Public recorddelim As String = "|"

    Public Const InternetWarning As String = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."

#End Region

#Region "Data Fromats"

#End Region

#Region "Booking Judgement"
    ''' <summary>
    ''' Numbers 0 to 6 match what JudgementIndex returns and the band order used by
    ''' JudgementDescription.
    ''' </summary>
    Public Enum Judgement_Values
        WorstPossible = 0
        VeryNegative = 1
        Negative = 2
        Neutral = 3
        Positive = 4
        VeryPositive = 5
        BestPossible = 6
    End Enum
#End Region

#Region "Calendar"

#End Region

    'holds the Calendar Data that is read from the internet
    Public Appointments As New Collection
    ''' <summary>
    ''' Kept apart from Appointments so that an empty collection after a load can be told apart from
    ''' one that was never loaded.
    ''' </summary>
    Public Appointments_Load_Was_Attempted As Boolean = False

#Region " GENERAL SMTP Email Code "


    Public Const Content_Filename_Extension = ".content"

    ''colour scheme selection
    Public ColorSelected As Boolean = False
    Public BaseColorScheme As DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue

    ''websites offered for research and reference
    Public Websites_Research As New ArrayList
    Public Websites_References As New ArrayList

    ''' <summary>
    ''' These schema URIs are field keys in the CDO configuration, not addresses that are contacted.
    ''' </summary>
    Private Const cdoSendUsingMethod As String = "http://schemas.microsoft.com/cdo/configuration/sendusing"
    ''' <summary>
    ''' Values for the sendusing field: "1" writes to a pickup folder and "2" sends through an SMTP
    ''' port.
    ''' </summary>
    Private Const cdoSendUsingPickup As String = "1"
    Private Const cdoSendUsingPort As String = "2"
    Private Const cdoSMTPServer As String = "http://schemas.microsoft.com/cdo/configuration/smtpserver"
    Private Const cdoSMTPServerPort As String = "http://schemas.microsoft.com/cdo/configuration/smtpserverport"
    Private Const cdoSMTPConnectionTimeout As String = "http://schemas.microsoft.com/cdo/configuration/smtpconnectiontimeout"
    Private Const cdoSMTPAuthenticate As String = "http://schemas.microsoft.com/cdo/configuration/smtpauthenticate"
    ''' <summary>
    ''' Values for the smtpauthenticate field: "0" sends no credentials and "1" sends user name and
    ''' password.
    ''' </summary>
    Private Const cdoNone As String = "0"
    Private Const cdoBasic As String = "1"
    Private Const cdoSendUserName As String = "http://schemas.microsoft.com/cdo/configuration/sendusername"
    Private Const cdoSendPassword As String = "http://schemas.microsoft.com/cdo/configuration/sendpassword"
    Private Const cdoSendUseSSL As String = "http://schemas.microsoft.com/cdo/configuration/smtpusessl"

    ''This function handles sending email
    Public Function SMTP_Mail_Send(ByVal SendTo As String, ByVal SentFromEmail As String, ByVal Subject As String, ByVal CC As String, ByVal Bcc As String, ByVal Body_HTML As String, ByVal WP_EmbeddedImages As String, ByVal Attachments As ArrayList, Optional ByVal UseMinoNixServer As Boolean = False) As System.Windows.Forms.DialogResult
        Dim ImgFileName As String, strAttachmentFullPathAndFileName As String
        ' "And" does not short-circuit, so SMTP_IsReady is still evaluated when UseMinoNixServer
        ' is True; only its result is ignored then.
        If Not UseMinoNixServer And Not SMTP_IsReady() Then Return DialogResult.Cancel

        'Create the message object
        Dim MyMessage As New CDO.MessageClass

        Try
            'fill in the message addresses and subject
            With MyMessage
                .To = SendTo
                .From = SentFromEmail
                .Subject = Subject
                .BCC = Bcc
                .CC = CC
            End With

        Catch ex As Exception
            Return DialogResult.No
        End Try

        'Add the embedded images and point the HTML at them
        Dim WP_Images As Array = Split(WP_EmbeddedImages, ",")
        Dim NDX_ImageFile As String
        Dim strBodyHTML As String = Body_HTML

        For Each ImgFileName In WP_Images
            'Create the full path and the attachment
            strAttachmentFullPathAndFileName = _SMTP_AttachmentFullPath(ImgFileName)

            If strAttachmentFullPathAndFileName.Length > 0 Then
                ' A fresh GUID per image keeps content IDs unique within one message, even when
                ' two entries share a file name.
                Dim strContendID As String = Guid.NewGuid.ToString
                MyMessage.AddRelatedBodyPart(strAttachmentFullPathAndFileName, strContendID, CDO.CdoReferenceType.cdoRefTypeId, Nothing, Nothing)
                'get just the file name from the full path and filename
                'That is what is in the HTML
                NDX_ImageFile = IO.Path.GetFileName(strAttachmentFullPathAndFileName)
                Dim myNewImgString As String = "cid:" & strContendID
                'replace the original image file name in the Body of the Email with this CID

                strBodyHTML = Replace(strBodyHTML, NDX_ImageFile, myNewImgString)
            End If
        Next

        'Set the HTML Body after the CID substitutions
        MyMessage.HTMLBody = strBodyHTML

        'Add any attachments
        For Each ImgFileName In Attachments
            strAttachmentFullPathAndFileName = ImgFileName
            ' Empty entries in Attachments are skipped. A Nothing entry would throw on Length.
            If strAttachmentFullPathAndFileName.Length > 0 Then
                ' An attachment that cannot be added is dropped and the message is still sent
                ' without it.
                Try
                    MyMessage.AddAttachment(strAttachmentFullPathAndFileName, Nothing, Nothing)
                Catch ex As Exception
                    'do nothing .. 
                End Try
            End If
        Next

        Dim myConfiguration As New CDO.ConfigurationClass

        Try
            If UseMinoNixServer Then
                'send email from the vendor's server
                With myConfiguration
                    .Fields(cdoSendUsingMethod).Value = cdoSendUsingPort
                    .Fields(cdoSMTPServer).Value = "mail.sender.example"
                    .Fields(cdoSMTPAuthenticate).Value = cdoBasic 'basic authentication with a user name and password
                    .Fields(cdoSendUserName).Value = "YOUR_SMTP_USER"
                    .Fields(cdoSendPassword).Value = "YOUR_SMTP_PASSWORD"
                    .Fields.Update()
                End With

                MyMessage.Configuration = myConfiguration
            Else
                'Set the Configuration
                With myConfiguration
                    ' The port method makes CDO talk to the server over the network rather than
                    ' drop the message in a pickup folder.
                    .Fields(cdoSendUsingMethod).Value = cdoSendUsingPort
                    .Fields(cdoSMTPServer).Value = common.g.Settings.UserInfo.SMTP_Mail_Server
                    .Fields(cdoSMTPServerPort).Value = common.g.Settings.UserInfo.SMTP_Port
                    ''checkThe Server Requires Authentication
                    If common.g.Settings.UserInfo.SMTP_ServerRequiresAuthentication Then
                        .Fields(cdoSMTPAuthenticate).Value = cdoBasic

                        .Fields(cdoSendUserName).Value = common.g.Settings.UserInfo.SMTP_Server_AccountName
                        .Fields(cdoSendPassword).Value = common.g.Settings.UserInfo.SMTP_Server_Password
                    Else
                        .Fields(cdoSMTPAuthenticate).Value = cdoNone
                    End If
                    ''does the server expect encrypted messages? This is a newer configuration 
                    If common.g.Settings.UserInfo.SMTP_EncryptedSSL = True Then
                        ' SSL is set only when enabled. Otherwise the field keeps its CDO default.
                        .Fields(cdoSendUseSSL).Value = True
                    End If
                    ' Update commits the field values. It must come before the configuration is
                    ' assigned to the message.
                    .Fields.Update()
                End With

                MyMessage.Configuration = myConfiguration
            End If
        Catch ex As Exception
            Return DialogResult.No
        End Try
        ''now send the message out
        Dim theResult As DialogResult
        theResult = Windows.Forms.DialogResult.OK

        Try
            MyMessage.Send()
        Catch ex As Exception
            ' Matched on the exception's message text. When it matches, the code treats it as
            ' rejected credentials and returns Cancel without offering a retry choice.
            If InStr(ex.Message, "0x80040217") > 0 Then
                MessageBoxEx.Show("Your Outgoing Email Server (SMTP) User Name or Password are not correct. Changge these settings through Options.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                theResult = Windows.Forms.DialogResult.Cancel
            Else
                theResult = MessageBoxEx.Show("Unable to send your email: " & ex.Message, _
                  "Send email...", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)


                ' An OK press on the error box becomes No, so a caller never reads OK after a
                ' failed send. Cancel is passed through unchanged.
                If theResult = Windows.Forms.DialogResult.OK Then
                    theResult = Windows.Forms.DialogResult.No
                End If
            End If
        End Try
        Return theResult
    End Function
    ''' <summary>
    ''' Expects text with at least two characters before its first "=": the part before "=" loses
    ''' its first two characters and is appended to the temp folder. For example "xxlogo.png=1"
    ''' becomes the temp path plus "logo.png". With no "=", or fewer than two characters before it,
    ''' Right is given a negative length and throws ArgumentException, which SMTP_Mail_Send does not
    ''' catch.
    ''' </summary>
    Friend Function _SMTP_AttachmentFullPath(ByVal WP_AttachmentString As String) As String
        If WP_AttachmentString.Length = 0 Then Return ""
        ''This routine will receive a string with the
        ''name of the file, followed by an equals sign

        Dim attachmentFileName As String = ""
        Dim Equals_NDX As Integer = InStr(WP_AttachmentString, "=")
        If Equals_NDX > 0 Then
            attachmentFileName = Microsoft.VisualBasic.Left(WP_AttachmentString, Equals_NDX - 1)
        End If

        ''Create a full name for the file. It will be the temp directory for this
        ''machin, plus the attachment name
        attachmentFileName = System.IO.Path.GetTempPath & Microsoft.VisualBasic.Right(attachmentFileName, Len(attachmentFileName) - 2)

        Return attachmentFileName
    End Function
    
    ''' <summary>
    ''' All four settings must be non-empty. The account name and password are required here even
    ''' when the server is set to need no authentication. Port and SSL are not checked.
    ''' </summary>
    Public Function SMTP_IsReady() As Boolean
        ''this function returns whether we can or can not do email
        ''there are certain things that need to be set..
        Dim theresult As Boolean = True
        If Settings.UserInfo.Email.Length = 0 Then
            theresult = False
        End If
        If Settings.UserInfo.SMTP_Server_AccountName.Length = 0 Then
            theresult = False
        End If
        If Settings.UserInfo.SMTP_Server_Password.Length = 0 Then
            theresult = False
        End If
        If Settings.UserInfo.SMTP_Mail_Server.Length = 0 Then
            theresult = False
        End If
        Return theresult
    End Function

    ''' <summary>
    ''' Title and Data are inserted as-is, so any markup in them is rendered. Summary_Line("Stage",
    ''' "Won") gives "&lt;br&gt;&lt;/br&gt;Stage: &lt;b&gt;Won&lt;/b&gt;", without the break when it
    ''' is the first line.
    ''' </summary>
    Public Function Summary_Line(ByVal Title As String, ByVal Data As String, Optional ByVal IsFirstLine As Boolean = False) As String
        'add another line to a review
        Dim Linebreak As String = IIf(IsFirstLine, "", "<br></br>")
        Dim theResult As String = Linebreak & Title & ": <b>" & _
            Data & "</b>"
        Return theResult
    End Function

    ''' <summary>
    ''' Message is inserted as-is inside the red centred block.
    ''' </summary>
    Public Function Summary_Warning(ByVal Message As String) As String
        'add a centred red warning to a review
        Dim theresult As String = "<div align=" & Chr(34) & "center" & Chr(34) & ">" & _
            "<font color=" & Chr(34) & "red" & Chr(34) & ">" & Message & "</font></div>"
        Return theresult
    End Function

#End Region

    ''' <summary>
    ''' Seconds are dropped and the result always moves forward. Minutes 0 to 30 give the half hour,
    ''' so 9:00 and 9:30 both become 9:30. Minutes 31 to 59 give the next hour, so 9:31 becomes
    ''' 10:00, and 23:45 becomes 00:00 on the next day.
    ''' </summary>
    Public Function Time_Rounded(ByVal myDateTime As Date) As Date
        ''this function will round up the time
        ''this is used to round to the half hour
        Dim theHour As Integer, theMinutes As Integer, theResult As Date
        Try
            theHour = myDateTime.Hour
            theMinutes = myDateTime.Minute
            theResult = myDateTime.Date
            theResult = theResult.AddHours(theHour)
            If theMinutes > 30 Then
                theResult = theResult.AddHours(1)
            Else
                theResult = theResult.AddMinutes(30)
            End If
            Return theResult
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Matches full month names of the current culture, ignoring case. Abbreviations and unmatched
    ''' text return 0. Nothing throws on ToLower.
    ''' </summary>
    Public Function MonthFromName(ByVal MonthName As String) As Int16
        'give this function a month name and it
        'will return a month integer
        Dim myMonth As Integer = 0
        Select Case MonthName.ToLower()
            Case (DateAndTime.MonthName(1).ToLower)
                myMonth = 1
            Case (DateAndTime.MonthName(2).ToLower)
                myMonth = 2
            Case (DateAndTime.MonthName(3).ToLower)
                myMonth = 3
            Case (DateAndTime.MonthName(4).ToLower)
                myMonth = 4
            Case (DateAndTime.MonthName(5).ToLower)
                myMonth = 5
            Case (DateAndTime.MonthName(6).ToLower)
                myMonth = 6
            Case (DateAndTime.MonthName(7).ToLower)
                myMonth = 7
            Case (DateAndTime.MonthName(8).ToLower)
                myMonth = 8
            Case (DateAndTime.MonthName(9).ToLower)
                myMonth = 9
            Case (DateAndTime.MonthName(10).ToLower)
                myMonth = 10
            Case (DateAndTime.MonthName(11).ToLower)
                myMonth = 11
            Case (DateAndTime.MonthName(12).ToLower)
                myMonth = 12
        End Select
        Return myMonth
    End Function

#Region "CHECK DATE TIME FORMATS"
    ''' <summary>
    ''' Fields that are disabled or hidden count as valid, and their IsValid is left untouched
    ''' because the function returns before the end. Empty text is always valid.
    ''' </summary>
    Public Function CheckFormat(ByVal myField As multiField) As Boolean

        'check the text entry fields is exactly in the format that is being requested
        'Return true if the entry matches the requested format

        'note that no transformations are to be performed in this function

        If Not myField.Enabled Or Not myField.Visible Then Return True

        Dim isValid As Boolean = True
        Dim myerrorstr As String = ""
        Dim myentrystring As String = myField.Text
        Dim myformatblock As multiField.ValidationType = myField.Validation
        Dim myChar As String

        'an empty entry is valid - do not error check it
        If myentrystring <> "" Then

            Dim length As Integer
            length = myentrystring.Length

            ''Working variables
            Dim Count As Integer
            Dim Count_Decimals As Integer
            Dim Percent As Double
            Dim d_Amount As Decimal
            Dim End_F_Str As String
            Dim My_Exception As Exception
            Select Case myformatblock
                ' DateYMDType, FlagType, StringType and CCNumberType accept any text.
                Case multiField.ValidationType.DateYMDType

                Case multiField.ValidationType.EmailType

                    'This checks for characters:
                    '   1: only one @ symbol
                    '   2: at least one period (.)

                    Dim intCountAtSymbol As Integer = 0
                    Dim intCountPeriod As Integer = 0
                    Dim intIndexAtSymbol As Integer = 0
                    Dim intIndexLastPeriod As Integer = 0

                    'Loop through each character and ensure:
                    For Count = 1 To length

                        myChar = Mid(myentrystring, Count, 1)
                        If myChar = "@" Then
                            intIndexAtSymbol = Count
                            intCountAtSymbol = intCountAtSymbol + 1
                        End If

                        If myChar = "." Then
                            intIndexLastPeriod = Count
                            intCountPeriod = intCountPeriod + 1
                        End If
                    Next

                    'First check the count
                    If intCountAtSymbol = 0 Then
                        isValid = False
                        myerrorstr = "Email Type string does not contain a '@' symbol"
                    ElseIf intCountAtSymbol > 1 Then
                        isValid = False
                        myerrorstr = "Email Type string contains too many '@' symbols"
                    ElseIf intCountPeriod = 0 Then
                        isValid = False
                        myerrorstr = "Email Type string must contain at least one period (.) symbol"
                    End If

                    'Now check format
                    If isValid Then
                        If intIndexLastPeriod <= intIndexAtSymbol + 1 Then
                            'the last period must come after the @ and at least one character
                            isValid = False
                            myerrorstr = "Email Type string - invalid format"
                        ElseIf Microsoft.VisualBasic.Right(myentrystring, 1) = "." Then
                            'Cant end in a period
                            isValid = False
                            myerrorstr = "Email Type string - invalid format"
                        End If
                    End If

                ' Only the character set is checked, not the pattern described below. Letters E, X
                ' and T may appear in any order or count, so "x-t-e" passes.
                Case multiField.ValidationType.PhoneType, multiField.ValidationType.FaxType
                    ''-----------------

                    '' Phone Number Format:              d* (ddd) ddd-dddd x*
                    '' where * indicates zero or more 
                    '' and ddd represent numbers
                    ''
                    '' Only digits, space, comma, period, - ( ) and the letters of EXT are allowed

                    For Count = 1 To length

                        myChar = Mid(myentrystring, Count, 1)
                        If Not (myChar = " " _
                            Or myChar = "-" _
                            Or myChar = "(" _
                            Or myChar = ")" _
                            Or myChar = "E" _
                            Or myChar = "X" _
                            Or myChar = "T" _
                            Or myChar = "e" _
                            Or myChar = "x" _
                            Or myChar = "t" _
                            Or myChar = "," _
                            Or myChar = "." _
                            Or (myChar >= "0" And myChar <= "9")) Then

                            isValid = False
                            myerrorstr = "Phone Number Type string contains invalid character - only 0 through 9, space, comma, period, ( or ) allowed or EXT (for Extension)"
                        End If
                    Next

                Case multiField.ValidationType.FlagType
                    ''--------

                    ''this format will only be used for a formfield - radio buttons, checkboxes, etc.
                    ''it is up to the user what the text boxes need to contain, and and chars that we
                    ''canot reasonably expect to find in the Radiobutton.controltext will cause hyjinks


                Case multiField.ValidationType.StringType
                    ''nothing to do here


                Case multiField.ValidationType.CurrencyType
                    Try
                        d_Amount = CType(myField.Text, Decimal)
                    Catch ex As Exception
                        isValid = False
                        myerrorstr = "Not a valid currency amount"
                        My_Exception = ex
                    End Try

                ' Only the characters are checked, not their positions. "1-2,3" passes, and commas
                ' are unlimited; only the period count is limited to one.
                Case multiField.ValidationType.NumericType, multiField.ValidationType.CurrencyType

                    Count_Decimals = 0

                    If myformatblock = multiField.ValidationType.NumericType Then
                        End_F_Str = "Numeric Type "
                    Else
                        End_F_Str = "Currency Type "
                    End If

                    ''check that there are only valid characters in the string
                    For Count = 1 To length

                        myChar = Mid(myentrystring, Count, 1)
                        If Not (myChar = "-" _
                            Or myChar = "." _
                            Or myChar = "," _
                            Or (myChar >= "0" And myChar <= "9")) Then

                            isValid = False
                            myerrorstr = End_F_Str & "string contains invalid character - only 0 through 9, -, comma or period allowed"
                        ElseIf myChar = "." Then
                            ''count the decimal points
                            Count_Decimals += 1
                        End If
                    Next

                    ''test the decimals counter though
                    If isValid Then
                        If Count_Decimals > 1 Then
                            isValid = False
                            myerrorstr = End_F_Str & "string contains more than one period"
                        End If
                    End If

                ' "-" is not an allowed character, so negative values are rejected before the
                ' range test. Only the upper limit of 100 is tested.
                Case multiField.ValidationType.PercentType

                    'check for cases '100%' and '12.34%'....
                    Dim countPeriods As Integer = 0
                    Dim countPercents As Integer = 0

                    Dim myString As String = ""
                    Dim indexOfDecimal As Integer = 0

                    For Count = 1 To length

                        myChar = Mid(myentrystring, Count, 1)
                        If Not (myChar = "%" _
                            Or myChar = "." _
                            Or (myChar >= "0" And myChar <= "9")) Then

                            isValid = False
                            myerrorstr = "Percentage Type string contains invalid character - only 0 through 9, period or % allowed"
                        Else
                            If myChar = "%" Then countPercents += 1
                            If myChar = "." Then
                                countPeriods += 1
                                indexOfDecimal = Count
                            End If
                        End If
                    Next

                    'Now check the percentage format
                    If isValid Then
                        If countPercents > 1 Then
                            isValid = False
                            myerrorstr = "Percentage Type string contains more than one % character"
                        ElseIf countPeriods > 1 Then
                            isValid = False
                            myerrorstr = "Percentage Type string contains more than one period"
                        End If
                    End If
                    If isValid Then
                        If countPercents = 1 Then
                            If Microsoft.VisualBasic.Right(myentrystring, 1) <> "%" Then
                                isValid = False
                                myerrorstr = "Percentage Type string must have the % character at the end of the string"
                            Else
                                ' Val reads with "." as the decimal sign whatever the culture.
                                ' "12.34%" gives 12.34, and "%" alone gives 0, which is valid.
                                Percent = Val(Microsoft.VisualBasic.Left(myentrystring, length - 1))
                            End If
                        Else
                            ' Without "%" the whole entry is read, so "100.5" fails and "." alone
                            ' gives 0.
                            Percent = Val(myentrystring)
                        End If

                        If isValid Then
                            If Percent > 100 Then
                                isValid = False
                                myerrorstr = "Percentage Type string must be >= 0% and <= 100%"
                            End If
                        End If
                    End If

                Case multiField.ValidationType.CCNumberType

            End Select

        End If

        ' Written back only for enabled, visible fields, because the others return earlier.
        myField.IsValid = isValid
        Return isValid

    End Function

#End Region

#Region "Financial Year Related"

    ''' <summary>
    ''' Return the Date for the beginning of a category of periods
    ''' </summary>
    ''' <param name="OriginalDate"></param>
    ''' <param name="period">Daily, Weekly, Monthly, .....</param>
    ''' <returns>Date</returns>
    ''' <remarks></remarks>
    Public Function Date_StartOfPeriod(ByVal OriginalDate As Date, ByVal period As cls_Opportunity.BookingDateType) As Date
        Dim theResult As Date
        Select Case period
            Case cls_Opportunity.BookingDateType.BookingDateType_Daily
                theResult = OriginalDate
                'no conversion needed

            Case cls_Opportunity.BookingDateType.BookingDateType_Monthly
                'adjust to the first of the month .....back up the day -1
                theResult = DateAdd(DateInterval.Day, -OriginalDate.Day() + 1, OriginalDate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Quarterly
                'move back the months into Q1 position
                Dim monthsBack As Integer = 0
                ' monthsBack counts whole quarters added to 1 January, not months. For August,
                ' Month - 1 = 7, so 2 quarters are added to 1 January, giving 1 July.
                Select Case OriginalDate.Month - 1
                    Case 0, 1, 2
                        monthsBack = 0

                    Case 3, 4, 5
                        monthsBack = 1

                    Case 6, 7, 8
                        monthsBack = 2

                    Case 9, 10, 11
                        monthsBack = 3
                End Select
                Dim NewDateByDay As Date = DateAdd(DateInterval.Day, -OriginalDate.DayOfYear() + 1, OriginalDate)
                theResult = DateAdd(DateInterval.Quarter, monthsBack, NewDateByDay)

            Case cls_Opportunity.BookingDateType.BookingDateType_Weekly
                'adjust to the first day of the week, back up to sunday
                theResult = DateAdd(DateInterval.Day, -CType(OriginalDate.DayOfWeek, Integer), OriginalDate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Yearly
                'jump back to beginning of the year
                theResult = DateAdd(DateInterval.Day, -OriginalDate.DayOfYear() + 1, OriginalDate)

        End Select
        'start at midnight
        theResult = theResult.Subtract(theResult.TimeOfDay)
        Return theResult

    End Function
    ''' <summary>
    ''' The input is first moved to its period start, so any date in a period gives the same end.
    ''' The end is the next period start minus one minute. A monthly February date gives 1 March
    ''' 00:00 less a minute, which is 23:59 on the last day of February. Times inside that final
    ''' minute fall outside the range. An unlisted period leaves the default Date value, and
    ''' subtracting a minute from it throws.
    ''' </summary>
    Public Function Date_EndOfPeriod(ByVal startDate As Date, ByVal Period As cls_Opportunity.BookingDateType) As Date
        ''calculate the end date by going to the start date, then
        ''add the timespan according to what has passed in
        Dim theResult As Date
        Dim theStartdate As Date = Date_StartOfPeriod(startDate, Period)
        Select Case Period
            Case cls_Opportunity.BookingDateType.BookingDateType_Daily
                'move up one day
                theResult = DateAdd(DateInterval.Day, 1, theStartdate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Weekly
                'adjust to the last day of the week, move up 7 days to end saturday
                theResult = DateAdd(DateInterval.Day, 7, theStartdate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Monthly
                'adjust to the first of the month .....move up +1 month
                theResult = DateAdd(DateInterval.Month, 1, theStartdate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Quarterly
                'move up one quarter
                theResult = DateAdd(DateInterval.Quarter, 1, theStartdate)

            Case cls_Opportunity.BookingDateType.BookingDateType_Yearly
                'move up one year
                theResult = DateAdd(DateInterval.Year, 1, theStartdate)

        End Select
        'end one minute before the next period starts
        theResult = DateAdd(DateInterval.Minute, -1, theResult)
        Return theResult
    End Function

#End Region

    ''' <summary>
    ''' A missing file shows a message instead of throwing. The keyword is used only for
    ''' KeywordIndex and Topic. Any other navigator value does nothing.
    ''' </summary>
    Public Sub ShowHelp(ByVal HelpfilePathandName As String, ByVal Parent As System.Windows.Forms.Control, ByVal openAs As System.Windows.Forms.HelpNavigator, ByVal theKeyword As String)
        Dim Help_File_String As String = HelpfilePathandName
        If Not System.IO.File.Exists(Help_File_String) Then
            MessageBoxEx.Show("Could not find the help file " _
                & Help_File_String, "Help...", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Select Case openAs
                Case HelpNavigator.TableOfContents
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.TableOfContents)
                Case HelpNavigator.Index
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Index)
                Case HelpNavigator.KeywordIndex
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.KeywordIndex, theKeyword)
                Case HelpNavigator.Find
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Find, "")
                Case HelpNavigator.Topic
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Topic, theKeyword)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Every exception is discarded. A file that does not exist is not an error for File.Delete.
    ''' </summary>
    Public Sub SafeDelete(ByVal FileName As String)
        Try
            System.IO.File.Delete(FileName)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The string goes to the shell, so a file path or program name is opened the same way as a
    ''' URL. Failures are shown to the user, not thrown.
    ''' </summary>
    Public Sub Website(ByVal theFullURL As String)
        ''Open a web browser to URL
        Try
            System.Diagnostics.Process.Start(theFullURL)
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message & ". URL: " & theFullURL, "Open URL....", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the registry key exists. None of its values are read.
    ''' </summary>
    Public Function IsPocketPCSafe() As Boolean

        ''this function checks to see if pocket pc connection on
        ''current PC

        Dim theResult As Boolean = False
        Dim myReg As Microsoft.Win32.RegistryKey
        myReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows CE Services", False)
        If Not myReg Is Nothing Then
            ''registry entry exists
            theResult = True
            myReg.Close()
        End If
        Return theResult

    End Function

#Region "Convert Sting to Watched Boolean"

    ''' <summary>
    ''' Only "watched", in any case, gives True. "Not Watched", any other text and empty all give
    ''' False. Nothing throws.
    ''' </summary>
    Public Function WatchedString2Boolean(ByVal theWatchStriing As String) As Boolean
        Dim theResult As Boolean = False
        If theWatchStriing.ToLower = "watched" Then theResult = True
        Return theResult
    End Function

    Public Function Is_Watched_String_Valid(ByVal TheValue As String) As Boolean
        ''This routine is used to determin if the value passed in is really
        ''either the false or the true string for watched


        Dim theResult As Boolean
        Dim testString As String = TheValue.ToLower

        theResult = False

        If testString = WatchedTrueString.ToLower Or _
         testString = WatchedFalseString.ToLower Then
            theResult = True
        End If

        Return theResult

    End Function

#End Region

#Region "Deal Status - convert to State enum"
    ''' <summary>
    ''' Also accepts "unknown" and "lead/unknown". StateFromString maps both, like any unrecognised
    ''' text, to Unknown, so check the text here first to tell the two cases apart.
    ''' </summary>
    Public Function Is_Status_String_Valid(ByVal TheString As String) As Boolean

        Dim theResult As Boolean = False
        Select Case TheString.ToLower
            Case "unknown", "engaged", "contract", "won", "lost", "postponed", "lead/unknown"
                theResult = True
        End Select


        Return theResult
    End Function

    ''' <summary>
    ''' Case is ignored. Anything not listed, including "lead/unknown", gives Unknown.
    ''' </summary>
    Public Function StateFromString(ByVal theString As String) As Library.cls_Opportunity.OpportunityState
        Dim theState As Library.cls_Opportunity.OpportunityState = Library.cls_Opportunity.OpportunityState.Unknown

        Select Case theString.ToLower
            Case "won"
                theState = Library.cls_Opportunity.OpportunityState.Won
            Case "lost"
                theState = Library.cls_Opportunity.OpportunityState.Lost
            Case "engaged"
                theState = Library.cls_Opportunity.OpportunityState.Engaged
            Case "postponed"
                theState = Library.cls_Opportunity.OpportunityState.Postponed
            Case "contract"
                theState = Library.cls_Opportunity.OpportunityState.Contract
            Case Else
                theState = Library.cls_Opportunity.OpportunityState.Unknown
        End Select
        Return theState

    End Function
#End Region

#Region "Report Functions"

#Region "Get Report Question for the Analyze displays"
    ''' <summary>
    ''' A "?" is added when the file name contains any of the words anywhere, ignoring case. "Who
    ''' Owns Deals" becomes "Who Owns Deals?", and "Showcase" becomes "Showcase?" because it
    ''' contains "how". With AddGroup the folder group is appended, for example "Who Owns Deals?
    ''' (Reports Sales)".
    ''' </summary>
    Public Function ReportName2Question(ByVal theReportFileNameAndPath As String, ByVal AddGroup As Boolean) As String
        ''this functin returns the name of the report, based on the report
        ''file name itself.

        Dim theresult As String

        theresult = System.IO.Path.GetFileNameWithoutExtension(theReportFileNameAndPath)

        If HasGot(theresult, "who") Or HasGot(theresult, "what") Or _
          HasGot(theresult, "why") Or HasGot(theresult, "how") Or _
          HasGot(theresult, "when") Or HasGot(theresult, "where") Or _
          HasGot(theresult, "which") Then
            ''
            theresult = theresult & "?"
        End If

        ''add the name of the group to the report
        If AddGroup Then
            theresult = theresult & " (" & ReportName2Group(theReportFileNameAndPath) & ")"
        End If
        Return theresult

    End Function
    Private Function HasGot(ByVal theSourceStr As String, ByVal theFindStr As String) As Boolean
        ''this function just returns true if theSourceString contains search
        Dim theResult As Boolean = False

        If InStr(theSourceStr.ToLower, theFindStr.ToLower) > 0 Then theResult = True

        Return theResult
    End Function

#Region "Get Report Group for the Analyze displays"
    ''' <summary>
    ''' The report's folder relative to the executable's folder, with separators turned into spaces.
    ''' A report in the Reports\Sales folder under the executable's folder gives "Reports Sales".
    ''' The executable path is removed case-sensitively. A folder outside it keeps its full path,
    ''' with spaces in place of the separators.
    ''' </summary>
    Private Function ReportName2Group(ByVal theName As String) As String
        ''this function returns the group id of the report, based on the report
        ''file path spec, relative to the application directory.

        ''this routine replaces the "\" characters in the path with spaces
        Dim theResult As String = ""
        Dim BackSlash As String

        If Not theName Is Nothing And theName.Length > 0 Then
            ''get the directory path out of the path\filename
            theResult = System.IO.Path.GetDirectoryName(theName)
            Dim appPath As String = System.Windows.Forms.Application.ExecutablePath
            appPath = System.IO.Path.GetDirectoryName(appPath)
            theResult = theResult.Replace(appPath, "")
            BackSlash = System.IO.Path.DirectorySeparatorChar
            theResult = theResult.Replace(BackSlash, " ")
            theResult = theResult.TrimStart(" ")
            theResult = theResult.TrimEnd(" ")
        End If
        Return theResult
    End Function

#End Region

#End Region

#End Region

#Region "Judgement Score, Description based on possible score"

    ''
    ''this function checks the value passed in, and returns 
    ''the proper value


    Public Function JudgementDescription(ByVal theJudgementValue As Integer) As String
        Dim theresult As String = ""
        Select Case theJudgementValue
            Case 0 To 10
                theresult = "Worst Possible"
            Case 11 To 25
                theresult = "Very Negative"
            Case 26 To 40
                theresult = "Negative"
            Case 41 To 60
                theresult = "Neutral"
            Case 61 To 75
                theresult = "Positive"
            Case 76 To 90
                theresult = "Very Positive"
            Case 91 To 100
                theresult = "Best Possible"
        End Select
        Return theresult
    End Function

    ''' <summary>
    ''' Same bands as JudgementDescription, returned as the Judgement_Values number. A score of
    ''' exactly 75 gives 4, because Select Case takes the first matching range. Values outside 0 to
    ''' 100 give 0, the same as Worst Possible.
    ''' </summary>
    Public Function JudgementIndex(ByVal theJudgementValue As Integer) As Integer
        Dim theresult As Integer = 0
        Select Case theJudgementValue
            Case 0 To 10
                theresult = 0
            Case 11 To 25
                theresult = 1
            Case 26 To 40
                theresult = 2
            Case 41 To 60
                theresult = 3
            Case 61 To 75
                theresult = 4
            Case 75 To 90
                theresult = 5
            Case 91 To 100
                theresult = 6
        End Select
        Return theresult
    End Function

#End Region


#Region "Account comparisons"
    ''these delimerts are used for the account primary contact field

    Public Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String) As String
        ''takes a source delimited string and adds a larger string to it, with the
        ''delimiter


        Dim theStringToAdd_Build As String
        theStringToAdd_Build = theStringToAdd
        ''test the delimiter
        If theDelimiter = "," And InStr(theStringToAdd_Build, ",", CompareMethod.Text) > 0 Then
            theStringToAdd_Build = Chr(34) & theStringToAdd_Build & Chr(34)
        End If

        ''add a space for every return or linefeed
        theStringToAdd_Build = theStringToAdd_Build.Replace(vbCrLf, " ")
        ' CRLF pairs were already replaced, so only lone CR and LF remain here. Reversing the
        ' order would turn each CRLF into two spaces.
        theStringToAdd_Build = theStringToAdd_Build.Replace(vbCr, " ")
        theStringToAdd_Build = theStringToAdd_Build.Replace(vbLf, " ")
        ' Trim runs after quoting, so spaces just inside the quotes are kept.
        theStringToAdd_Build = theStringToAdd_Build.Trim
        theStringToAdd_Build = theDelimiter & theStringToAdd_Build
        Return theSourceString & theStringToAdd_Build

    End Function
    ''' <summary>
    ''' Same as the three-argument form, but with AllowCRLF True line breaks stay inside the text.
    ''' Trim still strips leading and trailing line breaks.
    ''' </summary>
    Public Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String, ByVal AllowCRLF As Boolean) As String
        ''takes a source delimited string and adds a larger string to it, with the
        ''delimiter
        ''
        ''if the allowcrlf is used, then the embedded crlf are allowed , otherwise they are
        ''replaced by a single space


        Dim theStringToAdd_Build As String
        theStringToAdd_Build = theStringToAdd
        ''test the delimiter
        If theDelimiter = "," And InStr(theStringToAdd_Build, ",", CompareMethod.Text) > 0 Then
            theStringToAdd_Build = Chr(34) & theStringToAdd_Build & Chr(34)
        End If
        ''add a space for every return or linefeed
        If Not AllowCRLF Then
            theStringToAdd_Build = theStringToAdd_Build.Replace(vbCrLf, " ")
            theStringToAdd_Build = theStringToAdd_Build.Replace(vbCr, " ")
            theStringToAdd_Build = theStringToAdd_Build.Replace(vbLf, " ")
        End If
        theStringToAdd_Build = theStringToAdd_Build.Trim
        theStringToAdd_Build = theDelimiter & theStringToAdd_Build
        Return theSourceString & theStringToAdd_Build

    End Function

#End Region

#Region "Desktop Files"

#Region "Shared items that are on the Desktop for all users"

#End Region

#End Region

End Class
End Namespace
