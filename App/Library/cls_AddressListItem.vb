' Holds one address-list entry's name, ID and contact flag; ToString shows the name, or the
' fallback text when the name is empty.
Namespace MinoNix
Public Class cls_AddressListItem
    Public Name As String
    Public ID As String
    Public IsContact As Boolean

    Public Overrides Function ToString() As String
        ' Name must not be Nothing here, or Length throws.
        If Name.Length > 0 Then
            Return Name
        Else
            Return NoNameValue
        End If
    End Function
    Public Sub New()
        Name = NoNameValue
        ID = ""
        IsContact = False
    End Sub
    Public Const NoNameValue As String = "N/A"
End Class
End Namespace
