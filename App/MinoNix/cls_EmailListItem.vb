' Holds a display name, email address and ID as strings, and builds the text an email list shows
' for them.
Namespace MinoNix
Public Class cls_EmailListItem
    Public Name As String
    Public EmailAddress As String
    Public ID As String

    Public Const NoEmailAddressString As String = "N/A"
    ''' <summary>
    ''' Starting each field as an empty string lets the Length checks in ToString run on a new
    ''' instance.
    ''' </summary>
    Public Sub New()
        Name = ""
        EmailAddress = ""
        ID = ""
    End Sub

    ''' <summary>
    ''' Gives "Name (EmailAddress)" when both are set, whichever one is set otherwise, and
    ''' NoEmailAddressString when both are empty; Name "Ann" with no address gives "Ann".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim S As String = ""
        If Name.Length > 0 Then
            S = Name
        End If
        If S.Length > 0 Then
            If EmailAddress.Length > 0 Then S &= " (" & EmailAddress & ")"
        Else
            If EmailAddress.Length > 0 Then
                S = EmailAddress
            Else
                S = cls_EmailListItem.NoEmailAddressString
            End If

        End If
        Return S
    End Function
End Class
End Namespace
