' Stand-in for the older libphonenumber port (namespace libphonenumber, instance methods on PhoneNumber).
' Every call is handed on to the NuGet package libphonenumber-csharp (namespace PhoneNumbers).
Namespace libphonenumber

    ''' <summary>
    ''' Entry point of the older API: PhoneNumberUtil.Instance.Parse(text, region).
    ''' </summary>
    Public Class PhoneNumberUtil
        Private Shared ReadOnly m_Instance As New PhoneNumberUtil

        Public Shared ReadOnly Property Instance() As PhoneNumberUtil
            Get
                Return m_Instance
            End Get
        End Property

        ''' <summary>
        ''' A text that cannot be read as a number throws libphonenumber.NumberParseException.
        ''' </summary>
        Public Function Parse(ByVal NumberToParse As String, ByVal DefaultRegion As String) As PhoneNumber
            Try
                Return New PhoneNumber(PhoneNumbers.PhoneNumberUtil.GetInstance().Parse(NumberToParse, DefaultRegion))
            Catch ex As PhoneNumbers.NumberParseException
                Throw New NumberParseException(ex.Message, ex)
            End Try
        End Function
    End Class

    ''' <summary>
    ''' A parsed number. One made with New() holds no number: it is neither possible nor valid.
    ''' </summary>
    Public Class PhoneNumber
        Private ReadOnly m_Number As PhoneNumbers.PhoneNumber

        Public Sub New()
        End Sub

        Friend Sub New(ByVal Number As PhoneNumbers.PhoneNumber)
            m_Number = Number
        End Sub

        Public ReadOnly Property IsPossibleNumber() As Boolean
            Get
                If m_Number Is Nothing Then Return False
                Return PhoneNumbers.PhoneNumberUtil.GetInstance().IsPossibleNumber(m_Number)
            End Get
        End Property

        Public ReadOnly Property IsValidNumber() As Boolean
            Get
                If m_Number Is Nothing Then Return False
                Return PhoneNumbers.PhoneNumberUtil.GetInstance().IsValidNumber(m_Number)
            End Get
        End Property

        ''' <summary>
        ''' Where the number is, e.g. "Mountain View, CA"; the country name when nothing finer is known.
        ''' </summary>
        Public Function GetDescriptionForNumber(ByVal Language As Locale) As String
            If m_Number Is Nothing Then Return ""
            Return PhoneNumbers.PhoneNumberOfflineGeocoder.GetInstance().GetDescriptionForNumber(m_Number, Language.Value)
        End Function

        ''' <summary>
        ''' The number as dialled from the given region; an unknown region gives the international format.
        ''' </summary>
        Public Function FormatOutOfCountryCallingNumber(ByVal RegionCallingFrom As String) As String
            If m_Number Is Nothing Then Return ""
            Return PhoneNumbers.PhoneNumberUtil.GetInstance().FormatOutOfCountryCallingNumber(m_Number, RegionCallingFrom)
        End Function
    End Class

    ''' <summary>
    ''' The language of a geographic description.
    ''' </summary>
    Public Class Locale
        Public Shared ReadOnly ENGLISH As New Locale(PhoneNumbers.Locale.English)

        Friend ReadOnly Value As PhoneNumbers.Locale

        Private Sub New(ByVal Value As PhoneNumbers.Locale)
            Me.Value = Value
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by Parse when the text is not a phone number.
    ''' </summary>
    Public Class NumberParseException
        Inherits Exception

        Public Sub New(ByVal Message As String, ByVal Inner As Exception)
            MyBase.New(Message, Inner)
        End Sub
    End Class
End Namespace
