' Stand-in for Thought.vCards.vCardStandardWriter: writes a vCard as vCard 3.0 text (RFC 2426), UTF-8,
' lines folded at 75 characters. Empty values are left out.
Imports System.Collections.Specialized

Namespace Thought.vCards

    Public Class vCardStandardWriter
        Private ReadOnly m_Warnings As New StringCollection

        ''' <summary>
        ''' What the last Write could not put into the file.
        ''' </summary>
        Public ReadOnly Property Warnings() As StringCollection
            Get
                Return m_Warnings
            End Get
        End Property

        Public Sub Write(ByVal Card As vCard, ByVal Path As String)
            m_Warnings.Clear()
            Dim Lines As New List(Of String)
            Lines.Add("BEGIN:VCARD")
            Lines.Add("VERSION:3.0")
            Lines.Add("N:" & Join({Card.FamilyName, Card.GivenName, Card.AdditionalNames, Card.NamePrefix, Card.NameSuffix}, ";"c))
            ' FN is required in 3.0; without a formatted name the given and family names stand in.
            Dim Formatted As String = If(Card.FormattedName, "")
            If Formatted.Trim.Length = 0 Then Formatted = Trim(Card.GivenName & " " & Card.FamilyName)
            Lines.Add("FN:" & Escape(Formatted))
            AddLine(Lines, "NAME", "", Card.DisplayName)
            AddLine(Lines, "ORG", "", Card.Organization)
            AddLine(Lines, "TITLE", "", Card.Title)
            For Each Phone As vCardPhone In Card.Phones
                AddLine(Lines, "TEL", PhoneParams(Phone.PhoneType), Phone.FullNumber)
            Next
            For Each Email As vCardEmailAddress In Card.EmailAddresses
                AddLine(Lines, "EMAIL", ";TYPE=INTERNET", Email.Address)
            Next
            For Each Address As vCardDeliveryAddress In Card.DeliveryAddresses
                Dim Parts As String() = {"", "", Address.Street, Address.City, Address.Region, Address.PostalCode, Address.Country}
                If String.Concat(Parts).Trim.Length = 0 Then Continue For
                Dim Params As String = ""
                If Address.AddressType = vCardDeliveryAddressTypes.Home Then Params = ";TYPE=HOME"
                If Address.AddressType = vCardDeliveryAddressTypes.Work Then Params = ";TYPE=WORK"
                Lines.Add("ADR" & Params & ":" & Join(Parts, ";"c))
            Next
            For Each Note As vCardNote In Card.Notes
                AddLine(Lines, "NOTE", "", Note.Text)
            Next
            If Card.Categories IsNot Nothing Then
                Dim Categories As New List(Of String)
                For Each Category As String In Card.Categories
                    If Not String.IsNullOrWhiteSpace(Category) Then Categories.Add(Category)
                Next
                If Categories.Count > 0 Then Lines.Add("CATEGORIES:" & Join(Categories.ToArray, ","c))
            End If
            If Card.RevisionDate.HasValue Then Lines.Add("REV:" & Card.RevisionDate.Value.ToUniversalTime.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", Globalization.CultureInfo.InvariantCulture))
            Lines.Add("END:VCARD")

            Using Writer As New IO.StreamWriter(Path, False, New Text.UTF8Encoding(False))
                For Each Line As String In Lines
                    Writer.Write(Fold(Line))
                    Writer.Write(vbCrLf)
                Next
            End Using
        End Sub

        Private Shared Sub AddLine(ByVal Lines As List(Of String), ByVal Name As String, ByVal Params As String, ByVal Value As String)
            If String.IsNullOrWhiteSpace(Value) Then Exit Sub
            Lines.Add(Name & Params & ":" & Escape(Value))
        End Sub

        Private Shared Function PhoneParams(ByVal PhoneType As vCardPhoneTypes) As String
            Dim Types As New List(Of String)
            If (PhoneType And vCardPhoneTypes.Work) <> 0 Then Types.Add("WORK")
            If (PhoneType And vCardPhoneTypes.Home) <> 0 Then Types.Add("HOME")
            If (PhoneType And vCardPhoneTypes.Cellular) <> 0 Then Types.Add("CELL")
            If (PhoneType And vCardPhoneTypes.Fax) <> 0 Then Types.Add("FAX")
            If (PhoneType And vCardPhoneTypes.Voice) <> 0 Then Types.Add("VOICE")
            If Types.Count = 0 Then Return ""
            Return ";TYPE=" & String.Join(",", Types)
        End Function

        Private Shared Function Join(ByVal Parts As String(), ByVal Separator As Char) As String
            Dim Escaped As New List(Of String)
            For Each Part As String In Parts
                Escaped.Add(Escape(Part))
            Next
            Return String.Join(Separator, Escaped)
        End Function

        Private Shared Function Escape(ByVal Value As String) As String
            If Value Is Nothing Then Return ""
            Return Value.Replace("\", "\\").Replace(",", "\,").Replace(";", "\;").Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbCr, "\n")
        End Function

        ''' <summary>
        ''' Breaks a line after every 75 characters; each continuation starts with a space.
        ''' </summary>
        Private Shared Function Fold(ByVal Line As String) As String
            If Line.Length <= 75 Then Return Line
            Dim i As Integer = If(Char.IsLowSurrogate(Line(75)), 74, 75)
            Dim Result As New Text.StringBuilder(Line.Substring(0, i))
            While i < Line.Length
                Dim Length As Integer = Math.Min(74, Line.Length - i)
                ' A surrogate pair stays on one line.
                If i + Length < Line.Length AndAlso Char.IsLowSurrogate(Line(i + Length)) Then Length -= 1
                Result.Append(vbCrLf & " " & Line.Substring(i, Length))
                i += Length
            End While
            Return Result.ToString
        End Function
    End Class
End Namespace
