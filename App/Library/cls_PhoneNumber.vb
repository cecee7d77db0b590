Option Strict On
Option Explicit On 
Namespace Library
''' <summary>
''' These are stateless string helpers. Every method works only on its arguments.
''' </summary>
Public Class cls_PhoneNumber


    Public ReadOnly Property IsLongDistance(ByVal MyAreaCode As String, ByVal ThePhoneNumber As String) As Boolean
        Get
            '-----------------------------------------------------------------------------
            ' Determines if a given phone number is a long distance phone 
            ' number based on the given area code of the caller
            '
            ' INPUT:   MyAreaCode - The area code of the caller.
            '          ThePhoneNumber - The phone number to check
            '
            ' RETURNS: True - if the phone number is long distance.
            '          False = if the phone number is NOT long distance
            '-----------------------------------------------------------------------------
            Dim strPhoneNumber As String = CleanAndRemoveAccessCode(ThePhoneNumber)
            ' A number of seven digits or fewer, after cleaning and removing the access code, is
            ' treated as local. A null or empty number cleans to "" and is also reported as local.
            ' Example: "(02) 9451 4542" becomes "294514542", which has 9 digits.
            If strPhoneNumber.Length > 7 Then
                Try
                    Dim strAreaCode As String = Left(CleanAndRemoveAccessCode(MyAreaCode), 3)
                    If strAreaCode.Length > 0 AndAlso Left(strPhoneNumber, strAreaCode.Length) = strAreaCode Then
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

    Public Function CleanLocalNumber(ByVal ThePhoneNumber As String, _
                                     ByVal TheAreaCode As String) As String
        '-----------------------------------------------------------------------------
        ' Cleans the given phone number of for spaces, dashes, braces, 
        ' country codes, area codes, the plus sign, access codes, etc.
        '
        ' INPUT:   PhoneNumber - The phone number to clean.
        '          AreaCode = The area code of the phone number.
        '
        ' RETURNS: The cleaned phone number as referred to above.
        '-----------------------------------------------------------------------------
        ' Declare local variables.
        Dim strPhoneNumber As String
        Dim strTrimmedAreaCode As String
        Dim intStartPos As Integer

        ' If passed a null string, return a null string.
        If ThePhoneNumber Is Nothing Then Return ""

        ' If passed a zero length string, return a null string.
        If ThePhoneNumber.Length = 0 Then Return ""

        ' If passed a null area code, return the phone number without formats.
        If TheAreaCode Is Nothing Then Return ThePhoneNumber

        ' If passed a zero length area code, return the phone number without 
        ' formats.
        If TheAreaCode.Length = 0 Then Return ThePhoneNumber

        ' Clean the passed phone number, removing unwanted characters
        ' and determine the area.
        strPhoneNumber = CleanAndRemoveAccessCode(ThePhoneNumber)
        strTrimmedAreaCode = CStr(Trim(TheAreaCode))
        intStartPos = InStr(strPhoneNumber, strTrimmedAreaCode)

        ' If area code was found in first four digits of phone number
        ' then remove it.
        If intStartPos > 0 Then
            ' Only a match starting in the first three positions counts as an area code. A later
            ' match leaves the cleaned number unchanged.
            If intStartPos < 4 Then
                ' This keeps what follows the area code in the cleaned number. Example: "(02) 9451
                ' 4542" with area code "2" cleans to "294514542" and gives 9 - 1 - 1 + 1 = 8
                ' characters, "94514542".
                strPhoneNumber = Right(strPhoneNumber, strPhoneNumber.Length - intStartPos - strTrimmedAreaCode.Length + 1)
            End If
        Else
            ' When the area code is not found, the raw input is returned, not the cleaned number.
            strPhoneNumber = ThePhoneNumber
        End If

        Return strPhoneNumber

    End Function

    Function GetNumberWithoutExtension(ByVal ThePhoneNumber As String) As Object
        '-----------------------------------------------------------------------------
        ' Gets a phone number, cleans it up of extension identifiers,
        ' and returns just the pure phone number.
        '
        ' EXAMPLES:  02-9458 4582 X1234 returns 02-9458 4582
        '            02-9458 9821 Ext788  returns 02-9458 9821
        '
        ' INPUT:   PhoneNumber - The phone number to clean.
        '
        ' RETURNS: The cleaned phone number as referred to above.
        '-----------------------------------------------------------------------------
        Dim strExactNumber As String = ""

        ' A null number returns "". An empty one falls through and returns the initial "".
        If Not IsNothing(ThePhoneNumber) Then
            If ThePhoneNumber.Length > 0 Then
                ' Initialise string.
                strExactNumber = ThePhoneNumber
                Dim intPos As Integer = 0

                ' Markers are tried in this fixed order, "ext" in any case. The first marker found
                ' wins, and everything from its first occurrence onward is dropped.
                If InStr(ThePhoneNumber, "Ext") > 0 Then
                    ' InStr is 1-based, so subtracting 1 keeps only the text before the marker. A
                    ' marker at position 1 gives "".
                    strExactNumber = Microsoft.VisualBasic.Left$(ThePhoneNumber, InStr(ThePhoneNumber, "Ext") - 1).Trim

                ElseIf InStr(1, ThePhoneNumber, "ext", CompareMethod.Text) > 0 Then
                    strExactNumber = Microsoft.VisualBasic.Left$(ThePhoneNumber, InStr(1, ThePhoneNumber, "ext", CompareMethod.Text) - 1).Trim

                ElseIf InStr(ThePhoneNumber, "X") > 0 Then
                    strExactNumber = Microsoft.VisualBasic.Left$(ThePhoneNumber, InStr(ThePhoneNumber, "X") - 1).Trim

                ElseIf InStr(ThePhoneNumber, "x") > 0 Then
                    strExactNumber = Microsoft.VisualBasic.Left$(ThePhoneNumber, InStr(ThePhoneNumber, "x") - 1).Trim

                End If
            End If
        Else
            Return ""
        End If

        Return strExactNumber

    End Function

    Public Function CleanAndRemoveAccessCode(ByVal ThePhoneNumber As Object) As String
        '-----------------------------------------------------------------------------
        ' Cleans the given phone number of for spaces, dashes, braces, 
        ' the plus sign, access codes, etc.
        '
        ' INPUT:   PhoneNumber - The phone number to clean.
        '
        ' RETURNS: The cleaned phone number as referred to above.
        '-----------------------------------------------------------------------------
        Dim strNewNumber As String = CleanPhoneNumber(CType(ThePhoneNumber, String))
        ' GetAccessCode cleans the number again, so the prefix is found on the same cleaned form
        ' as strNewNumber.
        Dim strAccessCode As String = GetAccessCode(CType(ThePhoneNumber, String))

        If strAccessCode.Length > 0 Then
            ' Start 1 and count 1 remove only the first occurrence. The code was detected on the
            ' same cleaned text and is its prefix, so only the leading digits go. Example:
            ' "011-615-554-2313" becomes "6155542313".
            strNewNumber = Replace(strNewNumber, strAccessCode, "", 1, 1)
        End If

        Return strNewNumber


    End Function

    Public Function GetAccessCode(ByVal ThePhoneNumber As String) As String
        '-----------------------------------------------------------------------------
        ' Gets the access code of a given phone number.
        '
        ' Examples: returns 011 from 011-615-554-2313
        '           returns 00 from 0063 615 554 2313 
        '           returns 0 from (02) 9451 4542 or 045 4518 9812 
        '           returns 1 from 1-800-CLEANUP
        '           returns "" from 92814512
        '
        ' INPUT:   PhoneNumber - The phone number to get the access code from.
        '
        ' RETURNS: The access code of the passed phone number.
        '-----------------------------------------------------------------------------
        Dim strNewNumber As String
        Dim strAccessCode As String = ""

        ' Clean the passed number.
        strNewNumber = CleanPhoneNumber(ThePhoneNumber)

        ' If null or zero length number, return empty string.
        If strNewNumber.Length = 0 Then Return ""

        ' The order matters. "011" and "00" must be tested before "0", or they would come back as
        ' "0". Any cleaned number starting with 0 or 1 always yields some code.
        If InStr(strNewNumber, "011") = 1 Then
            ' Check if '011' is part of number, return it if it is.
            Return "011"

        ElseIf InStr(strNewNumber, "00") = 1 Then
            ' Check if '00' is part of number, return it if it is.
            Return "00"

        ElseIf InStr(strNewNumber, "0") = 1 Then
            ' Check if '0' is part of number, return it if it is.
            Return "0"

        ElseIf InStr(strNewNumber, "1") = 1 Then
            ' Check if '1' is part of number, return it if it is.
            Return "1"
        Else
            Return strAccessCode
        End If

    End Function

    ''' <summary>
    ''' Only the listed punctuation is removed. Letters other than extension markers stay, so
    ''' "1-800-CLEANUP" becomes "1800CLEANUP".
    ''' </summary>
    Public Function CleanPhoneNumber(ByVal ThePhoneNumber As String) As String
        '-----------------------------------------------------------------------------
        ' Cleans the given phone number of for spaces, dashes, braces, 
        ' the plus sign, extensions, etc.
        '
        ' INPUT:   PhoneNumber - The phone number to clean.
        '
        ' RETURNS: The cleaned phone number as referred to above.
        '-----------------------------------------------------------------------------
        Dim strCleanPhoneNumber As String = ""

        If ThePhoneNumber Is Nothing Then Return ""

        ' If an exception occurs, whatever was cleaned up to that step is returned.
        Try

            ' Remove extensions if any.
            strCleanPhoneNumber = CStr(GetNumberWithoutExtension(ThePhoneNumber))

            ' Remove spaces.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, " ", "")

            ' Remove '+' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, "+", "")

            ' Remove '-' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, "-", "")

            ' Remove '(' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, "(", "")

            ' Remove ')' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, ")", "")

            ' Remove ',' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, ",", "")

            ' Remove '.' sign.
            strCleanPhoneNumber = Replace(strCleanPhoneNumber, ".", "")

            ' Remove trailing and leading spaces.
            strCleanPhoneNumber = Trim(strCleanPhoneNumber)

        Catch ex As Exception
        End Try

        Return strCleanPhoneNumber

    End Function

    Public Function CleanSkypeNumber(ByVal ThePhoneNumber As String) As String
        '-----------------------------------------------------------------------------
        ' Cleans the given phone number, so that it follows the Skype rules.
        ' 
        ' INPUT:   PhoneNumber - The phone number to clean.
        '
        ' RETURNS: The cleaned phone number as referred to above.
        '          BLANK Returned on error.
        '-----------------------------------------------------------------------------
        Dim strCleanPhoneNumber As String = ""

        ' A null number returns "" without the plus sign.
        If ThePhoneNumber Is Nothing Then Return ""

        Try
            ' Remove extensions if any.
            strCleanPhoneNumber = CStr(GetNumberWithoutExtension(ThePhoneNumber))

            ' Clean the number without an area code.
            strCleanPhoneNumber = CleanPhoneNumber(strCleanPhoneNumber)

            ' Add a '+' sign in front of the number.
            strCleanPhoneNumber = "+" & strCleanPhoneNumber

        Catch ex As Exception
        End Try

        Return strCleanPhoneNumber

    End Function

End Class
End Namespace
