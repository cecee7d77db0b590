' Fetches a user's contacts from the Google Contacts service with name and password credentials
' and returns them as a Collection of Google.Contacts.Contact objects; PutContacts has an empty
' body.
Imports System.Windows.Forms
Imports Google.GData.Contacts
Imports Google.GData.Client
Imports Google.GData.Extensions
Imports Google.Contacts
Namespace MinoNix
Public Class cls_GoogleContacts
    Private m_Contact As New cls_Contact

    Public Function GetContacts(ByVal User As String, ByVal Password As String) As Collection
        Dim Results As New Collection
        Dim RequestSettings As New RequestSettings(Application.ProductName, User, Password)
        ' Pages hold 50 entries, and AutoPaging makes feed.Entries request later pages as the loop
        ' advances, so all contacts are returned.
        RequestSettings.PageSize = 50
        RequestSettings.AutoPaging = True
        Dim cr As New Google.Contacts.ContactsRequest(RequestSettings)

        Dim feed As Google.GData.Client.Feed(Of Google.Contacts.Contact) = cr.GetContacts()

        For Each entry As Google.Contacts.Contact In feed.Entries
            Try
                Dim mContact As New Google.GData.Contacts.ContactEntry
                mContact = entry.ContactEntry
                Dim mName As New Google.GData.Extensions.Name
                If Not IsNothing(mContact) AndAlso Not IsNothing(mContact.Name) Then
                    mName = mContact.Name

                End If
                Results.Add(entry)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Next
        Return Results
    End Function

    Public Function PutContacts(ByVal Contacts As Collection)

    End Function
End Class
End Namespace
