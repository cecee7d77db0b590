' Stand-in for Thought.vCards: reads the text of a vCard 2.1 or 3.0 file (folded lines, quoted-printable,
' TYPE= and bare 2.1 parameters, backslash escapes) into a vCard.
Namespace Thought.vCards

    Friend NotInheritable Class vCardReader

        Private Sub New()
        End Sub

        Friend Shared Sub Read(ByVal Card As vCard, ByVal Text As String)
            Dim InCard As Boolean = False
            For Each Line As String In LogicalLines(Text)
                Dim Colon As Integer = NameEnd(Line)
                If Colon < 0 Then Continue For
                Dim Parts As String() = Line.Substring(0, Colon).Split(";"c)
                Dim Name As String = Parts(0).ToUpperInvariant
                If Name.Contains(".") Then Name = Name.Substring(Name.LastIndexOf("."c) + 1)
                Dim Value As String = Line.Substring(Colon + 1)
                If Name = "BEGIN" AndAlso Value.Trim.ToUpperInvariant = "VCARD" Then
                    InCard = True
                    Continue For
                End If
                If Not InCard Then Continue For
                ' Only the first card of the file is read.
                If Name = "END" Then Exit For

                Dim Types As New List(Of String)
                Dim Encoding As String = ""
                Dim Charset As String = "UTF-8"
                For i As Integer = 1 To Parts.Length - 1
                    Dim Param As String = Parts(i).Trim
                    Dim Eq As Integer = Param.IndexOf("="c)
                    If Eq < 0 Then
                        If Param.ToUpperInvariant = "QUOTED-PRINTABLE" Then Encoding = "QUOTED-PRINTABLE" Else Types.Add(Param.ToUpperInvariant)
                        Continue For
                    End If
                    Dim Key As String = Param.Substring(0, Eq).ToUpperInvariant
                    Dim ParamValue As String = Param.Substring(Eq + 1).Trim(""""c)
                    Select Case Key
                        Case "TYPE"
                            For Each T As String In ParamValue.Split(","c)
                                Types.Add(T.Trim.ToUpperInvariant)
                            Next
                        Case "ENCODING"
                            Encoding = ParamValue.ToUpperInvariant
                        Case "CHARSET"
                            Charset = ParamValue
                    End Select
                Next
                If Encoding = "QUOTED-PRINTABLE" Then Value = DecodeQuotedPrintable(Value, Charset)

                Select Case Name
                    Case "N"
                        Dim N As List(Of String) = SplitValue(Value, ";"c)
                        Card.FamilyName = Part(N, 0)
                        Card.GivenName = Part(N, 1)
                        Card.AdditionalNames = Part(N, 2)
                        Card.NamePrefix = Part(N, 3)
                        Card.NameSuffix = Part(N, 4)
                    Case "FN"
                        Card.FormattedName = Unescape(Value)
                    Case "NAME"
                        Card.DisplayName = Unescape(Value)
                    Case "ORG"
                        Card.Organization = Part(SplitValue(Value, ";"c), 0)
                    Case "TITLE"
                        Card.Title = Unescape(Value)
                    Case "NOTE"
                        Card.Notes.Add(New vCardNote(Unescape(Value)))
                    Case "CATEGORIES"
                        For Each Category As String In SplitValue(Value, ","c)
                            If Category.Trim.Length > 0 Then Card.Categories.Add(Category.Trim)
                        Next
                    Case "TEL"
                        Card.Phones.Add(New vCardPhone(Unescape(Value).Trim, PhoneTypes(Types)))
                    Case "EMAIL"
                        Card.EmailAddresses.Add(New vCardEmailAddress(Unescape(Value).Trim, vCardEmailAddressType.Internet))
                    Case "ADR"
                        ' post office box; extended address; street; locality; region; postal code; country
                        Dim A As List(Of String) = SplitValue(Value, ";"c)
                        Dim Address As New vCardDeliveryAddress
                        If Types.Contains("HOME") Then
                            Address.AddressType = vCardDeliveryAddressTypes.Home
                        ElseIf Types.Contains("WORK") Then
                            Address.AddressType = vCardDeliveryAddressTypes.Work
                        End If
                        Address.Street = Part(A, 2)
                        Address.City = Part(A, 3)
                        Address.Region = Part(A, 4)
                        Address.PostalCode = Part(A, 5)
                        Address.Country = Part(A, 6)
                        Card.DeliveryAddresses.Add(Address)
                    Case "REV"
                        Dim Revision As DateTime
                        Dim Formats As String() = {"yyyyMMdd'T'HHmmss'Z'", "yyyy-MM-dd'T'HH:mm:ss'Z'", "yyyyMMdd'T'HHmmss", "yyyy-MM-dd'T'HH:mm:ss", "yyyyMMdd", "yyyy-MM-dd"}
                        If DateTime.TryParseExact(Value.Trim, Formats, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AdjustToUniversal Or Globalization.DateTimeStyles.AssumeUniversal, Revision) Then
                            Card.RevisionDate = Revision.ToLocalTime
                        End If
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Joins folded lines (a line that starts with a space or tab continues the one before) and
        ''' quoted-printable soft breaks (a quoted-printable line that ends in "=").
        ''' </summary>
        Private Shared Function LogicalLines(ByVal Text As String) As List(Of String)
            Dim Result As New List(Of String)
            Dim Raw As String() = Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
            Dim i As Integer = 0
            While i < Raw.Length
                Dim Line As String = Raw(i)
                i += 1
                Dim Colon As Integer = NameEnd(Line)
                Dim IsQP As Boolean = Colon > 0 AndAlso Line.Substring(0, Colon).ToUpperInvariant.Contains("QUOTED-PRINTABLE")
                Do While i < Raw.Length
                    If IsQP AndAlso Line.EndsWith("=") Then
                        Line = Line.Substring(0, Line.Length - 1) & Raw(i).TrimStart()
                    ElseIf Raw(i).StartsWith(" ") OrElse Raw(i).StartsWith(vbTab) Then
                        Line &= Raw(i).Substring(1)
                    Else
                        Exit Do
                    End If
                    i += 1
                Loop
                If Line.Trim.Length > 0 Then Result.Add(Line)
            End While
            Return Result
        End Function

        ''' <summary>
        ''' The position of the colon that ends the name and parameters (colons in quoted parameter
        ''' values do not count).
        ''' </summary>
        Private Shared Function NameEnd(ByVal Line As String) As Integer
            Dim Quoted As Boolean = False
            For i As Integer = 0 To Line.Length - 1
                If Line(i) = """"c Then Quoted = Not Quoted
                If Line(i) = ":"c AndAlso Not Quoted Then Return i
            Next
            Return -1
        End Function

        Private Shared Function PhoneTypes(ByVal Types As List(Of String)) As vCardPhoneTypes
            Dim Result As vCardPhoneTypes = vCardPhoneTypes.Default
            For Each T As String In Types
                Select Case T
                    Case "WORK" : Result = Result Or vCardPhoneTypes.Work
                    Case "HOME" : Result = Result Or vCardPhoneTypes.Home
                    Case "CELL" : Result = Result Or vCardPhoneTypes.Cellular
                    Case "FAX" : Result = Result Or vCardPhoneTypes.Fax
                    Case "VOICE" : Result = Result Or vCardPhoneTypes.Voice
                End Select
            Next
            Return Result
        End Function

        Private Shared Function Part(ByVal Parts As List(Of String), ByVal Index As Integer) As String
            If Index < Parts.Count Then Return Parts(Index)
            Return ""
        End Function

        ''' <summary>
        ''' Splits at each separator that has no backslash before it, and unescapes the pieces.
        ''' </summary>
        Private Shared Function SplitValue(ByVal Value As String, ByVal Separator As Char) As List(Of String)
            Dim Result As New List(Of String)
            Dim Current As New Text.StringBuilder
            Dim i As Integer = 0
            While i < Value.Length
                If Value(i) = "\"c AndAlso i + 1 < Value.Length Then
                    Current.Append(Value, i, 2)
                    i += 2
                    Continue While
                End If
                If Value(i) = Separator Then
                    Result.Add(Unescape(Current.ToString))
                    Current.Clear()
                Else
                    Current.Append(Value(i))
                End If
                i += 1
            End While
            Result.Add(Unescape(Current.ToString))
            Return Result
        End Function

        Private Shared Function Unescape(ByVal Value As String) As String
            Dim Result As New Text.StringBuilder
            Dim i As Integer = 0
            While i < Value.Length
                If Value(i) = "\"c AndAlso i + 1 < Value.Length Then
                    Dim c As Char = Value(i + 1)
                    If c = "n"c OrElse c = "N"c Then
                        Result.Append(vbCrLf)
                    Else
                        Result.Append(c)
                    End If
                    i += 2
                Else
                    Result.Append(Value(i))
                    i += 1
                End If
            End While
            Return Result.ToString
        End Function

        Private Shared Function DecodeQuotedPrintable(ByVal Value As String, ByVal Charset As String) As String
            Dim Bytes As New List(Of Byte)
            Dim i As Integer = 0
            While i < Value.Length
                Dim Code As Integer
                If Value(i) = "="c AndAlso i + 2 < Value.Length AndAlso Integer.TryParse(Value.Substring(i + 1, 2), Globalization.NumberStyles.HexNumber, Nothing, Code) Then
                    Bytes.Add(CByte(Code))
                    i += 3
                Else
                    Bytes.AddRange(Text.Encoding.UTF8.GetBytes(Value(i).ToString))
                    i += 1
                End If
            End While
            Dim Enc As Text.Encoding
            Try
                Enc = Text.Encoding.GetEncoding(Charset)
            Catch ex As ArgumentException
                Enc = Text.Encoding.UTF8
            End Try
            Return Enc.GetString(Bytes.ToArray)
        End Function
    End Class
End Namespace
