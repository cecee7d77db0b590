' Stand-in for the old Google Data API client (Contacts API v3 with a user name and password). That sign-in
' service is gone and there is no network here: this plain stand-in lets the code run and returns no contacts.
Namespace Google.GData.Client

    Public Class RequestSettings
        Public Property PageSize() As Integer
        Public Property AutoPaging() As Boolean

        Public Sub New(ByVal ApplicationName As String, ByVal UserName As String, ByVal Password As String)
        End Sub
    End Class

    Public Class Feed(Of T)
        Private ReadOnly m_Entries As New List(Of T)

        Public ReadOnly Property Entries() As IEnumerable(Of T)
            Get
                Return m_Entries
            End Get
        End Property
    End Class
End Namespace

Namespace Google.GData.Extensions

    Public Class Name
        Public Property GivenName() As String
    End Class
End Namespace

Namespace Google.GData.Contacts

    Public Class ContactEntry
        Public Property Name() As Google.GData.Extensions.Name
    End Class
End Namespace

Namespace Google.Contacts

    Public Class Contact
        Public Property ContactEntry() As Google.GData.Contacts.ContactEntry
    End Class

    Public Class ContactsRequest
        Public Sub New(ByVal Settings As Google.GData.Client.RequestSettings)
        End Sub

        ''' <summary>
        ''' The user's contacts: always none, as the service cannot be reached.
        ''' </summary>
        Public Function GetContacts() As Google.GData.Client.Feed(Of Contact)
            Return New Google.GData.Client.Feed(Of Contact)
        End Function
    End Class
End Namespace
