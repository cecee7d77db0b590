Imports System.IO
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Text
Imports System.Management


Namespace MinoNix
Public Class Licenser
    Enum LicenseStatus
        Licensed = 0
        Evaluation = 1
        Evaluation_License = 2
        Expired = 3
    End Enum
    Public State As LicenseStatus
    Public InstallationDate As Date
    Public Key As String = ""
    Public Unique_ID As String = ""
    Dim demoPeriod As Integer = 7
    Public Const Trial_Use_Max As Integer = 50
    Public Trial_Uses_Count As Integer
    Public UnlimitedVersion As Integer = 9999
    Private Const linebreak As String = "<br/>"
#Region " Encryption"

    Private m_des As TripleDESCryptoServiceProvider
    Private m_utf8 As UTF8Encoding
    Private m_key() As Byte
    Private m_iv() As Byte

    Sub New()
        m_des = New TripleDESCryptoServiceProvider
        m_utf8 = New UTF8Encoding
        'Assign key and initialization vector values. Both must
        'be the same in both encryption and decryption.
        m_key = Encoding.ASCII.GetBytes("LICENSE_KEY_PLACEHOLDER_")
        m_iv = New Byte() {8, 7, 6, 5, 4, 3, 2, 1}
    End Sub

#End Region

    Public LicenseConfirmed As Boolean = False  'to indicate the license was checked online
    Public ValidatedLocally As Boolean = False 'Indicates the key is valid format
    Public ValidateKeyErrrorMessage As String = ""

    ''' <summary>
    ''' check for version only key u.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function IsVersionOnlyLicense() As Boolean
        Dim result As Boolean = False
        If Key.Length > 1 Then
            If Key.Substring(1, 1) = "u" Then result = True
        End If
        Return result
    End Function

    Function DescriptionHTML() As String
        Dim result As String = "License state is " & State.ToString

        Select Case State
            Case LicenseStatus.Licensed
                If Len(Key) >= 5 Then
                    result &= "<br/>Key: *****-*****-*****-*****-" & Key.Substring(Key.Length - 5, 5)
                    If IsVersionOnlyLicense() Then
                        result &= linebreak & "Licensed for version " & LicensedVersionInKey.ToString & " only."
                    Else
                        result &= linebreak & "This is a lifetime license."
                    End If
                Else
                    result &= "<br/>Key: *****-*****-*****-*****-*****"
                End If
            Case Else
                result &= "<br/>" & "Remaining: " & EvalDaysHoursMinutesLeft()
                result &= "<br/>" & "Elapsed: " & ElapsedDaysHoursMinutes()
                result &= "<br/>" & "Uses left: " & Trial_Uses_Left.ToString
        End Select

        Return result

    End Function

    Function IsSalesOfficeAdministratorKey(ByVal TheKey As String) As Boolean
        IsSalesOfficeAdministratorKey = CheckLicenseLetter(TheKey, 6, "m", False) 'save this to actually make a quote...
    End Function

    Function LicensedVersionInKey(Optional ByVal TheKey As String = "") As Integer
        If TheKey = "" Then TheKey = Key
        If TheKey.Length < 25 Then
            Return -1
        End If
        Dim result As Integer = UnlimitedVersion
        If TheKey.Substring(1, 1) = "u" Then
            Try
                'Key is so designated (u) for a specific version
                'At this point, get the version number from the 3rd char in the key
                'which is taking the ASCII letter A = 65, B = 66, etc and subtract
                'The result may be a version number (if you start with 0 = a) or word position (a = 1) or whatever
                result = Asc(TheKey.Substring(2, 1)) - 65
            Catch ex As Exception
                'really shouldn't happen...
                Return -1
            End Try
        End If

        Return result
    End Function

    Function LicenseKeyMatchesVersion(ByVal CurrentMajorVersion As Integer, Optional ByVal TheKey As String = "") As Boolean
        'currently (2016) subtract the 65 from the ASCII letter to get a v number.
        'A=>0, B=>1, C=>2,... c=>?;
        If TheKey = "" Then TheKey = Key
        TheKey = Trim(Replace(TheKey, " ", ""))
        If TheKey.Length < 25 Then
            Return False
        End If
        LicenseKeyMatchesVersion = True
        Select Case TheKey.Substring(1, 1) 'The only version dependant key is the u or version only key
            Case "u"
                Try
                    'Key is so designated (u) for a specific version
                    'At this point, get the version number from the 3rd char in the key
                    'which is taking the ASCII letter A = 65, B = 66, etc and subtract
                    'The result may be a version number (if you start with 0 = a) or word position (a = 1) or whatever
                    If CurrentMajorVersion <> (Asc(TheKey.Substring(2, 1)) - 65) Then LicenseKeyMatchesVersion = False
                Catch ex As Exception
                    'really shouldn't happen...
                    Return False
                End Try
            Case Else 'do nothing
        End Select
    End Function

    'Inits the Key check. Assume the store initialized and added to the license style key
    'Checks to make sure the key is complete and that the 1st, 7th, 13th and 19th chars (for firm license number and key type)
    'match other charts at the 22nd, 23rd, 24th and 25th chars
    'So the key structure is f11111-21111-31111-412<simple license char><simple serial number char>-51112-62112-72112-821<major version char>0
    'Note: -41112-62112-8211<major version char>10
    Function ValidateKeyLocally(ByVal thekey As String) As Boolean
        Dim result As Boolean = True  'until proven otherwise
        ValidateKeyErrrorMessage = ""
        If thekey.Length <> 25 Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and try again"
            ValidatedLocally = False
            Return False
        End If
        'Do some preliminary validational checks
        If Not CheckMatch(thekey, 1, 22) Then
            result = False
        End If
        If Not CheckMatch(thekey, 7, 23) Then
            result = False
        End If
        If Not CheckMatch(thekey, 13, 24) Then
            result = False
        End If
        If Not CheckMatch(thekey, 19, 25) Then
            result = False
        End If

        'check the license letter D for single user and p for multi computer user (post NX-2)
        'and m for Sales Office Admin login
        If Not CheckLicenseLetter(thekey, 6, "D", False) And Not CheckLicenseLetter(thekey, 6, "p", False) And Not CheckLicenseLetter(thekey, 6, "m", False) Then
            result = False
        End If

        If result = False Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and try again"
        End If

        'Software is verifying local consistency
        ValidatedLocally = result
        Return result
    End Function

    Private Function CheckLicenseLetter(ByVal LicenseKey As String, ByVal Index As Integer, ByVal Character As String, ByVal CaseSensitive As Boolean) As Boolean
        Dim Result As Boolean
        Dim letter As String = Mid(LicenseKey, Index, 1)
        If CaseSensitive = True Then
            If letter = Character Then
                Result = True
            End If
        ElseIf letter.ToUpper = Character.ToUpper Then
            Result = True
        End If
        Return Result
    End Function

    Private Function CheckLicenseDigit(ByVal LicenseKey As String, ByVal Index As Integer) As Boolean
        Dim Result As Boolean
        Dim letter As String = Mid(LicenseKey, Index, 1)
        If InStr("0123456789", letter) > 0 Then
            Result = True
        End If
        Return Result
    End Function

    Private Function CheckMatch(ByVal theStr As String, ByVal Index1 As Integer, ByVal Index2 As Integer) As Boolean
        Dim Result As Boolean = False
        Dim letter1 As String = Mid(theStr, Index1, 1)
        Dim letter2 As String = Mid(theStr, Index2, 1)
        If letter1 = letter2 Then
            Result = True
        End If
        Return Result
    End Function

    Sub Set_License_Info(ByVal SavedInstallationdate As Date, ByVal SavedState As LicenseStatus, ByVal SavedKey As String, ByVal theUnique_ID As String)
        State = SavedState
        InstallationDate = SavedInstallationdate
        Key = SavedKey
        Unique_ID = theUnique_ID
    End Sub

    Sub Set_License_Encrypted_Info(ByVal EncryptedInstallationdate As String, ByVal EncryptedState As String, ByVal EncryptedKey As String, ByVal Encrypted_Unique_ID As String)
        Dim str As String = Decrypt(EncryptedState)
        State = StateString(str)
        Key = Decrypt(EncryptedKey)
        Unique_ID = Decrypt(Encrypted_Unique_ID)
        Try
            InstallationDate = CDate(Decrypt(EncryptedInstallationdate))
        Catch ex As Exception
            InstallationDate = Now()
        End Try
    End Sub

    Sub Set_License_Encrypted_Uses(ByVal Encrypted_Count As String)
        Dim str As String = Decrypt(Encrypted_Count)
        If IsNumeric(str) Then
            Trial_Uses_Count = CInt(str)
        Else
            Trial_Uses_Count = 1
        End If
    End Sub

    Function Trial_Uses_Left() As Integer
        Return Trial_Use_Max - Trial_Uses_Count
    End Function

    Function StateString(ByVal theState As String) As LicenseStatus
        Select Case theState
            Case "Evaluation"
                Return LicenseStatus.Evaluation
            Case "Expired"
                Return LicenseStatus.Expired
            Case "Licensed"
                Return LicenseStatus.Licensed
            Case "Evaluation_License"
                Return LicenseStatus.Evaluation_License
            Case Else
                Return LicenseStatus.Evaluation
        End Select
    End Function

    Public Function Generate_Unique_ID() As String
        Dim result As String = "" 'doesn't work if CPU value is blank for some reason
        Try
            Dim mc As New ManagementClass("Win32_Processor")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                If result.Length = 0 Then result = mo.Properties("ProcessorId").Value.ToString
            Next
        Catch ex As Exception
            Return Environment.MachineName
        End Try
        Return result
    End Function

    Function GetLicenseState(ByVal theLicenseKey As String, ByVal theInstallDate As Date, ByVal theLicenseState As LicenseStatus) As LicenseStatus
        If theLicenseKey.Length > 0 Then
            If Generate_Unique_ID() = Unique_ID Then
                Return LicenseStatus.Licensed
            End If
        End If

        If theLicenseState = LicenseStatus.Expired Then
            'stay expired. e.g. even if run over midweek following end
            Return LicenseStatus.Expired
        End If

        If Trial_Uses_Count > Trial_Use_Max Then
            Return LicenseStatus.Expired
        End If


        If IsWithinEvalPeriod() Then
            Trial_Uses_Count += 1
            common.g.Settings.SaveSettings()
            If theLicenseState = LicenseStatus.Evaluation_License Then
                Return LicenseStatus.Evaluation_License
            Else
                Return LicenseStatus.Evaluation
            End If
        Else
            Return LicenseStatus.Expired
        End If

    End Function

    Function ElapsedDays() As Double
        Dim minutes As Integer
        Dim result As Double
        minutes = CInt(DateDiff(DateInterval.Minute, InstallationDate, Now))
        result = minutes / 1440 'e.g. minutes per day
        Return result
    End Function

    Function ElapsedDaysHoursMinutes() As String
        Dim ElapsedMinutes As Long = DateDiff(DateInterval.Minute, InstallationDate, Now)
        Return CStr(MinutesToNiceString(ElapsedMinutes))
    End Function

    Function EvalDaysHoursMinutesLeft() As String
        If IsWithinEvalPeriod() = False Then
            Return "Evaluation period has expired"
        End If
        Dim ElapsedMinutes As Long
        Dim ElapsedEvalMinutes As Long
        ElapsedMinutes = DateDiff(DateInterval.Minute, InstallationDate, Now)
        ElapsedEvalMinutes = demoPeriod * 1440
        Return CStr(MinutesToNiceString(ElapsedEvalMinutes - ElapsedMinutes))
    End Function

    Function IsWithinEvalPeriod() As Boolean
        Dim Result As Boolean = False
        Dim Days As Double = ElapsedDays()
        If Days >= 0 And Days <= demoPeriod Then Result = True
        Return Result
    End Function

    Function ExpirationDateTime() As Date
        Dim ExpDate As Date = DateAdd(DateInterval.Day, demoPeriod, InstallationDate)
        Return ExpDate
    End Function


    Function Encrypt(ByVal text As String) As String

        Dim inputBytes() As Byte
        Dim outputBytes() As Byte

        'convert string to byte array
        inputBytes = m_utf8.GetBytes(text)

        'encrypt byte array
        outputBytes = Transform(inputBytes, _
          m_des.CreateEncryptor(m_key, m_iv))

        'convert byte array to base64 string
        Encrypt = Convert.ToBase64String(outputBytes)
    End Function

    Function Decrypt(ByVal text As String) As String

        Dim inputBytes() As Byte
        Dim outputBytes() As Byte

        'convert from base64 string to byte array
        Try
            inputBytes = Convert.FromBase64String(text)
        Catch ex As FormatException
            ' A damaged stored value reads as an empty one instead of stopping the settings load.
            Return ""
        End Try

        'decrypt byte array
        outputBytes = Transform(inputBytes, _
          m_des.CreateDecryptor(m_key, m_iv))

        'convert byte array to string
        Decrypt = m_utf8.GetString(outputBytes)
    End Function

    Private Function MinutesToNiceString(ByVal theElapsedMinutes As Long) As Object
        Dim days As Long
        Dim hours As Long
        Dim minutes As Long
        Select Case theElapsedMinutes
            Case Is < 1
                Return "No elapsed time"
            Case 1
                Return "One minute"
        End Select

        minutes = theElapsedMinutes
        days = CLng(Int(minutes / 1440))
        minutes -= days * 24 * 60

        hours = CLng(Int(minutes / 60))
        minutes -= hours * 60

        Dim ss As String = ""
        If days > 0 Then
            If days = 1 Then
                ss = days.ToString & " day"
            Else
                ss = days.ToString & " days"
            End If
        End If
        If hours > 0 Then
            If Len(ss) > 0 Then
                If hours = 1 Then
                    ss = ss & ", " & hours.ToString & " hour"
                Else
                    ss = ss & ", " & hours.ToString & " hours"
                End If
            ElseIf hours = 1 Then
                ss = hours.ToString & " hour"
            Else
                ss = hours.ToString & " hours"
            End If
        End If

        If minutes > 0 Then
            If Len(ss) > 0 Then
                If minutes = 1 Then
                    ss = ss & " and " & CStr(minutes) & " minute"
                Else
                    ss = ss & " and " & CStr(minutes) & " minutes"
                End If
            Else
                ss = CStr(minutes) & " minutes"
            End If
        End If
        Return ss
    End Function

    Private Function Transform(ByVal input() As Byte, _
        ByVal CryptoTransform As ICryptoTransform) As Byte()
        'create the necessary streams
        Dim memStream As MemoryStream = New MemoryStream
        Dim cryptStream As CryptoStream = New CryptoStream( _
          memStream, CryptoTransform, CryptoStreamMode.Write)

        'transform the bytes as requested
        cryptStream.Write(input, 0, input.Length)

        Try
            cryptStream.FlushFinalBlock()
        Catch ex As Exception

        End Try

        'Read the memory stream and convert it back into byte array
        memStream.Position = 0
        Dim result(CInt(memStream.Length - 1)) As Byte
        memStream.Read(result, 0, result.Length)

        'close both streams
        Try
            memStream.Close()
            cryptStream.Close()
        Catch ex As Exception

        End Try


        Return result
    End Function
End Class
End Namespace
