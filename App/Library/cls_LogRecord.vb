#Region " Imports "

Imports Library
Imports System

#End Region

Namespace Library

''' <summary>
''' Log entry data record class
''' </summary>
Public Class cls_LogRecord

#Region " Attributes "

  ' ----------------- attributes -----------------
  Public ID As String                  '// rlgrUniqueID - NOT User changeable
  Public Type As String
  Public Author As String
  Public DateCreated As Date
  Public Duration As String            '// hh:mm[:ss]
  Public Rating As String
  Public Progress As Integer
  Public Subject As String
  Public Notes As String
  Public Contact As String
  Public Company As String
  Public Phone As String
  Public Email As String
  Public Address As String

#End Region

#Region " Methods "

  ''' <summary>
  ''' Copy the Log row to the log record
  ''' </summary>
  Friend Sub LoadRow(ByVal TheRow As dataset_Campaign.LogRow)
    ' ------------------- Initialize record --------------
    Call _Reset()

    ' ID is always copied. Each other field keeps its _Reset default when the row's value is null.
    ID = TheRow.ID
    If TheRow.IsTypeNull() = False Then Type = TheRow.Type
    If TheRow.IsAuthorNull() = False Then Author = TheRow.Author
    If TheRow.IsDateCreatedNull() = False Then DateCreated = TheRow.DateCreated
    If TheRow.IsDurationNull() = False Then Duration = TheRow.Duration
    If TheRow.IsRatingNull() = False Then Rating = TheRow.Rating
    If TheRow.IsProgressNull() = False Then Progress = TheRow.Progress
    If TheRow.IsSubjectNull() = False Then Subject = TheRow.Subject
    If TheRow.IsNotesNull() = False Then Notes = TheRow.Notes
    If TheRow.IsContactNull() = False Then Contact = TheRow.Contact
    If TheRow.IsCompanyNull() = False Then Company = TheRow.Company
    If TheRow.IsPhoneNull() = False Then Phone = TheRow.Phone
    If TheRow.IsEmailNull() = False Then Email = TheRow.Email
    If TheRow.IsAddressNull() = False Then Address = TheRow.Address

  End Sub

  ''' <summary>
  ''' Write out the Log item to a delimited string
  ''' </summary>
  Public Function ToCSV() As String

    Dim theCSV As String
    ' Type is quoted like the later fields, then its leading delimiter is dropped. Every later
    ' field is prefixed with "," and must follow the order of ToCSV_Header.
    theCSV = BuildDelimitedString("", ",", Type).Substring(1)
    theCSV = BuildDelimitedString(theCSV, ",", Author)
    ' DateCreated.ToString uses the current culture's date format, so the text can differ between
    ' machines.
    theCSV = BuildDelimitedString(theCSV, ",", DateCreated.ToString)
    theCSV = BuildDelimitedString(theCSV, ",", Duration)
    theCSV = BuildDelimitedString(theCSV, ",", Rating)
    theCSV = BuildDelimitedString(theCSV, ",", Progress.ToString)
    theCSV = BuildDelimitedString(theCSV, ",", Subject)
    theCSV = BuildDelimitedString(theCSV, ",", Notes)
    theCSV = BuildDelimitedString(theCSV, ",", Contact)
    theCSV = BuildDelimitedString(theCSV, ",", Company)
    theCSV = BuildDelimitedString(theCSV, ",", Phone)
    theCSV = BuildDelimitedString(theCSV, ",", Email)
    theCSV = BuildDelimitedString(theCSV, ",", Address)

    Return theCSV

  End Function

  ''' <summary>
  ''' Return the Log record as a Log Table row
  ''' </summary>
  Public Function LogDataRow(ByRef TheLogTable As dataset_Campaign.LogDataTable) As dataset_Campaign.LogRow

    Dim theLogRow As dataset_Campaign.LogRow
    ' NewLogRow creates a row with the table's schema but does not add it. The caller adds it, as
    ' LogAddRow does.
    theLogRow = TheLogTable.NewLogRow
    With theLogRow
      .Address = Address
      .Author = Author
      .Company = Company
      .Contact = Contact
      .DateCreated = DateCreated
      .Duration = Duration
      .Email = Email
      .ID = ID
      .Notes = Notes
      .Phone = Phone
      ' Progress is narrowed to Short, so a value outside -32768 to 32767 throws an
      ' OverflowException.
      .Progress = CShort(Progress)
      .Rating = Rating
      .Subject = Subject
      .Type = Type
    End With
    Return theLogRow

  End Function


  ''' <summary>
  ''' Write out the Log header to a delimited string
  ''' </summary>
  Public Function ToCSV_Header() As String

    Dim theCSV As String
    theCSV = "Type"
    theCSV = BuildDelimitedString(theCSV, ",", "Author")
    theCSV = BuildDelimitedString(theCSV, ",", "Created")
    theCSV = BuildDelimitedString(theCSV, ",", "Duration")
    theCSV = BuildDelimitedString(theCSV, ",", "Rating")
    theCSV = BuildDelimitedString(theCSV, ",", "Progress")
    theCSV = BuildDelimitedString(theCSV, ",", "Subject")
    theCSV = BuildDelimitedString(theCSV, ",", "Notes")
    theCSV = BuildDelimitedString(theCSV, ",", "Contact")
    theCSV = BuildDelimitedString(theCSV, ",", "Company")
    theCSV = BuildDelimitedString(theCSV, ",", "Phone")
    theCSV = BuildDelimitedString(theCSV, ",", "Email")
    theCSV = BuildDelimitedString(theCSV, ",", "Address")

    Return theCSV

  End Function

  ''' <summary>
  ''' Compile a delimited string, cleaning up any punched text
  ''' </summary>
  Private Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String) As String
    Dim theToken As String
    theToken = theStringToAdd
    ' A token that contains a comma is wrapped in double quotes. For example, "a, b" becomes
    ' ",""a, b""" on the line. theStringToAdd must not be Nothing, because Replace is called on it
    ' below.
    If theDelimiter = "," And (InStr(theToken, ",", CompareMethod.Text) > 0 Or InStr(theToken, Chr(34), CompareMethod.Text) > 0) Then theToken = Chr(34) & theToken.Replace(Chr(34), Chr(34) & Chr(34)) & Chr(34)

    ' CRLF is replaced before CR and LF on their own, so a CRLF pair becomes a single space rather
    ' than two. For example, "a" & vbCrLf & "b" becomes "a b".
    theToken = theToken.Replace(vbCrLf, " ")
    theToken = theToken.Replace(vbCr, " ")
    theToken = theToken.Replace(vbLf, " ")
    ' Trim runs after quoting, so spaces inside a quoted token are kept.
    theToken = theToken.Trim
    theToken = theDelimiter & theToken
    Return theSourceString & theToken
  End Function
  ''' <summary>
  ''' Compile a delimited string, cleaning up any punched text, you can specify if CRLFs are permiited
  ''' </summary>
  Private Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String, ByVal AllowCRLF As Boolean) As String
    Dim theToken As String
    theToken = theStringToAdd
    If theDelimiter = "," And InStr(theToken, ",", CompareMethod.Text) > 0 Then theToken = Chr(34) & theToken & Chr(34)
    ' With AllowCRLF True, line breaks are kept, and each one starts a new physical line in the
    ' output file.
    If AllowCRLF = False Then
      theToken = theToken.Replace(vbCrLf, " ")
      theToken = theToken.Replace(vbCr, " ")
      theToken = theToken.Replace(vbLf, " ")
    End If
    theToken = theToken.Trim
    theToken = theDelimiter & theToken

    Return theSourceString & theToken
  End Function

#End Region


#Region " Methods: Private "

  ''' <summary>
  ''' Reset the record to default
  ''' </summary>
  Private Sub _Reset()

    ' ----------- defaults ---------------
    ID = Guid.NewGuid.ToString
    ' Each reset produces a fresh GUID for ID, which LoadRow then overwrites with the row's ID.
    Type = "System"
    DateCreated = Now
    Duration = ""
    Author = "System"
    Rating = "Neutral"
    Progress = 0
    Contact = ""
    Company = ""
    Phone = ""
    Email = ""
    Address = ""
    Subject = ""
    Notes = ""
    ' This second assignment is the one that stays, so the default Rating is an empty string.
    Rating = ""

  End Sub

#End Region

#Region " Constructor/destructor "

  Public Sub New()
    ' A new record starts with a new GUID as its ID and the current time as DateCreated.
    Call _Reset()
  End Sub

#End Region

End Class

End Namespace
