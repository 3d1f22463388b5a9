Imports TouchlessLib
Imports System.Management
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Security.Cryptography
''' <summary>
''' Builds a machine fingerprint from motherboard serials, processor IDs, fixed-drive volume serials
''' and a date one year ahead, and checks stored license data against it. LicenseCode wraps Rijndael
''' encryption (256-bit key and block, CBC, zero padding, Base64). The same routine decodes stored
''' license fields and derives the expected activation code. checkLicense reads the c, s and o
''' values from license_data_file and compares the decoded expiry with today. It then updates the
''' trial dates in INI_File, sets dMbetura and returns a status dictionary. validateLicense encrypts
''' the fingerprint twice and compares its MD5 hex digest with the entered code.
''' </summary>
Module Module_License


    ''' <summary>
    ''' Days left in the trial. checkLicense sets it to 15 minus the days since the stored start
    ''' date, or to -2 when the clock is earlier than the last stored date. A value from 0 to 15 is
    ''' reported as an active trial.
    ''' </summary>
    Public dMbetura As Integer = 15

    ''' <summary>
    ''' Set once, on first access to the module, so the date part is fixed for the rest of the
    ''' process. The parts are joined with hyphens, and checkLicense relies on this when it reads
    ''' the fourth part as a date.
    ''' </summary>
    Public system_fingerprint_id As Object = SystemSerialNumber() + "-" + CpuId() + "-" + MachineSignature() + "-" & getTodayDate()

    ''' <summary>
    ''' Only "encode" encrypts; any other operation string decrypts. Both the key and the IV are
    ''' turned into ASCII bytes, and a 256-bit key and block need exactly 32 bytes each.
    ''' </summary>
    Function LicenseCode(ByVal operation As String, ByVal sTextVal As String)
        Dim key As String = "LICENSE_KEY_PLACEHOLDER_32CHARS_"
        Dim iv As String = "LICENSE_IV_PLACEHOLDER_32CHARS__"
        Dim ret As String = ""
        Dim output As String = ""

        If operation = "encode" Then
            ret = EncryptRJ256(key, iv, sTextVal)
            Return ret
        Else
            output = DecryptRJ256(key, iv, sTextVal)
            Return output
        End If
    End Function

    ''' <summary>
    ''' Reverses EncryptRJ256. The returned string still holds the buffer's trailing zero bytes as
    ''' NUL characters, because zero padding is not stripped.
    ''' </summary>
    Function DecryptRJ256(ByVal prm_key As String, ByVal prm_iv As String, ByVal prm_text_to_decrypt As String)

        Dim base64Encoded As String

        base64Encoded = prm_text_to_decrypt

        ' These settings must match EncryptRJ256 exactly, or the decrypted bytes come out as
        ' garbage.
        Dim rijndaelCipher As New RijndaelManaged()
        rijndaelCipher.Padding = PaddingMode.Zeros
        rijndaelCipher.Mode = CipherMode.CBC
        rijndaelCipher.KeySize = 256
        rijndaelCipher.BlockSize = 256

        Dim key() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_key)
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_iv)

        Dim transform As ICryptoTransform = rijndaelCipher.CreateDecryptor(key, IV)

        Dim encryptedData() As Byte
        Dim plainText() As Byte

        ' Text that is not valid Base64 throws FormatException here. checkLicense turns that into
        ' its "exception" result.
        encryptedData = Convert.FromBase64String(base64Encoded)

        plainText = New Byte(encryptedData.Length) {}

        Dim cryptoStream As New System.Security.Cryptography.CryptoStream(New MemoryStream(encryptedData), transform, CryptoStreamMode.Read)

        cryptoStream.Read(plainText, 0, plainText.Length)

        Return System.Text.Encoding.ASCII.GetString(plainText)

    End Function

    ''' <summary>
    ''' Plain text is ASCII-encoded, so any non-ASCII character becomes '?'. It is then zero-padded
    ''' to whole 32-byte blocks. For example, 40 characters give 64 cipher bytes and 88 Base64
    ''' characters.
    ''' </summary>
    Public Function EncryptRJ256(ByVal prm_key As String, ByVal prm_iv As String, ByVal prm_text_to_encrypt As String)
        Dim base64Encoded As String

        base64Encoded = prm_text_to_encrypt

        Dim rijndaelCipher As New RijndaelManaged()
        rijndaelCipher.Padding = PaddingMode.Zeros
        rijndaelCipher.Mode = CipherMode.CBC
        rijndaelCipher.KeySize = 256
        rijndaelCipher.BlockSize = 256

        Dim key() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_key)
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_iv)

        Dim transform As ICryptoTransform = rijndaelCipher.CreateEncryptor(key, IV)

        Dim cipherText() As Byte


        Dim cryptoStream As CryptoStream
        Dim encryptionStream As MemoryStream = New MemoryStream()

        cryptoStream = New CryptoStream(encryptionStream, transform, CryptoStreamMode.Write)

        Dim plainTextBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(base64Encoded)

        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
        ' Writes the final zero-padded block. Without this call, the last partial block would be
        ' left out of encryptionStream.
        cryptoStream.FlushFinalBlock()

        cipherText = encryptionStream.ToArray()

        Return System.Convert.ToBase64String(cipherText)

    End Function

    ''' <summary>
    ''' Returns the date one year from now, formatted as yyyy.MM.dd. It is used as the date part of
    ''' system_fingerprint_id.
    ''' </summary>
    Public Function getTodayDate()
        Dim currentDate As Date = Date.Now
        Dim currentDatePlus1Year = currentDate.AddYears(1)
        Dim fromDate As String = currentDatePlus1Year.ToString("yyyy.MM.dd")
        Return fromDate
    End Function

    ''' <summary>
    ''' Looks up a Win32_LogicalDisk instance by a device ID such as "C:" and returns its volume
    ''' serial number as text.
    ''' </summary>
    Public Function RoamingAppDataSN(ByVal RoamingAppDataLetter As String) As String
        Dim disk As ManagementObject
        disk = New ManagementObject( _
            String.Format("Win32_Logicaldisk='{0}'", _
                      RoamingAppDataLetter))
        Dim RoamingAppDataName As String
        RoamingAppDataName = disk.Properties("VolumeName").Value.ToString()
        Dim serialNumber As String
        serialNumber = disk.Properties("VolumeSerialnumber").Value.ToString()
        Return serialNumber

    End Function

    ''' <summary>
    ''' Joins the SerialNumber of every Win32_BaseBoard instance, then drops the first two
    ''' characters. It returns an empty string when there is no serial.
    ''' </summary>
    Private Function SystemSerialNumber() As String
        Dim wmi As Object
        Dim results As Object
        Dim result As Object
        wmi = GetObject("WinMgmts:")
        Dim serial As String = ""

        results = wmi.InstancesOf("Win32_BaseBoard")

        For Each result In results
            serial &= result.SerialNumber
        Next

        If serial.Length > 0 Then
            serial = serial.Substring(2)
        End If

        Return serial

    End Function

    ''' <summary>
    ''' Builds the same kind of value from the ProcessorId of each Win32_Processor on the local
    ''' machine ("."), also dropping the first two characters.
    ''' </summary>
    Private Function CpuId() As String
        Dim computer As String = "."
        Dim wmi As Object
        Dim results As Object
        Dim result As Object

        wmi = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & computer & "\root\cimv2")
        results = wmi.ExecQuery("Select * from Win32_Processor")

        Dim id As String = ""

        For Each result In results
            id &= result.ProcessorId
        Next

        If id.Length > 0 Then
            id = id.Substring(2)
        End If

        Return id

    End Function

    ''' <summary>
    ''' Cache for MachineSignature, so drives are enumerated only once per process.
    ''' </summary>
    Private msig As String = Nothing

    Function MachineSignature() As String
        If msig Is Nothing Then
            Dim q As New List(Of String)
            For Each d As DriveInfo In DriveInfo.GetDrives
                ' Only fixed drives that are ready count, so removable media and network drives
                ' never change the signature.
                If d.DriveType = DriveType.Fixed AndAlso d.IsReady Then
                    ' Left(d.Name, 2) turns "C:\" into "C:", the key form Win32_LogicalDisk
                    ' expects. Serials are concatenated in the order GetDrives returns.
                    q.Add(RoamingAppDataSN(Left(d.Name, 2)))
                End If
            Next
            msig = String.Join("", q.ToArray)
        End If
        Return msig
    End Function

    Function Md5FromString(ByVal Source As String) As String
        ' A string builder for the return string
        Dim sb As New StringBuilder

        ' Make sure there is a string to digest
        If String.IsNullOrEmpty(Source) Then
            ' An empty string is rejected here as well as Nothing.
            Throw New ArgumentNullException
        End If

        ' Get the bytes of the source
        Dim bytes() As Byte = System.Text.Encoding.Default.GetBytes(Source)

        ' Calculate the md5 hash
        bytes = MD5.Create.ComputeHash(bytes)

        ' Convert the byte array to string
        For i As Integer = 0 To bytes.Length - 1
            ' "x2" means convert to string as a hexidecimal byte with two digits
            sb.Append(bytes(i).ToString("x2"))
        Next

        ' Return the converted string
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Each path returns a dictionary with the keys valid, trial, message, type and dateBack.
    ''' </summary>
    Public Function checkLicense() As Dictionary(Of String, String)
        Dim license_is_valid As New Dictionary(Of String, String)

        ' All three stored values must be non-empty. Otherwise the result carries the futKod
        ' message. Because And does not short-circuit, all three reads always happen.
        If (license_data_file.GetString("data", "c", "") <> "" And license_data_file.GetString("data", "s", "") <> "" And license_data_file.GetString("data", "o", "") <> "") Then
            Dim licenseStr As String
            Dim datePr As Date
            Dim lastOpen As String

            Try
                licenseStr = LicenseCode("decode", license_data_file.GetString("data", "c", ""))
                ' words(3) is the date part only if none of the first three fingerprint parts
                ' contains a hyphen.
                Dim words As String() = licenseStr.Split(New Char() {"-"c})
                datePr = Date.Parse(words(3))
                ' If any of the decoded s or o values fails to parse, the outer Catch is reached.
                lastOpen = Date.Parse(LicenseCode("decode", license_data_file.GetString("data", "s", "")))
                Dim lastOpenPlus15 As String = Date.Parse(LicenseCode("decode", license_data_file.GetString("data", "s", ""))).AddDays(15)
                Dim dateOfInstall As String = Date.Parse(LicenseCode("decode", license_data_file.GetString("data", "o", "")))

                ' Formatting and then parsing the date drops the time of day. Comparisons with
                ' datePr are therefore by day, and a license dated today still passes.
                Dim currentDate As Date = Date.Parse(Date.Now.ToString("yyyy.MM.dd"))

                If (currentDate > datePr) Then
                    license_is_valid.Add("valid", False)
                    license_is_valid.Add("trial", -1)
                    license_is_valid.Add("message", blejLicense)
                    license_is_valid.Add("type", "error")
                    license_is_valid.Add("dateBack", False)
                    Return license_is_valid
                End If

                ' This Try has an empty Catch. Any failure in the trial bookkeeping, such as an
                ' unparseable INI date, leaves dMbetura at its previous value.
                Try

                    Dim dateHapje As String = INI_File.GetString("Trial", "dateHapje", "(none)")
                    Dim dateSkadimi As String = INI_File.GetString("Trial", "dateSkadimi", "(none)")

                    ' The value "0" marks a first run: both the start and last-seen dates are set
                    ' to today. A missing key yields "(none)" instead, so CDate fails below and
                    ' the inner Catch skips the block.
                    If dateHapje = "0" Then
                        INI_File.WriteString("Trial", "dateHapje", Date.Now.ToString("yyyy.MM.dd"))
                        INI_File.WriteString("Trial", "dateSkadimi", Date.Now.ToString("yyyy.MM.dd"))
                    Else
                        Dim hapje As Date = CDate(dateHapje)
                        Dim skadimi As Date = CDate(dateSkadimi)
                        Dim diff As TimeSpan = Date.Now.Subtract(skadimi)
                        ' Assigning the Double to an Integer rounds it. For example, a last-seen
                        ' date of today at midnight, checked at 10:00, gives 0.42, which rounds to
                        ' 0, so this does not count as a clock set back.
                        Dim diffnow As Integer = diff.TotalDays

                        ' The clock is not behind the last-seen date. Today is recorded, and the
                        ' trial is measured from the start date. For example, a start 10 days ago
                        ' gives dMbetura = 5.
                        If diffnow >= 0 Then
                            Dim hapjeEratit As TimeSpan = Date.Now.Subtract(hapje)
                            Dim dates As Integer = hapjeEratit.TotalDays

                            INI_File.WriteString("Trial", "dateSkadimi", Date.Now.ToString("yyyy.MM.dd"))
                            ' Past 15 days, only the License form's skip button is disabled and
                            ' dMbetura keeps its old value.
                            If dates > 15 Then
                                License.btnSkip.Enabled = False
                            Else
                                dMbetura = (15 - dates)
                                INI_File.WriteString("Trial", "dateSkadimi", Date.Now.ToString("yyyy.MM.dd"))
                            End If
                        Else
                            ' -2 flags a clock set back. It is outside the 0 to 15 range below, so
                            ' the result reports trial -1.
                            dMbetura = -2
                            License.lblDiteTeMbetura.Location = New System.Drawing.Point(15, 250)
                            License.lblDiteTeMbetura.Text = "Computer date was changed and set back in time. " + Chr(13) + Chr(10) + "Please fix it or buy."
                            License.btnSkip.Enabled = False
                        End If

                    End If
                Catch
                End Try

                ' Both branches use the skadimProve message. Only the trial value differs: the
                ' remaining days, or -1 when the value is outside 0 to 15.
                If (dMbetura >= 0 And dMbetura < 16) Then
                    license_is_valid.Add("valid", False)
                    license_is_valid.Add("trial", dMbetura)
                    license_is_valid.Add("message", skadimProve)
                    license_is_valid.Add("type", "error")
                    license_is_valid.Add("dateBack", False)
                    Return license_is_valid
                Else
                    license_is_valid.Add("valid", False)
                    license_is_valid.Add("trial", -1)
                    license_is_valid.Add("message", skadimProve)
                    license_is_valid.Add("type", "error")
                    license_is_valid.Add("dateBack", False)
                    Return license_is_valid
                End If

            Catch ex As Exception
                ' Any exception during decoding or date parsing ends up here, with the type set to
                ' "exception".
                license_is_valid.Add("valid", False)
                license_is_valid.Add("trial", -1)
                license_is_valid.Add("message", "An unexpected error occurred or your License is invalid")
                license_is_valid.Add("type", "exception")
                license_is_valid.Add("dateBack", False)
                Return license_is_valid
            End Try
        Else
            license_is_valid.Add("valid", False)
            license_is_valid.Add("trial", -1)
            license_is_valid.Add("message", futKod)
            license_is_valid.Add("type", "error")
            license_is_valid.Add("dateBack", False)
            Return license_is_valid
        End If

    End Function

    ''' <summary>
    ''' The fingerprint is encrypted, and that Base64 output is encrypted again. The MD5 lower-case
    ''' hex digest of the result must equal strCode, compared case-sensitively. Because the
    ''' fingerprint includes a date, the expected code depends on the day the module was loaded.
    ''' </summary>
    Function validateLicense(ByVal strCode As String)

        Dim decoded As String = LicenseCode("encode", system_fingerprint_id)

        Dim encoded As String = LicenseCode("encode", decoded)

        If (strCode.Equals(Md5FromString(encoded.ToString()))) Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
