' Builds the «...» stamp placed into journal text, and splits a journal back into its dated
' entries. DateTimeStamp reads the date, time and name options from common.g.Settings. Get_Dates
' returns the dates it recognises and, as a side effect, refills Messages with each entry's text
' in the same order. Messages must therefore be read after Get_Dates and before the next call.
Namespace MinoNix
Public Class cls_Journalizer
#Region "Declarations"
    Private mydelimiter As String = ":"
    ''' <summary>
    ''' Filled only by Get_Dates; entry k holds the text that belongs to date k of its result.
    ''' </summary>
    Public Messages As New Collection
    ''' <summary>
    ''' True when the journal belongs to the contact whose name it would stamp: the stamp then leaves the
    ''' user's name out.
    ''' </summary>
    Public ContactNameIsJournalName As Boolean = False
#End Region
#Region "Inner Classes"
#End Region
#Region "Constructors"
#End Region
#Region "Properties"
    Public Property Delimiter() As String
        Get
            Return mydelimiter
        End Get
        Set(ByVal value As String)
            mydelimiter = value
        End Set
    End Property
#End Region
#Region "Subs/Functions"
    ''' <summary>
    ''' Joins Source, the formatted date, the formatted time and the user's name. With all parts
    ''' present the result is «Source | date time | name» followed by a space. When the settings
    ''' yield no date, time or name, it is just «Source» and a space. FormatDateTime follows the
    ''' current culture, and a format setting other than Long or Short leaves that part out.
    ''' </summary>
    Public Function DateTimeStamp(ByVal Source As String, ByVal Set_Time_To As DateTime) As String
        Dim TimeStamp As String = ""
        Dim UserName As String
        Dim Results As String = ""
        Dim ActualDateString As String
        Dim ActualTimeString As String
        'Source
        If Not Source Is Nothing Then
            If Source.Length > 0 Then
                Results = Source
            End If
        End If

        'DATE
        ActualDateString = ""
        Select Case common.g.Settings.Journal_DateStampFormat
            Case RegistrySettings.JournalTimeFormat.LongFormat
                ActualDateString = FormatDateTime(Set_Time_To, DateFormat.LongDate) & " "
            Case RegistrySettings.JournalTimeFormat.ShortFormat
                ActualDateString = FormatDateTime(Set_Time_To, DateFormat.ShortDate) & " "
        End Select

        'TIME
        ActualTimeString = ""
        Select Case common.g.Settings.Journal_TimeStampFormat
            Case RegistrySettings.JournalTimeFormat.LongFormat
                ActualTimeString = FormatDateTime(Set_Time_To, DateFormat.LongTime) & " "
            Case RegistrySettings.JournalTimeFormat.ShortFormat
                ActualTimeString = FormatDateTime(Set_Time_To, DateFormat.ShortTime) & " "
        End Select

        'NAME
        UserName = ""
        If common.g.Settings.Journal_DateTimeStampName And Not ContactNameIsJournalName Then
            UserName = common.g.Settings.UserInfo.Name
        End If

        'FINAL STAMP
        TimeStamp += ActualDateString
        TimeStamp += ActualTimeString
        ' The bar between stamp and name appears only when both are present.
        If TimeStamp.Length > 0 And UserName.Length > 0 Then
            TimeStamp += "| "
        End If
        If TimeStamp.Length + UserName.Length > 0 Then
            Results += " | "
        End If
        Return "«" & Trim(Results & TimeStamp & UserName) & "» "

    End Function
    ''' <summary>
    ''' Splits the journal on vbNewLine and tests the text before each line's first colon as a date.
    ''' Each line that parses starts a new entry: its date goes into the result, and the lines up to
    ''' the next such line form its message. Lines before the first date line belong to no message,
    ''' and Nothing or empty text gives two empty collections.
    ''' </summary>
    Public Function Get_Dates(ByVal TheJournal As String) As Collection
        Dim JournalTracker As Boolean
        Dim Journal As String
        Dim Results As New Collection
        'Below: used to break journal apart (reverse order)
        Dim LineEnd As Integer
        Dim i As Integer
        Dim LastYearX As Integer
        Dim JournalLine As String
        Dim RestOfJournal As String
        Dim ReverseCollection As New Collection
        Messages = New Collection
        ' Only prefixes holding last, this or next year are trimmed below; any other prefix must
        ' parse as a date whole.
        Dim ThisYear As String = Today.Year.ToString
        Dim LastYear As String = DateAdd(DateInterval.Year, -1, Today).Year.ToString
        Dim NextYear As String = DateAdd(DateInterval.Year, 1, Today).Year.ToString
        If TheJournal Is Nothing Then Return Results
        If TheJournal.Length = 0 Then Return Results

        RestOfJournal = TheJournal
        JournalTracker = False
        Dim MessageSegment As String = ""
        LineEnd = InStr(RestOfJournal, vbNewLine)
        Do Until RestOfJournal.Length = 0
            If LineEnd = 0 Then LineEnd = RestOfJournal.Length
            ' The line keeps the carriage return that starts vbNewLine, and the Mid below skips
            ' both characters. On the last line LineEnd is the remaining length, so the whole rest
            ' is taken and RestOfJournal becomes empty.
            JournalLine = Left(RestOfJournal, LineEnd)
            'Begin next loop on the rest of the journal
            RestOfJournal = Mid(RestOfJournal, LineEnd + 2)
            i = InStr(JournalLine, ":")
            If i > 0 Then
                Journal = Left(JournalLine, i - 1)
                'This removes month name starts with
                LastYearX = InStr(Journal, LastYear)
                Dim ThisYearX As Integer = InStr(Journal, ThisYear)
                Dim NextYearX As Integer = InStr(Journal, NextYear)

                If LastYearX > 0 Or ThisYearX > 0 Or NextYearX > 0 Then
                    ' A prefix starting with 2 is taken as year-first and cut at its first space,
                    ' which drops an hour written before the colon.
                    If Left(Journal, 1) = "2" Then
                        'Year Starts with
                        'Allow Only upto the 4th number as this year is a potential date line start
                        i = InStr(Journal, " ")
                        If i > 0 Then Journal = Left(Journal, i).Trim
                    Else
                        'This could work with a single Year entry...just remove months after last year
                        If LastYearX > 0 Then
                            'Last Year Starts With
                            i = LastYearX
                        End If
                        If ThisYearX > 0 Then
                            'This Year Starts With
                            i = ThisYearX
                        End If
                        ' Later checks win, so next year's position beats this year's, which beats
                        ' last year's.
                        If NextYearX > 0 Then
                            'Next Year Starts With
                            i = NextYearX
                        End If
                        ' Keeps the text through the year plus one character. If the year starts
                        ' at position 10, Left keeps 14 characters, and the Trim below removes the
                        ' extra one when it is a space.
                        Journal = Left(Journal, i + ThisYear.Length)
                    End If
                End If
                Journal = Journal.Trim
                If IsDate(Journal) Then
                    Try
                        Dim myDate As Date = CDate(Journal)
                        Results.Add(myDate)
                        ' Closes the previous entry's message before starting a new one. The date
                        ' line itself then opens the new message.
                        If JournalTracker Then
                            Messages.Add(MessageSegment)
                        End If
                        JournalTracker = True
                        MessageSegment = ""
                    Catch ex As Exception

                    End Try
                End If
            End If
            If JournalTracker Then
                MessageSegment = MessageSegment & JournalLine
            End If
            LineEnd = InStr(RestOfJournal, vbNewLine)
        Loop

        ' Adds the final message, so Messages and the result end with the same count.
        If JournalTracker Then
            'Last message
            MessageSegment = MessageSegment & RestOfJournal
            Messages.Add(MessageSegment)
        End If

        Return Results
    End Function

#End Region

End Class
End Namespace
