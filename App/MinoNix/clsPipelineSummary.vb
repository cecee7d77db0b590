' Holds one pipeline entry and turns it to and from a single text of eleven fields joined by "^".
' ToString writes the fields in a fixed order and FromString reads them back in that same order.
' FromString allows Comment to contain "^" by rejoining the surplus pieces. Both dates are written
' with Date.ToString and read with Date.Parse, each using the current culture.
Namespace MinoNix
Public Class clsPipelineSummary
    Public Name As String = ""
    Public PostOfficeGUID As String = ""
    Public MailboxGUID As String = ""
    Public MailboxName As String = ""
    Public Number As Integer = 0
    Public PipelineGUID As String = ""
    Public PipelineID As String = ""
    Public PipelineCreated As Date
    Public Comment As String = ""
    ''' <summary>
    ''' Defaults to the moment the object is constructed.
    ''' </summary>
    Public Timestamp As Date = Now
    Public Count As Integer = 0
    Public HasBeenLoaded As Boolean = False
    Public DeleteMe As Boolean = False
    Private delim As String = "^"
    Public ReadOnly Property ToString() As String
        Get
            'This gets stored in the Extended Properties of the card it is listed against.

            Dim s As String = ""
            ' Field order here must match FromString, and no field but Comment may contain "^".
            s = Me.Name & delim
            s &= Me.PostOfficeGUID & delim
            s &= Me.MailboxGUID & delim
            s &= Me.Comment & delim
            s &= Me.Timestamp.ToString & delim
            s &= Me.Count.ToString & delim
            s &= Me.PipelineGUID & delim
            s &= Me.PipelineID & delim
            s &= Me.PipelineCreated.ToString & delim
            s &= Me.MailboxName & delim
            s &= Me.Number.ToString

            Return s
        End Get
    End Property
    Public Function FromString(ByVal TheProfileString As String) As Boolean
        Try
            Dim F() As String = Split(TheProfileString, delim)
            ' A Comment of "a^b" yields 12 pieces (UBound 11, Extra 1): F(3) becomes "a^b", and
            ' F(4) to F(10) shift down from F(5) to F(11).
            If UBound(F) > 10 Then
                ' Comment may itself contain the delimiter; rejoin its pieces
                Dim Extra As Integer = UBound(F) - 10
                For i As Integer = 4 To 3 + Extra
                    F(3) &= delim & F(i)
                Next
                For i As Integer = 4 To 10
                    F(i) = F(i + Extra)
                Next
            End If
            ' Fields are assigned one by one. If a later parse throws, the method returns False,
            ' but the fields set before the failure keep their new values. Fewer than eleven
            ' pieces fails the same way.
            Name = F(0)
            PostOfficeGUID = F(1)
            MailboxGUID = F(2)
            Comment = F(3)
            Timestamp = Date.Parse(F(4))
            Count = F(5)
            PipelineGUID = F(6)
            PipelineID = F(7)
            PipelineCreated = Date.Parse(F(8))
            MailboxName = F(9)
            Number = F(10)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Sub New()

    End Sub

End Class
End Namespace
