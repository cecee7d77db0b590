' Holds a country's name, continent and code fields, with its numeric code stored as zero-padded
' text behind an integer property.
Namespace MinoNix
Public Class cls_Country
    Public Name As String = ""
    Public ContinentCode As String = ""
    Public CountryCode_2 As String = ""
    Public CountryCode_3 As String = ""

    Public CountryNumberStr As String = "000"
    Public Property CountryNumber() As Integer
        Get
            Return CInt(CountryNumberStr)
        End Get
        Set(ByVal Value As Integer)
            ' Pads to at least three digits, so 4 is stored as "004" and reads back as 4.
            CountryNumberStr = Format(Value, "000")
        End Set
    End Property

End Class
End Namespace
