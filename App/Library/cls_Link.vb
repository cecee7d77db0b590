' Represents a link to a webpage, file, deal, contact, appointment or task, and turns it into one
' delimited line and back. Export2String writes six fields in a fixed order, Type, Description,
' Location, Is_URL, Created and State, and FromString reads them back by position. ID is not part
' of the line, so a parsed link keeps its own ID.
Namespace Library
Public Class cls_Link
    Public Description As String
    Public Location As String
    ''' <summary>
    ''' Each instance gets a new GUID; FromString replaces it only when it is empty.
    ''' </summary>
    Public ID As String = System.Guid.NewGuid.ToString
    Public Created As DateTime
    Public Delimiter As String = "|"
    Public Type As LinkType
    Public Enum StateType
        Unkown = 0
        Verified = 1
        Failed = 2
        Untested = 3
    End Enum
    Public State As StateType
    Public Enum LinkType
        NotSet = 0
        Webpage = 1
        File = 2
        Deal = 3
        Contact = 4
        Appointment = 5
        Task = 6
    End Enum

    Public Sub New()
        Location = ""
        Description = ""
        Created = Now
        Type = LinkType.NotSet
        Is_URL = False
        State = StateType.Unkown
    End Sub
    Public Overrides Function ToString() As String
        Return Type.ToString & ": " & Me.Description
    End Function
    ''' <summary>
    ''' Setting True switches Type to Webpage; setting False leaves Type unchanged.
    ''' </summary>
    Public Property Is_URL() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value Then Me.Type = LinkType.Webpage
        End Set
    End Property
    Public Function Export2String() As String
        ' The delimiter is removed from the free-text fields so that Split in FromString still
        ' finds the fields at the same positions.
        Dim tmpDesc As String = Replace(Description, Me.Delimiter, "")
        Dim tmpLoc As String = Replace(Location, Me.Delimiter, "")
        Return Type.ToString + Me.Delimiter + tmpDesc + Me.Delimiter + tmpLoc + Me.Delimiter + Me.Is_URL.ToString() + Me.Delimiter + Created.ToString() + Me.Delimiter + State.ToString()
    End Function
    Public Sub FromString(ByVal LinkString As String)
        Try 'being lazy below since there are a lot of if statements and an error would just default the value anyway.
            If Me.ID.Length = 0 Then Me.ID = Guid.NewGuid.ToString

            ' All fields are reset before parsing, so when a short line throws, the empty Catch
            ' keeps the fields read so far and defaults for the rest; for example, "File|Report"
            ' yields Type File and Description Report, and parsing stops at the missing Location.
            Me.Type = LinkType.NotSet
            Me.Is_URL = False
            Me.Location = ""
            Me.Description = ""
            Me.Created = Now
            Me.State = StateType.Unkown

            Dim var() As String = Split(LinkString, Me.Delimiter)
            ' A name that matches no case here, including NotSet, leaves Type at NotSet.
            Select Case var(0)
                Case LinkType.Appointment.ToString : Me.Type = LinkType.Appointment
                Case LinkType.Contact.ToString : Me.Type = LinkType.Contact
                Case LinkType.Deal.ToString : Me.Type = LinkType.Deal
                Case LinkType.File.ToString : Me.Type = LinkType.File
                Case LinkType.Task.ToString : Me.Type = LinkType.Task
                Case LinkType.Webpage.ToString : Me.Type = LinkType.Webpage
            End Select
            Me.Description = var(1)
            Me.Location = var(2)
            Me.Is_URL = Boolean.Parse(var(3))
            ' CDate parses with the current culture, the same culture Created.ToString used on
            ' export.
            Me.Created = CDate(var(4))
            Dim tmp As String = var(5)
            Select Case tmp
                Case StateType.Failed.ToString : Me.State = StateType.Failed
                Case StateType.Untested.ToString : Me.State = StateType.Untested
                Case StateType.Verified.ToString : Me.State = StateType.Verified
            End Select
        Catch : End Try
    End Sub

End Class
End Namespace
