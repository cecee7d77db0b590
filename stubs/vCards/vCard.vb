' Stand-in for Thought.vCards: the card and its parts (names, phones, e-mail addresses, delivery addresses,
' notes, categories). New vCard(path) reads a vCard 2.1 or 3.0 file.
Imports System.Collections.Specialized

Namespace Thought.vCards

    <Flags()>
    Public Enum vCardPhoneTypes
        [Default] = 0
        Voice = 1
        Fax = 2
        Cellular = 4
        Home = 8
        Work = 16
        CellularVoice = Cellular Or Voice
        HomeVoice = Home Or Voice
        WorkVoice = Work Or Voice
        WorkFax = Work Or Fax
    End Enum

    Public Enum vCardDeliveryAddressTypes
        [Default]
        Home
        Work
    End Enum

    Public Enum vCardEmailAddressType
        Internet
    End Enum

    Public Class vCardPhone
        Public Property FullNumber() As String
        Public Property PhoneType() As vCardPhoneTypes

        Public Sub New(ByVal FullNumber As String, ByVal PhoneType As vCardPhoneTypes)
            Me.FullNumber = FullNumber
            Me.PhoneType = PhoneType
        End Sub
    End Class

    Public Class vCardEmailAddress
        Public Property Address() As String
        Public Property EmailType() As vCardEmailAddressType

        Public Sub New(ByVal Address As String, ByVal EmailType As vCardEmailAddressType)
            Me.Address = Address
            Me.EmailType = EmailType
        End Sub
    End Class

    Public Class vCardNote
        Public Property Text() As String

        Public Sub New(ByVal Text As String)
            Me.Text = Text
        End Sub
    End Class

    Public Class vCardDeliveryAddress
        Public Property AddressType() As vCardDeliveryAddressTypes
        Public Property Street() As String = ""
        Public Property City() As String = ""
        Public Property Region() As String = ""
        Public Property PostalCode() As String = ""
        Public Property Country() As String = ""
    End Class

    Public Class vCard
        Public Property FormattedName() As String = ""
        Public Property DisplayName() As String = ""
        Public Property FamilyName() As String = ""
        Public Property GivenName() As String = ""
        Public Property AdditionalNames() As String = ""
        Public Property NamePrefix() As String = ""
        Public Property NameSuffix() As String = ""
        Public Property Organization() As String = ""
        Public Property Title() As String = ""
        Public Property RevisionDate() As DateTime?
        Public Property Categories() As New StringCollection
        Public ReadOnly Property Phones() As New List(Of vCardPhone)
        Public ReadOnly Property EmailAddresses() As New List(Of vCardEmailAddress)
        Public ReadOnly Property DeliveryAddresses() As New List(Of vCardDeliveryAddress)
        Public ReadOnly Property Notes() As New List(Of vCardNote)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads the first card in the file.
        ''' </summary>
        Public Sub New(ByVal Path As String)
            vCardReader.Read(Me, IO.File.ReadAllText(Path, Text.Encoding.UTF8))
        End Sub
    End Class
End Namespace
