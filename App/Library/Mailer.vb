' Holds two kinds of per-user state. Status keeps in-memory session values: the selected
' opportunity, window and clipboard flags, sort column and direction, text colour and a file
' location. User keeps the sales owner's profile and mail-server details. Its strings sit in one
' array at fixed slots 1 to 8 and can be reached either by named properties or by the default
' indexer. RegistrySettings in common.vb reads and writes slots 1 to 5 through that indexer, so
' these slot numbers and its keys have to stay in step.
Option Strict On
Option Explicit On

Imports Microsoft.office
Imports Exception_Manager

Namespace Library
    Public Class Status 'application level and not in IaddIn so Session data

        Public CloneMe As Boolean = False
        Private myOppSelected As Integer = 0
        Private myWindowOpen As Boolean = False
        Private myClipboard As Boolean = False
        ''' <summary>
        ''' Only Ascending is given a value. Descending and None take 1 and 2 by implicit increment,
        ''' so reordering the members changes any stored number.
        ''' </summary>
        Public Enum ColumnSorting As Integer
            Ascending = 0
            Descending
            None
        End Enum
        Private mySorting As ColumnSorting = ColumnSorting.Ascending
        ''' <summary>
        ''' SortColumn is a plain public field, so no range check is made against the real column
        ''' count.
        ''' </summary>
        Public SortColumn As Integer = 0
        Private myTextColor As Drawing.Color
        Public fileLocation As String = ""
        Public Property TextColor() As Drawing.Color
            Get
                Return myTextColor
            End Get
            Set(ByVal value As Drawing.Color)
                myTextColor = value
            End Set
        End Property
        Public Property ColumnSort() As ColumnSorting
            Get
                Return mySorting
            End Get
            Set(ByVal value As ColumnSorting)
                mySorting = value
            End Set
        End Property

        Public Property ClipboardOpportunity() As Boolean
            Get
                Return myClipboard
            End Get
            Set(ByVal value As Boolean)
                myClipboard = value
            End Set
        End Property

        Public Property WindowOpen() As Boolean
            Get
                Return myWindowOpen
            End Get
            Set(ByVal value As Boolean)
                myWindowOpen = value
            End Set
        End Property

        Public Property OppSelected() As Integer
            Get
                Return myOppSelected
            End Get
            Set(ByVal value As Integer)
                myOppSelected = value
            End Set
        End Property


    End Class

    Public Class User ' persistem
        ''' <summary>
        ''' The constant is also the array's upper bound, so myFields(11) holds twelve strings, 0 to
        ''' 11. Nothing in this class writes slot 0.
        ''' </summary>
        Private Const myFieldCount As Integer = 11
        Private myFields(myFieldCount) As String
        Public Wants2B_Owner As Boolean = True
        Public SMTP_ServerRequiresAuthentication As Boolean
        Public SMTP_EncryptedSSL As Boolean
        Public SMTP_Port As Integer
        ''' <summary>
        ''' The getter does not clamp, so Value(0) returns Nothing and Value(12) throws
        ''' IndexOutOfRangeException. The setter clamps instead: Value(0) = "a" lands in slot 1
        ''' (Name) and Value(20) = "a" lands in slot 11.
        ''' </summary>
        Default Public Property Value(ByVal index As Integer) As String
            Get
                Return myFields(index)
            End Get
            Set(ByVal value As String)
                If index < 1 Then index = 1
                If index > myFieldCount Then index = myFieldCount
                myFields(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Each named property is fixed to one slot, 1 to 8. Slots 9 to 11 can be reached only
        ''' through the indexer.
        ''' </summary>
        Public Property Name() As String
            Get
                Return myFields(1)
            End Get
            Set(ByVal value As String)
                myFields(1) = value
            End Set
        End Property

        Public Property Company() As String
            Get
                Return myFields(2)
            End Get
            Set(ByVal value As String)
                myFields(2) = value
            End Set
        End Property

        Public Property SalesOrganization() As String
            Get
                Return myFields(3)
            End Get
            Set(ByVal value As String)
                myFields(3) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return myFields(4)
            End Get
            Set(ByVal value As String)
                myFields(4) = value
            End Set
        End Property

        Public Property Telephone() As String
            Get
                Return myFields(5)
            End Get
            Set(ByVal value As String)
                myFields(5) = value
            End Set
        End Property
        Public Property SMTP_Server_Password() As String
            Get
                Return myFields(6)
            End Get
            Set(ByVal value As String)
                myFields(6) = value
            End Set
        End Property
        Public Property SMTP_Mail_Server() As String
            Get
                Return myFields(7)
            End Get
            Set(ByVal value As String)
                myFields(7) = value
            End Set
        End Property
        Public Property SMTP_Server_AccountName() As String
            Get
                Return myFields(8)
            End Get
            Set(ByVal value As String)
                myFields(8) = value
            End Set
        End Property

        ''' <summary>
        ''' Overwrites slots 1 to 5 in one call. The mail-server slots and the Boolean and port
        ''' fields are left as they were.
        ''' </summary>
        Public Sub SalesOwner(ByVal name As String, ByVal company As String, ByVal SalesOrganization As String, _
                            ByVal email As String, _
                            ByVal telephone As String)
            myFields(1) = name
            myFields(2) = company
            myFields(3) = SalesOrganization
            myFields(4) = email
            myFields(5) = telephone
        End Sub

        Sub New()
            ' Name defaults to the logon name. Slots 9 to 11 stay Nothing. GetSettings builds a
            ' throwaway User so that these values act as its fallbacks.
            myFields(1) = Environment.UserName
            myFields(2) = ""
            myFields(3) = ""
            myFields(4) = ""
            myFields(5) = ""
            myFields(6) = ""
            myFields(7) = ""
            myFields(8) = ""
            Wants2B_Owner = True
            SMTP_ServerRequiresAuthentication = True
            SMTP_EncryptedSSL = False
            ' Port 25 is the standard SMTP port. These defaults match the fallbacks GetSettings
            ' uses for the same keys.
            SMTP_Port = 25
        End Sub
    End Class

End Namespace
