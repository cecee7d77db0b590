Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Namespace Library
''' <summary>
''' Holds one installation's license data: status, installation date, key, machine id and trial use
''' count. It checks keys locally and through the registration service, decides the effective
''' status, and encrypts or decrypts stored values with TripleDES.
''' </summary>
Public Class Licenser
    ''' <summary>
    ''' StateString maps exactly these four names back to values when state is loaded from encrypted
    ''' text.
    ''' </summary>
    Public Enum LicenseStatus
        Licensed = 0
        Evaluation = 1
        Registered = 2
        Expired = 3
    End Enum

    Public State As LicenseStatus
    ''' <summary>
    ''' Read by ElapsedDays, IsWithinEvalPeriod, EvalDaysHoursMinutesLeft and ExpirationDateTime, so
    ''' it must be loaded before GetLicenseState is called.
    ''' </summary>
    Public InstallationDate As Date


    Public Key As String = ""
    Public Unique_ID As String = ""

    ''' <summary>
    ''' The evaluation length in days; 7 days gives 7 * 24 * 60 = 10080 minutes in
    ''' EvalDaysHoursMinutesLeft.
    ''' </summary>
    Private demoPeriod As Integer = 7

    ''' <summary>
    ''' GetLicenseState expires only when the count is strictly greater than this, so a count of
    ''' exactly 50 still passes.
    ''' </summary>
    Public Const Trial_Use_Max As Integer = 50

    ''' <summary>
    ''' Loaded by Set_License_Encrypted_Uses and incremented by GetLicenseState on each in-period
    ''' call.
    ''' </summary>
    Public Trial_Uses_Count As Integer

    ''' <summary>
    ''' Encrypt and Decrypt share this provider, key and IV, so text encrypted here decrypts only
    ''' with the same byte values.
    ''' </summary>
    Dim m_des As New TripleDESCryptoServiceProvider
    Dim m_utf8 As New UTF8Encoding
    ''' <summary>
    ''' TripleDES needs a 16- or 24-byte key and an 8-byte IV; changing either string makes
    ''' previously stored values undecryptable.
    ''' </summary>
    Dim m_key As Byte() = Encoding.ASCII.GetBytes("REPLACE_WITH_24_BYTE_KEY")
    Dim m_iv As Byte() = Encoding.ASCII.GetBytes("PUT_IV_8")


    Public LicenseConfirmed As Boolean = False

    ''' <summary>
    ''' Set to True by ValidateKeyOnline once the local checks pass.
    ''' </summary>
    Public ValidatedLocally As Boolean = False

    ''' <summary>
    ''' Set to True when the service call returns, whether it accepted or rejected the key; it stays
    ''' False only when the call throws.
    ''' </summary>
    Public ValidatedOnline As Boolean = False

    ''' <summary>
    ''' Both validation functions clear this at entry and set it on each failure path.
    ''' </summary>
    Public ValidateKeyErrrorMessage As String = ""


    ''' <summary>
    ''' Runs local structure checks, then optionally asks the service up to three times. Positions
    ''' are 1-based through Mid. The key must be 25 characters, and characters 22 to 25 must repeat
    ''' characters 1, 7, 13 and 19. Character 6 must be D, P or M in either case, and character 12
    ''' must not be a digit.
    ''' </summary>
    Public Function ValidateKey(ByVal thekey As String, Optional ByVal CheckOnline As Boolean = True) As Boolean

        Dim isValid As Boolean = True
        ValidateKeyErrrorMessage = ""

        If thekey.Length <> 25 Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and try again"
            Return False
        End If

        If Not CheckMatch(thekey, 1, 22) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 7, 23) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 13, 24) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 19, 25) Then
            isValid = False
        End If

        ' True only when character 6 matches none of the three letters; comparison ignores case,
        ' so "d" also passes.
        If Not CheckLicenseLetter(thekey, 6, "D", False) And Not CheckLicenseLetter(thekey, 6, "p", False) And Not CheckLicenseLetter(thekey, 6, "m", False) Then
            isValid = False
        End If


        If CheckLicenseDigit(thekey, 12) = True Then
            isValid = False
        End If


        ' Every local check runs before this point, so one generic message covers any combination
        ' of failures.
        If Not isValid Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and try again"
            Return isValid
        End If

        If CheckOnline = True Then

            Dim objLicenseService As New Library.Product_Registration.RegisterProduct

            Try
                ' Presets the failure result and message so they remain if no attempt returns
                ' True.
                isValid = False
                ValidateKeyErrrorMessage = "Unable to validate the key online. Your system must be connected to the Internet to validate the license key"

                ' Retries only repeat after a False reply; an exception leaves the loop
                ' immediately for the Catch.
                For i As Integer = 1 To 3

                    If objLicenseService.VerifyLicenseKey(thekey) Then
                        ' License key successfully verified!
                        ValidateKeyErrrorMessage = ""
                        isValid = True
                        Exit For
                    End If

                Next

            Catch ex As Exception
                isValid = False
                ValidateKeyErrrorMessage = "Unable to validate the key"
            End Try
        End If

        Return isValid

    End Function
    ''' <summary>
    ''' Runs the same local checks, then makes one service call. A rejected key gives False with
    ''' ValidatedOnline True. An unreachable service gives False with ValidatedOnline False, so
    ''' callers can tell the two apart.
    ''' </summary>
    Public Function ValidateKeyOnline(ByVal thekey As String) As Boolean

        Dim isValid As Boolean = True
        ValidateKeyErrrorMessage = ""

        If thekey.Length <> 25 Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and try again"
            Return False
        End If

        If Not CheckMatch(thekey, 1, 22) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 7, 23) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 13, 24) Then
            isValid = False
        End If

        If Not CheckMatch(thekey, 19, 25) Then
            isValid = False
        End If

        If Not CheckLicenseLetter(thekey, 6, "D", False) And Not CheckLicenseLetter(thekey, 6, "p", False) And Not CheckLicenseLetter(thekey, 6, "m", False) Then
            isValid = False
        End If


        If CheckLicenseDigit(thekey, 12) = True Then
            isValid = False
        End If


        If Not isValid Then
            ValidateKeyErrrorMessage = "An invalid key was entered. Please check carefully and re-enter the License Key again"
            Return isValid
        End If

        ValidatedLocally = True

        Dim objLicenseService As New Library.Product_Registration.RegisterProduct
        ' Sends the request through the system's default proxy settings.
        objLicenseService.Proxy = System.Net.WebProxy.GetDefaultProxy()

        Try
            isValid = True
            ValidateKeyErrrorMessage = ""
            If Not objLicenseService.VerifyLicenseKey(thekey) Then
                ValidateKeyErrrorMessage = "The licenese key you entered failed the online verification."
                isValid = False
            End If
            ValidatedOnline = True
        Catch ex As Exception
            isValid = False
            ValidatedOnline = False
            ValidateKeyErrrorMessage = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
        End Try

        objLicenseService = Nothing

        GC.Collect()

        Return isValid

    End Function



    ''' <summary>
    ''' Compares one character of the key with Character, using ToUpper on both sides when
    ''' CaseSensitive is False.
    ''' </summary>
    Private Function CheckLicenseLetter(ByVal LicenseKey As String, ByVal Index As Integer, ByVal Character As String, ByVal CaseSensitive As Boolean) As Boolean

        Dim Result As Boolean = False

        Dim CheckChar As String = Mid(LicenseKey, Index, 1)

        If CaseSensitive Then
            If CheckChar = Character Then Result = True
        Else
            If CheckChar.ToUpper = Character.ToUpper Then Result = True
        End If

        Return Result

    End Function
    ''' <summary>
    ''' Returns True when the character at Index is found in the digit string; InStr returns 0 when
    ''' it is absent.
    ''' </summary>
    Private Function CheckLicenseDigit(ByVal LicenseKey As String, ByVal Index As Integer) As Boolean

        Dim Result As Boolean = False

        Dim CheckChar As String = Mid(LicenseKey, Index, 1)

        If InStr("0123456789", CheckChar) <> 0 Then Result = True

        Return Result

    End Function
    ''' <summary>
    ''' True when the single characters at the two 1-based positions are equal under the = operator.
    ''' </summary>
    Private Function CheckMatch(ByVal theStr As String, ByVal Index1 As Integer, ByVal Index2 As Integer) As Boolean
        Dim check1 As String = Mid(theStr, Index1, 1)
        Dim check2 As String = Mid(theStr, Index2, 1)
        Dim Result As Boolean = False
        If check1 = check2 Then Result = True
        Return Result
    End Function
    Public Sub Set_License_Info(ByVal SavedInstallationdate As Date, ByVal SavedState As LicenseStatus, ByVal SavedKey As String, ByVal theUnique_ID As String)
        State = SavedState
        InstallationDate = SavedInstallationdate
        Key = SavedKey
        Unique_ID = theUnique_ID
    End Sub
    ''' <summary>
    ''' Decrypts each stored value; unknown state text becomes Evaluation through StateString. Only
    ''' the date step is guarded: an unparseable date falls back to Now, which restarts the
    ''' evaluation clock. A failure decrypting state, key or id reaches the caller.
    ''' </summary>
    Public Sub Set_License_Encrypted_Info(ByVal EncryptedInstallationdate As String, ByVal EncryptedState As String, ByVal EncryptedKey As String, ByVal Encrypted_Unique_ID As String)


        Dim SavedState As String = Decrypt(EncryptedState)

        State = StateString(SavedState)

        Key = Decrypt(EncryptedKey)
        Unique_ID = Decrypt(Encrypted_Unique_ID)
        Try
            InstallationDate = CDate(Decrypt(EncryptedInstallationdate))
        Catch ex As Exception
            InstallationDate = Now

        End Try
    End Sub

    ''' <summary>
    ''' Non-numeric decrypted text counts as one use.
    ''' </summary>
    Public Sub Set_License_Encrypted_Uses(ByVal Encrypted_Count As String)

        Dim CountStr As String = Decrypt(Encrypted_Count)

        If IsNumeric(CountStr) Then
            Trial_Uses_Count = CInt(CountStr)
        Else
            Trial_Uses_Count = 1
        End If

    End Sub
    ''' <summary>
    ''' For example, a count of 12 leaves 38; the result goes negative once the count exceeds 50.
    ''' </summary>
    Public Function Trial_Uses_Left() As Integer
        Return Trial_Use_Max - Trial_Uses_Count
    End Function
    ''' <summary>
    ''' Matching is exact, and any other text maps to Evaluation.
    ''' </summary>
    Public Function StateString(ByVal theState As String) As LicenseStatus
        Select Case theState
            Case "Evaluation"
                Return LicenseStatus.Evaluation
            Case "Expired"
                Return LicenseStatus.Expired
            Case "Licensed"
                Return LicenseStatus.Licensed
            Case "Registered"
                Return LicenseStatus.Registered
            Case Else
                Return LicenseStatus.Evaluation

        End Select
    End Function
    ''' <summary>
    ''' Uses WMI Win32_Processor for the machine id. Any exception during the query falls back to
    ''' the machine name.
    ''' </summary>
    Public Function Generate_Unique_ID() As String
        Dim Result As String = ""
        Try
            Dim _ProcessorInfo As New System.Management.ManagementClass("Win32_Processor")
            Dim oProcessors As System.Management.ManagementObjectCollection = _ProcessorInfo.GetInstances

            For Each oProcessor As System.Management.ManagementObject In oProcessors

                ' Keeps the first non-empty ProcessorId found, so later processors are ignored.
                If Result.Length = 0 Then
                    Result = oProcessor.Properties("ProcessorId").Value.ToString
                End If

            Next

        Catch
            Result = System.Environment.MachineName
        End Try

        Return Result

    End Function
    ''' <summary>
    ''' Decides status in priority order. A non-empty key plus a matching machine id gives Licensed,
    ''' regardless of date or count. Otherwise a stored Expired stays Expired, and a count over the
    ''' maximum expires. Within the period, it counts a use and keeps Registered or returns
    ''' Evaluation. Anything else is Expired.
    ''' </summary>
    Public Function GetLicenseState(ByVal theLicenseKey As String, ByVal theInstallDate As Date, ByVal theLicenseState As LicenseStatus) As LicenseStatus


        If theLicenseKey.Length > 0 Then
            If Generate_Unique_ID() = Unique_ID Then
                Return LicenseStatus.Licensed
            End If
        End If

        If theLicenseState = LicenseStatus.Expired Then
            Return LicenseStatus.Expired
        End If

        If Trial_Uses_Count > Licenser.Trial_Use_Max Then
            Return LicenseStatus.Expired
        End If

        If IsWithinEvalPeriod() Then
            ' Every in-period call counts as one use and is followed immediately by SaveSettings.
            Trial_Uses_Count += 1
            common.g.Settings.SaveSettings()
            If theLicenseState = LicenseStatus.Registered Then
                Return LicenseStatus.Registered
            Else
                Return LicenseStatus.Evaluation
            End If
        End If

        Return LicenseStatus.Expired

    End Function
    ''' <summary>
    ''' Whole minutes since installation divided by 1440; for example, 36 hours gives 2160 / 1440 =
    ''' 1.5. A future installation date gives a negative value.
    ''' </summary>
    Public Function ElapsedDays() As Double

        Dim elMin As Integer = CInt(DateDiff(DateInterval.Minute, InstallationDate, Now()))

        Dim Result As Double = elMin / (24 * 60)
        Return Result

    End Function
    Public Function ElapsedDaysHoursMinutes() As String
        Dim elMin As Long = DateDiff(DateInterval.Minute, InstallationDate, Now())


        Dim Result As String = CStr(MinutesToNiceString(elMin))

        Return Result

    End Function
    ''' <summary>
    ''' Remaining minutes are 10080 minus elapsed minutes; for example, 3000 elapsed leaves 7080,
    ''' shown as "4 days, 22 hours".
    ''' </summary>
    Public Function EvalDaysHoursMinutesLeft() As String

        If Not IsWithinEvalPeriod() Then Return "Evaluation period has expired"

        Dim elMin As Long = DateDiff(DateInterval.Minute, InstallationDate, Now())
        Dim demoPeriodMin As Long = demoPeriod * 24 * 60
        Dim Result As String = CStr(MinutesToNiceString(demoPeriodMin - elMin))

        Return Result

    End Function
    Public Function IsWithinEvalPeriod() As Boolean
        Dim Result As Boolean = False

        Dim elapsed As Double = ElapsedDays()
        ' The range is inclusive at both ends, so a negative elapsed value from a future date
        ' counts as outside the period.
        If elapsed >= 0 And elapsed <= demoPeriod Then
            Result = True
        End If

        Return Result

    End Function
    Public Function ExpirationDateTime() As DateTime

        Return DateAdd(DateInterval.Day, demoPeriod, InstallationDate)

    End Function
    ''' <summary>
    ''' Turns text into UTF-8 bytes, transforms them with the shared TripleDES key and IV, and
    ''' returns Base64 text; Decrypt reverses each step.
    ''' </summary>
    Public Function Encrypt(ByVal text As String) As String

        Dim inputBytes As Byte() = m_utf8.GetBytes(text)
        Dim outputBytes As Byte() = Transform(inputBytes, m_des.CreateEncryptor(m_key, m_iv))

        Return Convert.ToBase64String(outputBytes)


    End Function

    Public Function Decrypt(ByVal text As String) As String
        ' Text that is not valid Base64 throws here, before any decryption.
        Dim inputBytes As Byte() = Convert.FromBase64String(text)
        Dim outputBytes As Byte() = Transform(inputBytes, m_des.CreateDecryptor(m_key, m_iv))

        Return m_utf8.GetString(outputBytes)
    End Function


    ''' <summary>
    ''' Values below 1 and exactly 1 return fixed phrases. Otherwise minutes are split into days of
    ''' 1440 and hours of 60, and the remainder stays as minutes. For example, 1505 becomes 1 day,
    ''' then 65 leaves 1 hour, then 5 minutes: "1 day, 1 hour and 5 minutes".
    ''' </summary>
    Private Function MinutesToNiceString(ByVal theElapsedMinutes As Long) As Object

        Select Case theElapsedMinutes
            Case Is < 1
                Return "No elapsed time"
            Case 1
                Return "One minute"
        End Select

        Dim vDay As Long = CLng(Int(theElapsedMinutes / (24 * 60)))
        theElapsedMinutes = theElapsedMinutes - (vDay * 24 * 60)

        Dim vHours As Long = CLng(Int(theElapsedMinutes / 60))
        theElapsedMinutes = theElapsedMinutes - (vHours * 60)

        Dim Result As String = ""
        If vDay > 0 Then
            If vDay = 1 Then
                Result = vDay.ToString & " day"
            Else
                Result = vDay.ToString & " days"
            End If

        End If

        If vHours > 0 Then

            If Result.Length > 0 Then
                If vHours = 1 Then
                    Result = Result & ", " & vHours.ToString & " hour"
                Else
                    Result = Result & ", " & vHours.ToString & " hours"
                End If
            Else
                Result = vHours.ToString & " hours"
            End If


        End If

        If theElapsedMinutes > 0 Then

            If Result.Length > 0 Then
                If theElapsedMinutes = 1 Then
                    Result = Result & " and " & theElapsedMinutes & " minute"
                Else
                    Result = Result & " and " & theElapsedMinutes & " minutes"
                End If
            Else

                Result = theElapsedMinutes & " minutes"
            End If

        End If


        Return Result

    End Function

    ''' <summary>
    ''' Pushes the whole input through a CryptoStream into memory and copies the buffered bytes into
    ''' a new array. FlushFinalBlock handles the final padded block.
    ''' </summary>
    Private Function Transform(ByVal input() As Byte, ByVal CryptoTransform As ICryptoTransform) As Byte()

        Dim memStream As New MemoryStream
        Dim cryptStream As New CryptoStream(memStream, CryptoTransform, CryptoStreamMode.Write)

        cryptStream.Write(input, 0, input.Length)


        Try
            cryptStream.FlushFinalBlock()
        Catch ex As Exception

        End Try

        ' Writing leaves the position at the end, so it is rewound before reading the bytes back.
        memStream.Position = 0


        ' The upper bound is Length - 1, so the array holds exactly Length bytes, and it is empty
        ' when nothing was written.
        Dim result(CType(memStream.Length - 1, Integer)) As Byte
        memStream.Read(result, 0, result.Length)

        Try
            memStream.Close()
            cryptStream.Close()
        Catch ex As Exception

        End Try


        Return result

    End Function

End Class

End Namespace
