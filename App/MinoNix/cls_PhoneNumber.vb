' Normalizes phone number text through a chain of helpers: GetNumberWithoutExtension cuts off an
' extension, CleanPhoneNumber strips spaces and punctuation, GetAccessCode reads a leading dialing
' prefix from that result, and CleanAndRemoveAccessCode drops it. IsLongDistance and
' CleanLocalNumber work on the digits left after the access code is removed, to compare or strip
' an area code. CleanSkypeNumber puts a plus sign in front of the cleaned digits. The class holds
' no state, so its methods can be called in any order.
Namespace MinoNix
Public Class cls_PhoneNumber
    Public ReadOnly Property IsLongDistance(ByVal MyAreaCode As String, ByVal ThePhoneNumber As String) As Boolean
        Get
            ' Example: '1-415-555-0100' with area '415' cleans to '4155550100'; its first three
            ' digits match, so the result is False. Numbers of seven digits or fewer always count
            ' as local.
            Dim ThisPhoneNumber As String = CleanAndRemoveAccessCode(ThePhoneNumber)
            If ThisPhoneNumber.Length > 7 Then
                Try
                    If Left(ThisPhoneNumber, 3) = Left(MyAreaCode, 3) Then
                        Return False
                    Else
                        Return True
                    End If
                Catch ex As Exception
                    Return False
                End Try
            Else
                Return False
            End If
        End Get
    End Property

    Public Function CleanLocalNumber(ByVal ThePhoneNumber As String, ByVal TheAreaCode As String) As String
        If ThePhoneNumber Is Nothing Then Return ""
        If ThePhoneNumber.Length = 0 Then Return ""
        If TheAreaCode Is Nothing Then Return ThePhoneNumber
        If TheAreaCode.Length = 0 Then Return ThePhoneNumber

        Dim PhoneNumber As String = CleanAndRemoveAccessCode(ThePhoneNumber)
        Dim TheAreaCode2 As String = Trim(TheAreaCode)
        Dim Start As Integer = InStr(PhoneNumber, TheAreaCode2)
        If Start > 0 Then
            ' Only a match in positions 1 to 3 is cut; a match further in leaves the cleaned
            ' number as it is.
            If Start < 4 Then
                ' The offset is taken from the cleaned string. Example:
                ' '4155550100' with area '415' gives Right(10 - 1 - 3 + 1) = '5550100'.
                PhoneNumber = Right(PhoneNumber, PhoneNumber.Length - _
                                Start - TheAreaCode2.Length + 1)
            End If
        Else
            ' When the area code is absent, the original text comes back uncleaned instead of the
            ' digits-only form.
            PhoneNumber = ThePhoneNumber
        End If

        Return PhoneNumber
    End Function

    Public Function GetNumberWithoutExtension(ByVal ThePhoneNumber As String)
        Dim Results As String = ""
        If Not IsNothing(ThePhoneNumber) Then
            If ThePhoneNumber.Length > 0 Then
                Results = ThePhoneNumber
                ' Markers are tried in the order Ext, ext (any case), X, x, and the cut is made at the first
                ' match. Example: '555-0100 ext 12' becomes '555-0100'.
                If InStr(ThePhoneNumber, "Ext") > 0 Then
                    Results = Left(ThePhoneNumber, InStr(ThePhoneNumber, "Ext") - 1).Trim
                ElseIf InStr(1, ThePhoneNumber, "ext", CompareMethod.Text) > 0 Then
                    Results = Left(ThePhoneNumber, InStr(1, ThePhoneNumber, "ext", CompareMethod.Text) - 1).Trim
                ElseIf InStr(ThePhoneNumber, "X") > 0 Then
                    Results = Left(ThePhoneNumber, InStr(ThePhoneNumber, "X") - 1).Trim
                ElseIf InStr(ThePhoneNumber, "x") > 0 Then
                    Results = Left(ThePhoneNumber, InStr(ThePhoneNumber, "x") - 1).Trim
                End If
            End If
        Else
            Results = ""
        End If
        Return Results
    End Function

    Public Function CleanAndRemoveAccessCode(ByVal ThePhoneNumber As Object) As String
        Dim Results As String = CleanPhoneNumber(ThePhoneNumber)
        Dim AccessCode As String = GetAccessCode(ThePhoneNumber)
        If AccessCode.Length > 0 Then
            ' Start 1 and count 1 remove just the first occurrence, which is the prefix
            ' GetAccessCode found, so '14155550100' loses only its leading '1'.
            Results = Replace(Results, AccessCode, "", 1, 1)
        End If

        Return Results
    End Function

    Public Function GetAccessCode(ByVal ThePhoneNumber As String) As String
        Dim Results As String = ""
        Dim ThisPhoneNumber As String = CleanPhoneNumber(ThePhoneNumber)
        If ThisPhoneNumber.Length = 0 Then Return ""
        ' Longer prefixes are tested first, so '011...' yields '011' and not '0'; a '+' has
        ' already been stripped, so '+44...' yields no code.
        If InStr(ThisPhoneNumber, "011") = 1 Then
            Return "011"
        ElseIf InStr(ThisPhoneNumber, "00") = 1 Then
            Return "00"
        ElseIf InStr(ThisPhoneNumber, "0") = 1 Then
            Return "0"
        ElseIf InStr(ThisPhoneNumber, "1") = 1 Then
            Return "1"
        End If
        Return Results
    End Function

    Public Function CleanPhoneNumber(ByVal ThePhoneNumber As String) As String
        If ThePhoneNumber Is Nothing Then Return ""
        Dim Results As String = ""
        Try
            ' The extension is cut before symbols are stripped, so '(415) 555-0100 x12' becomes
            ' '4155550100'.
            Results = GetNumberWithoutExtension(ThePhoneNumber)
            Results = Replace(Results, " ", "")
            Results = Replace(Results, "+", "")
            Results = Replace(Results, "-", "")
            Results = Replace(Results, "(", "")
            Results = Replace(Results, ")", "")
            Results = Replace(Results, ",", "")
            Results = Replace(Results, ".", "")
            Results = Trim(Results)
        Catch ex As Exception
        End Try
        Return Results
    End Function
    Public Function CleanSkypeNumber(ByVal ThePhoneNumber As String) As String
        If ThePhoneNumber Is Nothing Then Return ""
        Dim Results As String = ""
        Try
            Results = GetNumberWithoutExtension(ThePhoneNumber)
            ' The access code is kept, so '1 (415) 555-0100' becomes '+14155550100'; an empty
            ' input still yields '+'.
            Results = CleanPhoneNumber(Results)
            Results = "+" & Results
        Catch ex As Exception
        End Try
        Return Results
    End Function
End Class
End Namespace
