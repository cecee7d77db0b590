' Normalizes loosely typed web-address text into an absolute address string through the shared
' WellFormedURL; blank input gives "".
Namespace MinoNix
Public Class cls_URL

    Private m_OriginalURL = ""

    Public Sub New(ByVal URLString As String)
    End Sub

    Public Sub New()


    End Sub

    Public Shared Function WellFormedURL(ByVal SourceURL As String) As String
        Dim Retval As String = ""

        If Not String.IsNullOrWhiteSpace(SourceURL) Then
            SourceURL = SourceURL.Trim
            SourceURL = SourceURL.ToLower
            SourceURL = SourceURL.Replace("\"c, "/"c)
            ' The whole address, path included, is lowercased. Text not starting with "http://"
            ' or "https://" gets the http scheme prefixed.
            If Not (SourceURL.StartsWith("http://", StringComparison.Ordinal) OrElse SourceURL.StartsWith("https://", StringComparison.Ordinal)) Then
                SourceURL = SourceURL.Replace("://", "")
                SourceURL = "http://" & SourceURL
            End If
            ' Uri throws on text it cannot parse, and the exception is not caught here.
            Dim uri As Uri = New Uri(SourceURL)
            Retval = uri.ToString
        End If

        Return Retval
    End Function
End Class
End Namespace
