' A link record that flattens to one delimited line and parses back. Is_URL is derived from Type
' rather than stored: setting it True forces Type to Webpage, and setting it False does nothing.
' Constructors and FromString assign Type before Is_URL, so a True flag overrides the given type.
' Export2String and FromString share Delimiter and the field order.
Namespace MinoNix
Public Class cls_Link
#Region "Declarations"
    ''' <summary>
    ''' Export2String strips this text from Description and Location, so an exported line splits
    ''' into six pieces. Exporting and parsing with different delimiters breaks FromString.
    ''' </summary>
    Public Delimiter As String = "|"
    Public Description As String
    Public Location As String
    Public ID As String
    Public Created As Date
    Public Type As LinkType
    Public State As StateType

#End Region
#Region "Inner Classes"
    Public Enum LinkType
        NotSet
        Webpage
        File
        Deal
        Contact
        Appointment
        Task
    End Enum
    Enum StateType
        Unkown
        Verified
        Failed
        Untested
    End Enum
#End Region
#Region "Constructors"
    Public Sub New()
        ID = System.Guid.NewGuid.ToString
        Location = ""
        Description = ""
        Created = Now()
        Type = LinkType.NotSet
        Is_URL = False
        State = StateType.Unkown
    End Sub
    Public Sub New(ByVal NewLocation As String, ByVal NewDescription As String, ByVal NewType As LinkType, ByVal NewIsUrl As Boolean, ByVal NewState As StateType)
        ID = System.Guid.NewGuid.ToString
        Location = NewLocation
        Description = NewDescription
        Created = Now()
        Type = NewType
        Is_URL = NewIsUrl
        State = NewState
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' Only Webpage reads as True.
    ''' </summary>
    Public Property Is_URL() As Boolean
        Get
            Return Type = LinkType.Webpage
        End Get
        Set(ByVal value As Boolean)
            If value Then Type = LinkType.Webpage
        End Set
    End Property
#End Region
#Region "Subs/Functions"
    Public Overrides Function ToString() As String
        Return Type.ToString & ": " & Description
    End Function
    ''' <summary>
    ''' Writes type, description, location, URL flag, created time and state in that order. ID is
    ''' not included, and Created.ToString uses the current culture.
    ''' </summary>
    Public Function Export2String() As String
        Dim TheDescription As String = Replace(Description, Delimiter, "")
        Dim TheLocation As String = Replace(Location, Delimiter, "")
        Return Type.ToString & Delimiter & TheDescription & Delimiter & TheLocation & Delimiter & Is_URL.ToString & Delimiter & Created.ToString & Delimiter & State.ToString
    End Function
    Public Function DataFormatted() As String
        Dim Results As String = ""
        Replace(Description, Delimiter, "")
        Return Description & " (" & Type.ToString & ")"
    End Function
    ''' <summary>
    ''' Resets every field except a non-empty ID, then fills them from the pieces. Any failure, such
    ''' as fewer than six pieces or a flag that is neither True nor False, is swallowed and leaves
    ''' the values set so far.
    ''' </summary>
    Public Sub FromString(ByVal LinkString As String)
        Try
            If ID.Length = 0 Then ID = System.Guid.NewGuid.ToString
            Type = LinkType.NotSet
            Is_URL = False
            Location = ""
            Description = ""
            Created = Now()
            State = StateType.Unkown
            Dim BitPieces() As String
            BitPieces = Split(LinkString, Delimiter)
            ' A type name not listed leaves NotSet; state names other than the three below leave
            ' Unkown.
            Select Case BitPieces(0)
                Case LinkType.Appointment.ToString
                    Type = LinkType.Appointment
                Case LinkType.Contact.ToString
                    Type = LinkType.Contact
                Case LinkType.Deal.ToString
                    Type = LinkType.Deal
                Case LinkType.File.ToString
                    Type = LinkType.File
                Case LinkType.Task.ToString
                    Type = LinkType.Task
                Case LinkType.Webpage.ToString
                    Type = LinkType.Webpage
            End Select
            Description = BitPieces(1)
            Location = BitPieces(2)
            Is_URL = Boolean.Parse(BitPieces(3))
            ' The string is converted to Date with the current culture, so a line exported under
            ' another culture can fail here.
            Created = BitPieces(4)

            Select Case BitPieces(5)
                Case StateType.Failed.ToString
                    State = StateType.Failed
                Case StateType.Untested.ToString
                    State = StateType.Untested
                Case StateType.Verified.ToString
                    State = StateType.Verified
            End Select
        Catch
        End Try
    End Sub
#End Region
End Class
End Namespace
