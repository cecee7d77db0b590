' Holds a name, email address and ID, and renders them as one display string.
Namespace Library
Public Class cls_EmailListItem

    Public Name As String = ""
    Public EmailAddress As String = ""
    Public ID As String = ""

    Public Const NoEmailAddressString As String = "N/A"

    ''' <summary>
    ''' Both set gives "Name (EmailAddress)"; only one set gives that value alone; both empty gives
    ''' NoEmailAddressString.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sToReturn As String = ""
        If Name.Length > 0 Then sToReturn = Name
        If sToReturn.Length > 0 Then
            If EmailAddress.Length > 0 Then sToReturn &= " (" & EmailAddress & ")"
        Else
            If EmailAddress.Length > 0 Then
                sToReturn = EmailAddress
            Else
                sToReturn = NoEmailAddressString
            End If
        End If
        Return sToReturn
    End Function
End Class
End Namespace
