' Holds one e-mail address with a per-instance GUID and derives a lower-case domain each time the
' address is set. It also offers regex validation, CSV output and splitting of address lists.
' Setting Address feeds Domain, so the two stay in step, while Name and EmailSource are plain
' fields that callers set.
Imports System.Text.RegularExpressions

Namespace MinoNix
Public Class cls_EmailAddress
    Private m_ID As Guid = Guid.NewGuid
    Public ReadOnly Property ID As String
        Get
            Return m_ID.ToString
        End Get
    End Property
    Public ReadOnly Property IDGuid As Guid
        Get
            Return m_ID
        End Get
    End Property

    Private m_Address As String = ""
    Public Property Address As String
        Get
            Return m_Address
        End Get
        Set(value As String)
            ' Domain receives the untrimmed value, and its own setter trims after lower-casing.
            m_Address = Trim(value)
            Domain = value
        End Set
    End Property

    Private m_Domain As String = ""
    Public Property Domain() As String
        Get
            Return m_Domain
        End Get
        Set(value As String)
            m_Domain = ""
            If Not String.IsNullOrWhiteSpace(value) Then
                value = Trim(value.ToLower)
                value = Replace(value, "http://", "")
                value = Replace(value, "https://", "")
                value = Replace(value, "www.", "")
                If InStr(value, "@") > 0 Then
                    value = Right(value, value.Length - InStr(value, "@"))
                End If
                If InStr(value, "?") > 0 Then
                    value = Left(value, InStr(value, "?") - 1)
                End If
                m_Domain = value
            End If
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Me.Address
    End Function

    Public Overrides Function Equals(obj As Object) As Boolean
        Equals = False
        If Not IsNothing(obj) Then
            If TypeOf obj Is cls_EmailAddress Then
                ' The comparison is case-sensitive on the trimmed Address, and a plain String with
                ' the same text also counts as equal.
                If CType(obj, cls_EmailAddress).Address = Me.Address Then
                    Equals = True
                End If
            ElseIf TypeOf obj Is String Then
                If CType(obj, String) = Me.Address Then
                    Equals = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The pattern is unanchored, so IsMatch succeeds when an address appears anywhere inside a
    ''' longer string; the last part must be 2 to 9 letters.
    ''' </summary>
    Public Shared CheckEmailRegEx As New Regex("\b[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,9}\b", RegexOptions.IgnoreCase)

    Public Function ToCSV(IncludeAddress As Boolean, IncludeDomain As Boolean, IncludeName As Boolean, IncludeID As Boolean, IncludeEmailSource As Boolean, Optional Delimiter As String = ",") As String
        Dim Result As String = ""
        If IncludeAddress Then Result = _toCSV_AddField(Result, Address, Delimiter)
        If IncludeDomain Then Result = _toCSV_AddField(Result, Domain, Delimiter)
        If IncludeName Then Result = _toCSV_AddField(Result, Name, Delimiter)
        If IncludeID Then Result = _toCSV_AddField(Result, ID, Delimiter)
        If IncludeEmailSource Then Result = _toCSV_AddField(Result, EmailSource, Delimiter)
        Result = Result.Trim
        If Result.Length > 1 Then Result = Left(Result, Result.Length - 1)
        Return Result
    End Function

    Private Function _toCSV_AddField(Source As String, Field As String, Optional Delimiter As String = ",") As String
        ' Double quotes are removed first, so the only quotes in the output are the wrapping ones
        ' added for fields that contain the delimiter.
        Field = Replace(Field, Chr(34), "")
        If InStr(Field, Delimiter) > 0 Then Field = Chr(34) & Field.Trim & Chr(34)
        Return Source & Field & Delimiter & " "
    End Function

    Public Function IsValid(Optional ByVal EmailAddress As String = "") As Boolean
        ' A blank argument means the instance's own Address is checked.
        If String.IsNullOrWhiteSpace(EmailAddress) Then
            Return CheckEmailRegEx.IsMatch(Address)
        Else
            Return CheckEmailRegEx.IsMatch(EmailAddress)
        End If
    End Function

    Public Function List(SourceString As String) As ArrayList
        Dim Result As New ArrayList
        If Not String.IsNullOrWhiteSpace(SourceString) Then
            ' Commas, semicolons and runs of whitespace all act as separators, and the resulting
            ' tokens are not validated.
            SourceString = Replace(SourceString, ",", " ")
            SourceString = Replace(SourceString, ";", " ")
            SourceString = Regex.Replace(SourceString, "\s+", " ").Trim

            Dim Output() As String
            Output = Split(SourceString, " ")
            Dim Entry As String
            For Each Entry In Output
                If Not String.IsNullOrWhiteSpace(Entry.Trim) Then
                    Result.Add(Entry.Trim)
                End If
            Next
        End If
        Return Result
    End Function

    Sub New(EmailAddress As String)
        Address = EmailAddress
    End Sub

    Sub New()
    End Sub

    Public Name As String

    Dim m_Source As String = ""
    Public EmailSource As String
End Class
End Namespace
