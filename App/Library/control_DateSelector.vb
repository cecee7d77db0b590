' Exposes the date held by DateTimeInput1 through Text and Value, skipping assignments that are
' not valid dates or that equal the default Date.
Namespace Library
Partial Public Class control_DateSelector

    Public DateStyle As DateFormat
    Public Popup_BackColor As Color
    Public Popup_Forecolor As Color

    Public Overrides Property Text() As String

        Get
            Return DateTimeInput1.Value.ToShortDateString
        End Get

        Set(ByVal value As String)
            ' Strings that IsDate rejects are ignored, so the current date stays unchanged.
            If IsDate(value) Then
                DateTimeInput1.Value = value
            End If
        End Set
    End Property

    Public Property Value() As Date

        Get
            Try
                Return DateTimeInput1.Value
            Catch ex As Exception
                Return Nothing
            End Try
        End Get

        Set(ByVal value As Date)
            ' For Date, Nothing is the default value (DateTime.MinValue), so assigning it leaves
            ' the control's date unchanged.
            If value <> Nothing Then
                DateTimeInput1.Value = value
            End If
            Return
        End Set

    End Property

End Class
End Namespace
