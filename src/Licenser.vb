Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Management
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Friend Class Licenser

    'holds basic variables for registration and key validation
    Friend State As LicenseStatus
    Friend InstallationDate As Date
    Friend Key As String = ""
    Friend Unique_ID As String = ""


    Private demoPeriod As Integer = 7 'days
    Private m_des As New TripleDESCryptoServiceProvider
    Private m_utf8 As New UTF8Encoding
    Private m_key As Byte() = New Byte(23) {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, _
                                           17, 18, 19, 20, 21, 22, 23, 24}
    Private m_iv As Byte() = New Byte(7) {8, 7, 6, 5, 4, 3, 2, 1}

    'holds license details
    Friend DownloadSite As String = ""
    Friend LeadSource As String = ""
    Friend LicenseConfirmed As Boolean = False
    Friend ValidatedLocally As Boolean = False
    Friend ValidatedOnline As Boolean = False
    Friend ValidateKeyErrrorMessage As String = ""

    'public enumeration that defines possible states of the application's license state
    Public Enum LicenseStatus
        Licensed
        Evaluation
        Registered
        Expired
    End Enum
    Friend Function ValidateKey(ByVal thekey As String) As Boolean
        'this function provides a stringent check on the license key
        Dim code As Boolean = True
        Dim loopcount As Integer
        ValidateKeyErrrorMessage = ""
        'check length
        If thekey.Length <> 25 Then
            ValidateKeyErrrorMessage = "An invalid key was entered. " & _
                                       "Please check carefully and try again"
            Return False
        End If
        'do the character match tests
        'Check key character groups
        If Not CheckMatch(thekey, 1, 22) Then code = False
        If Not CheckMatch(thekey, 7, 23) Then code = False
        If Not CheckMatch(thekey, 13, 24) Then code = False
        If Not CheckMatch(thekey, 19, 25) Then code = False
        'check other key characters
        If Not CheckLicenseLetter(thekey, 6, "D", False) And Not _
                CheckLicenseLetter(thekey, 6, "p", False) And Not _
                CheckLicenseLetter(thekey, 6, "m", False) Then
            code = False
        End If
        If CheckLicenseDigit(thekey, 12) Then
            code = False
        End If
        'if any failures up to this point, exit
        If Not code Then
            ValidateKeyErrrorMessage = "An invalid key was entered. " & _
                                       "Please check carefully and try again"
            Return code
        End If
        'end of matching character checks

        'try to validate the key online
        Dim aregObj As New Product_Registration.Register
        Try
            code = False
            ValidateKeyErrrorMessage = _
                "Unable to validate the key online. Your system " & _
                "must be connected to the Internet to validate the license key"
            'the following for loop gives the web server three chances to respond
            For loopcount = 1 To 3
                If aregObj.VerifyLicenseKey(thekey) Then
                    ValidateKeyErrrorMessage = ""
                    code = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            code = False
            ValidateKeyErrrorMessage = "Unable to validate the key"
        End Try
        'return the result (successful or not)
        Return code
        'end of main function
    End Function
    Friend Function ValidateKeyOnline(ByVal thekey As String) As Boolean
        'this function provides a stringent check on the license key
        Dim code As Boolean = True
        ValidateKeyErrrorMessage = ""
        'check length
        If thekey.Length <> 25 Then
            ValidateKeyErrrorMessage = "An invalid key was entered. " & _
                                                   "Please check carefully and try again"
            Return False
        End If
        'do the character match tests
        'Check key character groups
        If Not CheckMatch(thekey, 1, 22) Then code = False
        If Not CheckMatch(thekey, 7, 23) Then code = False
        If Not CheckMatch(thekey, 13, 24) Then code = False
        If Not CheckMatch(thekey, 19, 25) Then code = False
        'check other key characters
        If Not CheckLicenseLetter(thekey, 6, "D", False) And Not _
                CheckLicenseLetter(thekey, 6, "p", False) And Not _
                CheckLicenseLetter(thekey, 6, "m", False) Then
            code = False
        End If
        If CheckLicenseDigit(thekey, 12) Then
            code = False
        End If
        'if any failures up to this point, exit
        If Not code Then
            ValidateKeyErrrorMessage = "An invalid key was entered. " & _
                                       "Please check carefully and re-enter the " & _
                                       "License Key again"
            Return code
        End If
        'end of matching character checks

        ValidatedLocally = True

        'now check the key through the Internet
        Dim aregObj As New Product_Registration.Register
        aregObj.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Try
            code = True
            ValidateKeyErrrorMessage = ""
            If Not aregObj.VerifyLicenseKey(thekey) Then
                ValidateKeyErrrorMessage = "The licenese key you entered " & _
                                           "failed the online verification."
                code = False
            End If
            ValidatedOnline = True
        Catch ex As Exception
            code = False
            ValidatedOnline = False
            ValidateKeyErrrorMessage = "Unable to connect to through the Internet. " & _
                "A security program - like a personal or corporate firewall - may be " & _
                "preventing access."
        End Try
        aregObj = Nothing
        System.GC.Collect()
        'return the result (successful or not)
        Return code
        'end of main function
    End Function
    Private Function CheckLicenseLetter(ByVal LicenseKey As String, ByVal Index As Integer, ByVal Character As String, ByVal CaseSensitive As Boolean) As Boolean
        Dim extractedChar As String = Mid(LicenseKey, Index, 1)
        If CaseSensitive Then
            If StrComp(extractedChar, Character, CompareMethod.Binary) = 0 Then
                Return True
            End If
        Else
            If StrComp(extractedChar.ToUpper, Character.ToUpper, CompareMethod.Binary) = 0 Then
                Return True
            End If
        End If
    End Function
    Private Function CheckLicenseDigit(ByVal LicenseKey As String, ByVal Index As Integer) As Boolean
        Dim extractedChar As String = Mid(LicenseKey, Index, 1)
        If InStr("0123456789", extractedChar) Then
            Return True
        End If
    End Function
    Private Function CheckMatch(ByVal theStr As String, _
                                ByVal Index1 As Integer, _
                                ByVal Index2 As Integer) As Boolean
        Dim chr1 As String = Mid(theStr, Index1, 1)
        Dim chr2 As String = Mid(theStr, Index2, 1)
        Dim match As Boolean = False
        If StrComp(chr1, chr2, CompareMethod.Binary) = 0 Then match = True
        Return match
        'end of function
    End Function
    Friend Sub Set_License_Info(ByVal SavedInstallationdate As DateTime, _
                                ByVal SavedState As LicenseStatus, _
                                ByVal SavedKey As String, _
                                ByVal theUnique_ID As String)
        State = SavedState
        InstallationDate = SavedInstallationdate
        Key = SavedKey
        Unique_ID = theUnique_ID
    End Sub
    Friend Sub Set_License_Encrypted_Info(ByVal EncryptedInstallationdate As String, _
                                          ByVal EncryptedState As String, _
                                          ByVal EncryptedKey As String, _
                                          ByVal Encrypted_Unique_ID As String)
        Dim theState As String = Decrypt(EncryptedState)
        State = StateString(theState)
        Key = Decrypt(EncryptedKey)
        Unique_ID = Decrypt(Encrypted_Unique_ID)
        Try
            InstallationDate = CDate(Decrypt(EncryptedInstallationdate))
        Catch ex As Exception
            ' An unreadable installation date ends the trial; it does not start a new one.
            InstallationDate = Date.MinValue
        End Try
    End Sub
    Friend Function StateString(ByVal theState As String) As LicenseStatus
        'extract the corresponding codes used for the internal State string variable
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
    Friend Function Generate_Unique_ID() As String
        'used to generate the Computer's Processor Id to uniquely 
        'identify it and provide the basis for the License key
        Dim res As String = ""
        Try
            'try first to get processor id
            Dim cls As New ManagementClass("Win32_Processor")
            Dim pc As ManagementObjectCollection = cls.GetInstances()
            For Each cp As ManagementObject In pc
                If res.Length = 0 Then
                    res = cp.Properties("ProcessorId").Value.ToString
                End If
            Next
        Catch ex As Exception
            res = System.Environment.MachineName
        End Try
        Return res
    End Function
    Friend Function GetLicenseState(ByVal theLicenseKey As String, _
                             ByVal theInstallDate As Date, _
                             ByVal theLicenseState As LicenseStatus) As LicenseStatus

        'check for the presence of a valid license key
        If theLicenseKey.Length > 0 Then
            'how can you be sure the State is indeed 'licensed'. 
            'Doublecheck by generating the Unique_ID
            'and verifying that this id matches the one saved in state file
            If Generate_Unique_ID() = Unique_ID Then
                Return LicenseStatus.Licensed
            End If
        End If
        'if no license possible, check if the license has expired
        If theLicenseState = LicenseStatus.Expired Then
            Return LicenseStatus.Expired
        End If
        'check if the evaluation period expired
        If IsWithinEvalPeriod() Then
            'if not expired (still within the evaluation period)
            If theLicenseState = LicenseStatus.Registered Then
                Return LicenseStatus.Registered
            Else
                Return LicenseStatus.Evaluation
            End If
        Else
            'if evaluation period has expired ...
            Return LicenseStatus.Expired
        End If
        'end of GetLicenseState()
    End Function
    Friend Function ElapsedDays() As Double
        'returns the elapsed number of days since the initial installation of the application
        Dim elapsedMinutes As Integer = DateDiff(DateInterval.Minute, Me.InstallationDate, System.DateTime.Now)
        Dim theElapsedDays As Double = elapsedMinutes / (24 * 60)
        Return theElapsedDays
    End Function
    Friend Function ElapsedDaysHoursMinutes() As String
        'returns a string buffer which describes the number of days, hours & minutes since 
        'the initial installation of the application
        Dim elapsedMinutes As Long = DateDiff(DateInterval.Minute, Me.InstallationDate, System.DateTime.Now)
        Return MinutesToNiceString(elapsedMinutes)
    End Function
    Friend Function EvalDaysHoursMinutesLeft() As String
        'returns the number of days, hours & minutes left in the evaluation period

        'first check that the system is still within the evaluation period
        'otherwise, numbers might not be accurate
        If Not IsWithinEvalPeriod() Then
            Return "Evaluation period has expired"
        End If

        Dim elapsedMinutes As Long = DateDiff(DateInterval.Minute, Me.InstallationDate, System.DateTime.Now)
        Dim perioMinutes As Long = demoPeriod * 24 * 60
        Dim remainingMinutes As String = _
            MinutesToNiceString(perioMinutes - elapsedMinutes)
        Return remainingMinutes
        'end of EvalDaysHoursMinutesLeft()
    End Function
    Friend Function IsWithinEvalPeriod() As Boolean
        'check if application is within the evaluation window
        Dim ElapsedDays As Double
        Dim withinEval As Boolean = False
        ElapsedDays = Me.ElapsedDays()
        If ElapsedDays >= 0 And ElapsedDays <= demoPeriod Then
            'dirty reading of the clock
            withinEval = True
        End If
        Return withinEval
    End Function
    Friend Function ExpirationDateTime() As Date
        Dim expirationdate As Date = DateAdd(DateInterval.Day, demoPeriod, Me.InstallationDate)
        Return expirationdate
    End Function
    Friend Function Encrypt(ByVal text As String) As String
        Dim strBytes As Byte() = m_utf8.GetBytes(text)
        Dim strEncrypted As Byte() = Transform(strBytes, m_des.CreateEncryptor(m_key, m_iv))
        Return Convert.ToBase64String(strEncrypted)
    End Function
    Friend Function Decrypt(ByVal text As String) As String
        Dim strBytes As Byte() = Convert.FromBase64String(text)
        Dim strPlain As Byte() = Transform(strBytes, m_des.CreateDecryptor(m_key, m_iv))
        Return m_utf8.GetString(strPlain)
    End Function
    Private Function MinutesToNiceString(ByVal theElapsedMinutes As Long)
        'given the number of minutes elapsed
        'returns a string buffer which describes the number of days, hours & minutes as a
        'clear narrative on the number of days, hours & minutes since 
        'the initial installation of the application it also could accomodate
        'how many elapsed minutes are left
        'this method is used when determining the amount of time left for the
        'evaluation period
        'or when determining the amount of time elapsed since initial installation
        Dim elapsedMinutes As Long = theElapsedMinutes
        Dim elapsedDays As Long
        Dim elapsedHours As Long
        Dim theDaysHoursMinutes As String
        If elapsedMinutes < 1 Then
            Return "No elapsed time"
        ElseIf elapsedMinutes = 1 Then
            Return "One minute"
        End If
        'minutes to days
        elapsedDays = Int(elapsedMinutes / (24 * 60))
        'subtract days
        elapsedMinutes = elapsedMinutes - (elapsedDays * 24 * 60)
        elapsedHours = Int(elapsedMinutes / 60)
        'subtract hours from elapsed minutes
        elapsedMinutes = (elapsedMinutes - (elapsedHours * 60))
        theDaysHoursMinutes = ""
        If elapsedDays > 0 Then
            If elapsedDays = 1 Then
                theDaysHoursMinutes = elapsedDays.ToString & " day"
            Else
                theDaysHoursMinutes = elapsedDays.ToString & " days"
            End If
        End If
        If elapsedHours > 0 Then
            If theDaysHoursMinutes.Length > 0 Then
                If elapsedHours = 1 Then
                    theDaysHoursMinutes = theDaysHoursMinutes & ", " & elapsedHours.ToString & " hour"
                Else
                    theDaysHoursMinutes = theDaysHoursMinutes & ", " & elapsedHours.ToString & " hours"
                End If
            Else
                If elapsedHours = 1 Then
                    theDaysHoursMinutes = elapsedHours.ToString & " hour"
                Else
                    theDaysHoursMinutes = elapsedHours.ToString & " hours"
                End If
            End If
        End If
        If elapsedMinutes > 0 Then
            If theDaysHoursMinutes.Length > 0 Then
                If elapsedMinutes = 1 Then
                    theDaysHoursMinutes = theDaysHoursMinutes & " and " & CStr(elapsedMinutes) & " minute"
                Else
                    theDaysHoursMinutes = theDaysHoursMinutes & " and " & CStr(elapsedMinutes) & " minutes"
                End If
            Else
                theDaysHoursMinutes = CStr(elapsedMinutes) & " minutes"
            End If
        End If
        Return theDaysHoursMinutes
    End Function
    Private Function Transform(ByVal input As Byte(), _
             ByVal CryptoTransform As ICryptoTransform) As Byte()
        ' create the necessary streams
        Dim memStream As MemoryStream = New MemoryStream()
        Dim cryptStream As CryptoStream = New CryptoStream(memStream, _
                               CryptoTransform, CryptoStreamMode.Write)
        ' transform the bytes as requested
        cryptStream.Write(input, 0, input.Length)
        cryptStream.FlushFinalBlock()
        ' Read the memory stream and convert it back into byte array
        memStream.Position = 0
        Dim Result(CInt(memStream.Length - 1)) As Byte
        memStream.Read(Result, 0, Result.Length)
        ' close and release the streams
        memStream.Close()
        cryptStream.Close()
        ' hand back the transformed buffer
        Return Result
    End Function

End Class
