Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace MinoNix
''' <summary>
''' One activity entry, written as a single CSV row appended to a log file that gets a header row
''' when it is new.
''' </summary>
Public Class cls_LogRecord

    ' properties for each timeline record
    Public ID As Guid ' Guid, so label doesn't have to be unique
    Public Activity As String
    Public SourceID As String
    Public EntryName As String
    Public EntryDate As Date
    Public EntryDuration As String
    Public EntryComment As String

    Public Const DefaultFileName As String = "Activity.csv"
    Public ErrorMessage As String = ""
#Region "properties handling"
    ' to reset the detail when needed
    Private Sub _Reset()
        Activity = ""
        SourceID = ""
        EntryName = ""
        ' EntryDate defaults to the current local time.
        EntryDate = Now
        EntryDuration = ""
        EntryComment = ""
    End Sub

    ' to collapse into a one line representation for writing to files etc
    Public Function ToCSV() As String
        ' Column order must match ToCSV_Header: Activity, ID, Source ID, Name, Date, Duration,
        ' Comment. Activity is quoted like the later fields, then its leading delimiter is dropped.
        Dim line As String = BuildDelimitedString("", ",", Activity).Substring(1)
        line = BuildDelimitedString(line, ",", ID.ToString)
        line = BuildDelimitedString(line, ",", SourceID)
        line = BuildDelimitedString(line, ",", EntryName)
        ' Date text follows the current culture, so the same record can be written differently on
        ' machines with different settings.
        line = BuildDelimitedString(line, ",", EntryDate.ToString)
        line = BuildDelimitedString(line, ",", EntryDuration)
        line = BuildDelimitedString(line, ",", EntryComment)
        Return line
    End Function

    Public Function ToCSV_Header() As String
        Dim line As String = "Activity"
        line = BuildDelimitedString(line, ",", "ID")
        line = BuildDelimitedString(line, ",", "Source ID")
        line = BuildDelimitedString(line, ",", "Name")
        line = BuildDelimitedString(line, ",", "Date")
        line = BuildDelimitedString(line, ",", "Duration")
        line = BuildDelimitedString(line, ",", "Comment")
        Return line
    End Function

    ' add a string handle to add delimiter semi intelligently
    Private Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String) As String

        ' add the text string, surrounding by quotes if necessary
        Dim result As String = theStringToAdd
        ' A value containing a comma is wrapped in double quotes, so Smith, J is added as ,"Smith,
        ' J". Quoting happens before the trim, so spaces inside the quotes are kept.
        If theDelimiter = "," And (InStr(result, ",", CompareMethod.Text) > 0 Or InStr(result, """", CompareMethod.Text) > 0) Then
            result = Chr(34) + result.Replace("""", """""") + Chr(34)
        End If

        ' remove all linefeed and CR characters
        result = result.Replace(vbCrLf, " ")
        ' CRLF was replaced first so a pair becomes one space, not two.
        result = result.Replace(vbCr, " ")
        result = result.Replace(vbLf, " ")

        ' remove leading and trailing spaces (trim)
        result = result.Trim

        ' prefix with delimiter
        result = theDelimiter + result

        ' add to existing text
        BuildDelimitedString = theSourceString + result

    End Function

    ' add a string handle to add delimiter semi intelligently
    Private Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String, ByVal AllowCRLF As Boolean) As String

        ' add the text string, surrounding by quotes if necessary
        Dim result As String = theStringToAdd
        ' Same as the overload above, except that AllowCRLF set to True keeps line breaks inside
        ' the value.
        If theDelimiter = "," And InStr(result, ",", CompareMethod.Text) > 0 Then
            result = Chr(34) + result + Chr(34)
        End If

        ' remove all linefeed and CR characters
        If Not AllowCRLF Then
            result = result.Replace(vbCrLf, " ")
            result = result.Replace(vbCr, " ")
            result = result.Replace(vbLf, " ")
        End If

        ' remove leading and trailing spaces (trim)
        result = result.Trim

        ' prefix with delimiter
        result = theDelimiter + result

        ' add to existing text
        BuildDelimitedString = theSourceString + result

    End Function

    ' helper to break the string version into pieces
    Private Function tabText2Array(ByVal theLine As String) As Array
        ' strip out quote chars, if any
        Dim rawData As String = Replace(theLine, Chr(34), "")
        ' parse out to list
        Dim result() As String = Split(rawData, vbTab)
        ' send it back
        Return result
    End Function

    ' helper to break the string version into pieces
    Private Function csvText2Array(ByVal theLine As String) As Array
        Return tabText2Array(CSV_2_Tabs(theLine))
    End Function

    ''' <summary>
    ''' Turns commas outside double quotes into tabs and leaves quoted commas alone. For example
    ''' a,"b,c",d becomes a TAB "b,c" TAB d, which tabText2Array then splits into a, b,c and d.
    ''' </summary>
    Private Function CSV_2_Tabs(ByVal theString As String) As String
        ' convert cs1 (comas not in str) into tabs (not in str)

        ' push everything into an array of characters
        Dim PostProcessArray() As Char = theString.ToCharArray
        ' read each char; set the inQuote flag to know where/when in a quoted string
        ' to allow for commas (or whatever) embedded WITHIN a quoted string
        Dim DelimiterChar As Char = ","c
        Dim QuoteChar As Char = Chr(34) ' ignore the warning :-)
        Dim inQuote As Boolean = False
        Dim i As Integer
        For i = 0 To PostProcessArray.Length - 1
            ' process commas
            If PostProcessArray(i) = DelimiterChar And Not inQuote Then
                PostProcessArray(i) = ControlChars.Tab
            End If
            ' process quotes
            If PostProcessArray(i) = QuoteChar Then
                inQuote = Not inQuote
            End If
        Next
        ' GO 
        Return New String(PostProcessArray)

    End Function
#End Region

#Region "save data to file"
    ' provide the default filename if needed
    Public Function DefaultLogFileName() As String
        Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, DefaultFileName)
    End Function

    'Handle finally appending the record data out into the file
    Public Function WriteActivityRecord(Optional ByVal FileName As String = "") As Boolean

        ' figure out where to save this record; assume default unless told otherwise
        If String.IsNullOrEmpty(FileName) = True Then
            FileName = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, DefaultFileName)
        End If

        ' reset error message
        ErrorMessage = ""

        ' check for existing file, create header if needed
        If System.IO.File.Exists(FileName) = False Then
            ' The header is written only when the file does not exist yet, so an existing file,
            ' even an empty one, gets no header.
            Try
                My.Computer.FileSystem.WriteAllText( _
                FileName, ToCSV_Header() + vbCrLf, True)
            Catch ex As Exception
                ' need to handle errors in the calling routine
                ErrorMessage = ex.Message
                ' If the header cannot be written, the record itself is not attempted.
                Return False
            End Try
        End If

        ' file exists, write record to file
        Try
            ' True appends, so each call adds one line after any earlier records.
            My.Computer.FileSystem.WriteAllText( _
                FileName, ToCSV() + vbCrLf, True)
        Catch ex As Exception
            ' need to handle errors in the calling routine
            ErrorMessage = ex.Message
            Return False
        End Try

        ' if you've gotten this far, then all is well; let the world know
        Return True
    End Function
#End Region

#Region "constructor"
    'default constructor....hey look, it's me! we've got LOTS of empty strings :-)
    Public Sub New()
        ' A fresh Guid per record lets records with the same name still be told apart.
        ID = System.Guid.NewGuid ' builtin random guid generator 
        _Reset()
    End Sub

    Public Sub New(ByVal TheActivity As String, ByVal TheSourceID As String, ByVal TheSource As String, ByVal TheEntryName As String, ByVal TheDate As Date, ByVal TheDuration As String, ByVal TheComments As String)
        ' assign all the properties we have
        ' with some screening and guards
        ID = System.Guid.NewGuid ' builtin random guid generator
        _Reset()

        ' Null or empty arguments keep the empty defaults from _Reset, so no string field is left
        ' Nothing.
        If Not String.IsNullOrEmpty(TheActivity) Then Activity = TheActivity
        If Not String.IsNullOrEmpty(TheSourceID) Then SourceID = TheSourceID
        If Not String.IsNullOrEmpty(TheEntryName) Then EntryName = TheEntryName
        ' Round-trips the date through current-culture text, which drops any fraction of a second.
        EntryDate = CDate(TheDate.ToString)
        If Not String.IsNullOrEmpty(TheDuration) Then EntryDuration = TheDuration
        If Not String.IsNullOrEmpty(TheComments) Then EntryComment = TheComments

    End Sub
#End Region

End Class
End Namespace
