' Manages the application's license on this installation. It decodes and checks 20-digit license
' and date keys, keeps encrypted license codes, counters and dates in the local database, and
' exchanges seat, customer and notice data through stored procedures on
' DataAccess.CommandConnection. Local values are protected in two ways: EncryptText and
' DecryptText with the shared CipherKey for counters, dates and the installation id, and AesCrypto
' with the pair from ReadMachineKey and ReadUserKey for license codes and paths. All state lives
' in shared fields, so call order matters: ValidateLicenseKey sets the feature mask, IsReady and
' AllowedLevel that later checks read; RunLicenseCheck fills the package and date fields that
' RegisterSeat sends; RefreshLicenseData fills AllowedMachines for IsAuthorizedHost. Most methods
' catch every exception and return an empty string, zero, False or a fixed number, so callers see
' failures only through those values and the messages shown.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

''' <summary>
''' NotInheritable with only Shared members, so the whole license state is process-wide and every
''' caller reads and writes the same fields.
''' </summary>
Public NotInheritable Class LicenseManager

#Region "Variables"

    Public Shared ActivationCode As String
    ''' <summary>
    ''' Set by RunLicenseCheck from BuildSystemMasterKey: a 21-digit signed code, or an empty string
    ''' when the joined parts were not exactly 20 digits long.
    ''' </summary>
    Private Shared SystemMasterKey As String
    ''' <summary>
    ''' Machine and user keys cached by RunLicenseCheck, RegisterSeat and SendLicenseNotice. The
    ''' transfer branches of ReleaseSeat, RefreshSeatData and RefreshLicenseData encrypt with these
    ''' cached values instead of reading the keys again, so one of those three methods has to have
    ''' run earlier in the session.
    ''' </summary>
    Private Shared CachedMachineKey As String
    Private Shared CachedUserKey As String
    ''' <summary>
    ''' Result of the package count query in RunLicenseCheck, or 0 when no package string is stored;
    ''' zero sends RunLicenseCheck to RegisterSeat, which passes the value on as a SmallInt.
    ''' </summary>
    Private Shared PackageCount As Integer
    ''' <summary>
    ''' Decrypted license code that RegisterSeat sends as its seven-character input; empty when
    ''' nothing is stored.
    ''' </summary>
    Private Shared ServerCode As String
    ''' <summary>
    ''' Decrypted package string from RunLicenseCheck, sent by RegisterSeat in a 25-character
    ''' parameter; empty when none is stored.
    ''' </summary>
    Private Shared PackageString As String
    ''' <summary>
    ''' Decrypted date texts read by BuildSystemMasterKey. StoredDateB is reused by RegisterSeat
    ''' through FormatDateDashes, which reads only its first six characters.
    ''' </summary>
    Private Shared StoredDateA As String
    Private Shared StoredDateB As String
    ''' <summary>
    ''' Newest date from GetLatestDate, in the format that method applies; it is part of
    ''' SystemMasterKey and is also converted back to a date in RegisterSeat, so both uses depend on
    ''' this one text.
    ''' </summary>
    Private Shared LatestDateText As String
    ''' <summary>
    ''' Filled by RefreshSeatData and RefreshLicenseData with CByte, so a server value above 255
    ''' throws inside those methods.
    ''' </summary>
    Public Shared Tier As Byte
    ''' <summary>
    ''' Customer and contact details copied from the refresh procedures; a NULL output leaves the
    ''' value from an earlier call in place.
    ''' </summary>
    Public Shared CustomerName As String
    Public Shared CustomerRegion As String
    Public Shared CustomerPhone As String
    Public Shared CustomerEmail As String
    Public Shared ContactName As String
    Public Shared ContactEmail As String
    ''' <summary>
    ''' Host list received by RefreshLicenseData and cleared at the start of each of its reads.
    ''' IsAuthorizedHost treats Nothing as not authorized, which is the state until
    ''' RefreshLicenseData has run.
    ''' </summary>
    Public Shared AllowedMachines As String
    ''' <summary>
    ''' Detail text from RefreshLicenseData, cleared before each read like AllowedMachines.
    ''' </summary>
    Public Shared ErrorDetails As String
    ''' <summary>
    ''' Password for EncryptText and DecryptText on stored dates, counters and server codes,
    ''' resolved once when the class is first used. VerifyInstallation and RegisterMachine append a
    ''' different suffix for each storage place, so the database, registry and file copies of the id
    ''' are encrypted under three different passwords.
    ''' </summary>
    Public Shared CipherKey As String = CallerVerifier.GetString2(-1141920779)
    ''' <summary>
    ''' Seat record id from the last ReleaseSeat, RefreshSeatData or RefreshLicenseData call. Those
    ''' methods overwrite it only on a non-NULL output, so it can still hold the id from an earlier
    ''' call.
    ''' </summary>
    Public Shared RecordId As Integer = 0
    ''' <summary>
    ''' Seat totals from the refresh procedures; both stay 0 until one of them returns values.
    ''' </summary>
    Public Shared MaxSeats As Integer = 0
    Public Shared UsedSeats As Integer = 0
    ''' <summary>
    ''' Once True, CheckLicenseState returns True straight away. ShowTrialNotice, GetLicenseStatus
    ''' and CheckLicenseState's host branch set it; CheckLicenseState clears it on its normal path.
    ''' </summary>
    Public Shared IsActivated As Boolean = False
    ''' <summary>
    ''' Level decoded from digits 14 and 15 by ValidateLicenseKey; starts at 1 and is compared with
    ''' GetLicenseTier in EnforceTierLimit.
    ''' </summary>
    Public Shared AllowedLevel As Integer = 1
    ''' <summary>
    ''' Set from a SmallInt output of the refresh procedures.
    ''' </summary>
    Public Shared Edition As Integer = 0
    Public Shared IsLocked As Boolean = False

#End Region

#Region "Κωδικοποίηση / Αποκωδικοποίηση"

    ''' <summary>
    ''' Encrypts with Rijndael in ECB mode under a 256-bit key derived from the MD5 of the password
    ''' and returns Base64. Any exception is swallowed and yields an empty string, so callers cannot
    ''' tell a failure from empty input. Text and password are read as ASCII, so characters outside
    ''' ASCII become '?' before encryption and do not come back from DecryptText.
    ''' </summary>
    Public Shared Function EncryptText(plainText As String, password As String) As String
        ' Κρυπτογραφεί μια συμβολοσειρά με δεδομένο κλειδί με τη μέθοδο Rijndael
        Dim cipher As New RijndaelManaged()
        ' A 32-byte array, so the cipher runs with a 256-bit key.
        Dim key(31) As Byte
        Dim result As String
        Dim hash, input As Byte()
        Dim hasher As New MD5CryptoServiceProvider()
        Dim transform As ICryptoTransform

        result = String.Empty
        Try
            ' MD5 always gives 16 bytes, so a password of any length produces a full key.
            hash = hasher.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
            ' The 16 hash bytes fill positions 0 to 15; the second copy starts at 15, not 16, so
            ' position 15 ends up holding hash byte 0, positions 16 to 30 hold hash bytes 1 to 15,
            ' and position 31 stays zero. DecryptText builds its key identically, and the two must
            ' stay in step for stored values to decrypt.
            Array.Copy(hash, 0, key, 0, 16)
            Array.Copy(hash, 0, key, 15, 16)
            cipher.Key = key
            ' ECB uses no IV, so the same text under the same password always gives the same
            ' Base64; the default PKCS7 padding makes the output a whole number of 16-byte blocks.
            cipher.Mode = CipherMode.ECB
            transform = cipher.CreateEncryptor
            input = System.Text.Encoding.ASCII.GetBytes(plainText)
            result = Convert.ToBase64String(transform.TransformFinalBlock(input, 0, input.Length))
        Catch
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Reverses EncryptText step for step. A wrong password, damaged Base64 or bad padding all
    ''' throw inside the Try and return an empty string, which callers such as ReadMachineKey pass
    ''' on unchanged.
    ''' </summary>
    Public Shared Function DecryptText(cipherText As String, password As String) As String
        ' Αποκρυπτογραφεί μια συμβολοσειρά με δεδομένο κλειδί με τη μέθοδο Rijndael
        ' Απαιτείται ο ίδιος κωδικός με τον οποίο έγινε η κρυπτογράφηση
        Dim cipher As New RijndaelManaged()
        Dim key(31) As Byte
        Dim result As String
        Dim hash, input As Byte()
        Dim hasher As New MD5CryptoServiceProvider()
        Dim transform As ICryptoTransform

        result = String.Empty
        Try
            hash = hasher.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
            ' Same overlapping key layout as EncryptText; changing it here alone would make every
            ' previously stored value unreadable.
            Array.Copy(hash, 0, key, 0, 16)
            Array.Copy(hash, 0, key, 15, 16)
            cipher.Key = key
            cipher.Mode = CipherMode.ECB
            transform = cipher.CreateDecryptor
            input = Convert.FromBase64String(cipherText)
            ' Decoded as ASCII, the encoding EncryptText used.
            result = System.Text.Encoding.ASCII.GetString(transform.TransformFinalBlock(input, 0, input.Length))
        Catch
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Hashes the text's bytes in Windows code page 1253, so the same string taken in another
    ''' encoding would hash differently. Each of the 20 SHA-1 bytes is formatted with the format
    ''' string from CallerVerifier, and the joined text is upper-cased.
    ''' </summary>
    Public Shared Function HashSha1(ByVal text As String) As String
        ' SHA1 hash για αποθήκευση και σύγκριση τιμών
        Dim index As Integer

        Try
            Dim hashBytes As Byte()
            Dim builder As System.Text.StringBuilder
            Dim hashText As String
            Dim sha As SHA1 = New SHA1CryptoServiceProvider()

            hashBytes = sha.ComputeHash(System.Text.Encoding.GetEncoding(1253).GetBytes(text))

            index = 0
            builder = New System.Text.StringBuilder()
            For index = 0 To hashBytes.Length - 1
                builder.Append(hashBytes(index).ToString(CallerVerifier.GetString2(-1144138466)))
            Next

            ' Επίστρεψε το δεκαεξαδικό string στα κεφαλαία
            hashText = builder.ToString.ToUpper
            Return hashText

        Catch ex As Exception
            ' Failure is shown as a 10-second alert and reaches the caller only as an empty
            ' string.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141920837) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "Κλειδιά άδειας"

    ''' <summary>
    ''' Checks a 20-digit key and, as it goes, writes FormLauncher.IsReady, FormLauncher.CodeChars
    ''' and AllowedLevel; those writes stay even when a later step returns False. After
    ''' BuildSerialChecksum the 17-digit serial is read by position: 1 to 7 machine code, 8 a single
    ''' digit, 10 to 12 a feature number, 13 the digit whose parity sets IsReady, 14 and 15 the
    ''' level. Positions 0, 9 and 16 are not read here, and the third parameter is not used.
    ''' </summary>
    Public Shared Function ValidateLicenseKey(licenseKey As String, machineCode As String,
                                              unused As Boolean) As Boolean
        ' Ελέγχει την εγκυρότητα ενός κλειδιού 20 θέσεων
        Try
            Dim serial, part As String

            ' 0. Αφαίρεση διαχωριστικών
            licenseKey = licenseKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty).Replace(CallerVerifier.GetString2(-1144076964), String.Empty)

            ' 1. Μήκος 20 θέσεων
            If licenseKey.Length <> 20 Then Return False

            ' 2. Έλεγχος τελευταίου ψηφίου
            If IsMod7Valid(licenseKey) = False Then Return False

            ' 3. Αποκωδικοποίηση σε 17 θέσεις
            serial = BuildSerialChecksum(licenseKey)
            ' BuildSerialChecksum returns 17 zeros for a wrong length and an empty string when
            ' parsing fails; this test rejects both, as well as decoded values of 16 or 18 digits.
            If serial.Length <> 17 Or serial = New String("0"c, 17) Then Return False

            ' 4. Έκδοση άδειας
            part = ExtractCheckDigit(serial)
            ' Substring(8, 1) of a 17-digit serial always has length 1, so this only fails when
            ' ExtractCheckDigit caught an exception and returned empty.
            If part.Length <> 1 Then Return False

            ' 5. Περιορισμένο κλειδί
            FormLauncher.IsReady = IsOddCheckDigit(serial)

            ' 6. Λειτουργίες που ξεκλειδώνονται (9 bits)
            part = ExtractGroupCode(serial)
            ' Three digits allow 0 to 999, but only 0 to 511 fit nine bits: 600 is rejected while
            ' 511 sets all nine. A non-numeric group makes Convert.ToInt32 throw and the catch
            ' returns False.
            If Convert.ToInt32(part) > 511 Or Convert.ToInt32(part) < 0 Then Return False
            Dim bits As String = ToBinaryString(part)
            ' ToBinaryString and BuildBitMask turn the number into nine characters indexed from
            ' the lowest bit: 5 becomes '000000101', reversed to '101000000', so positions 0 and 2
            ' carry the set bits.
            FormLauncher.CodeChars = BuildBitMask(bits)

            ' 7. Επίπεδο άδειας από 1 έως 99
            AllowedLevel = CInt(ExtractYearCode(serial))
            ' '00' decodes to 0 and is rejected; '07' gives 7.
            If Convert.ToInt32(AllowedLevel) > 99 Or Convert.ToInt32(AllowedLevel) < 1 Then Return False

            ' 8. Έλεγχος κωδικού υπολογιστή
            If machineCode.Length > 0 Then
                part = ExtractSerialPart(serial)
                If machineCode <> part Then Return False
            End If

            Return True

        Catch
            ' Any exception, including a Nothing argument, returns False.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Base-2 text left-padded to nine digits: '37' gives '000100101'. There is no Try here, so
    ''' non-numeric text throws to the caller; values above 511 give more than nine digits, which
    ''' BuildBitMask then refuses.
    ''' </summary>
    Public Shared Function ToBinaryString(value As String) As String
        ' Μετατρέπει αριθμό σε δυαδικό 9 θέσεων
        Return Convert.ToString(Convert.ToInt32(value), 2).PadLeft(9, "0"c)
    End Function

    ''' <summary>
    ''' Tests one feature bit given as a power of two: flag 4 gives log2 = 2 and reads bits(2). The
    ''' list must hold exactly nine entries, the shape BuildBitMask and CreateOnesMask produce.
    ''' </summary>
    Public Shared Function CheckBit(flag As Short, bits As List(Of Char)) As Boolean
        Try
            If bits.Count <> 9 Then Return False

            ' CDec keeps at most 15 significant digits of the double, which absorbs tiny rounding
            ' in Math.Log for exact powers of two. Flag 0 gives negative infinity and a negative
            ' flag gives NaN; CDec throws on both and the catch returns False.
            Dim logValue As Decimal = CDec(Math.Log(flag, 2))
            ' Flags that are not powers of two, such as 3 (log2 about 1.585), are refused when
            ' AppHelper.HasFractionalPart reports a fraction.
            If AppHelper.HasFractionalPart(logValue) Then Return False

            ' Flag 256 gives position 8, the last valid index; 512 or more gives an index past the
            ' list, and the catch returns False.
            Dim position As Byte = CByte(Convert.ToSByte(logValue))
            If CStr(bits.Item(position)) = CallerVerifier.GetString2(-1144101506) Then Return True

            Return False
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Splits a 20-character key into five groups of four joined by the separator
    ''' ValidateLicenseKey strips. Any other length returns an empty string, including a key that
    ''' already contains separators.
    ''' </summary>
    Public Shared Function FormatKeyWithDashes(licenseKey As String) As String
        ' Μορφοποιεί κλειδί 20 χαρακτήρων για εμφάνιση
        Try
            If licenseKey.Length <> 20 Then Return String.Empty
            Return licenseKey.Substring(0, 4) & CallerVerifier.GetString2(-1144104199) & licenseKey.Substring(4, 4) & CallerVerifier.GetString2(-1144104199) & licenseKey.Substring(8, 4) & CallerVerifier.GetString2(-1144104199) & licenseKey.Substring(12, 4) & CallerVerifier.GetString2(-1144104199) & licenseKey.Substring(16, 4)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Decodes a key into the serial ValidateLicenseKey reads by position: the first 19 digits are
    ''' read as an octal number, written out in decimal, and each digit is XORed with 1. A wrong
    ''' length gives 17 zeros; an exception gives an empty string.
    ''' </summary>
    Public Shared Function BuildSerialChecksum(licenseKey As String) As String
        ' Αποκωδικοποίηση του κλειδιού σε 17 θέσεις
        Try
            licenseKey = licenseKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)
            If licenseKey.Length <> 20 Then Return New String("0"c, 17)

            ' The 20th character is the check digit and is left out; only the first 19 digits are
            ' decoded.
            Dim digits As String = licenseKey.Substring(0, licenseKey.Length - 1)
            ' Convert.ToInt64 drops leading zeros and throws beyond the Int64 range; the catch
            ' below turns that into an empty string.
            Dim number As Long = Convert.ToInt64(digits)
            ' Reading the digits in base 8 throws for any 8 or 9. A 19-digit octal value starting
            ' with 1 is at least 8^18 = 18014398509481984, which has 17 decimal digits; the
            ' largest, 8^19 - 1 = 144115188075855871, has 18, which ValidateLicenseKey rejects by
            ' length.
            digits = CStr(Convert.ToInt64(CStr(number), 8))

            ' XOR with 1 swaps 0/1, 2/3, 4/5, 6/7 and 8/9: 18014398509481984 becomes
            ' 09105289418590895. A leading zero produced here survives because the result is text.
            InvertDigits(digits)
            Return digits

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Sums twice each digit and returns the remainder mod 7 as text: '123' gives 2 + 4 + 6 = 12,
    ''' and 12 mod 7 = 5. Results range from 0 to 6; an empty string gives '0', and a non-digit
    ''' gives an empty string through the catch.
    ''' </summary>
    Public Shared Function ComputeMod7Check(digits As String) As String
        ' Υπολογισμός check digit: άθροισμα διπλάσιων ψηφίων modulo 7
        Dim index As Integer
        Dim total As Long

        Try
            total = 0
            Dim digit As Char
            For index = 0 To digits.Length - 1
                digit = CChar(digits.Substring(index, 1))
                total = total + Convert.ToInt32(CStr(digit), 10) * 2
            Next

            Return (total Mod 7).ToString

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The check digit is the 20th character and is computed over the 19 before it. Because
    ''' ComputeMod7Check returns only 0 to 6, a key ending in 7, 8 or 9 never passes.
    ''' </summary>
    Public Shared Function IsMod7Valid(licenseKey As String) As Boolean
        ' Έλεγχος εγκυρότητας του check digit
        Try
            ' Only the first separator string is removed here, while ValidateLicenseKey strips
            ' both before calling, so other callers must pass keys without the second separator.
            licenseKey = licenseKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)

            If licenseKey.Length <> 20 Then Return False

            Dim digits As String = licenseKey.Substring(0, licenseKey.Length - 1)

            If ComputeMod7Check(digits) = licenseKey.Substring(19, 1) Then
                Return True
            End If
            Return False

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the ByRef string with each decimal digit XORed with 1, so '0189' becomes '1098',
    ''' and applying it twice restores the input. A non-digit throws inside the loop and the catch
    ''' leaves the argument unchanged.
    ''' </summary>
    Public Shared Sub InvertDigits(ByRef digits As String)
        ' XOR 1 σε κάθε ψηφίο
        Try
            Dim index As Integer
            Dim result As String = String.Empty
            Dim value As Byte
            Dim digit As Char

            For index = 0 To digits.Length - 1
                digit = CChar(digits.Substring(index, 1))
                value = CByte(Convert.ToSByte(CStr(digit), 10) Xor 1)
                result &= CStr(value)
            Next
            digits = result

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns a nine-entry list with every position '1', the same shape BuildBitMask returns, so
    ''' CheckBit finds every flag from 1 to 256 set.
    ''' </summary>
    Public Shared Function CreateOnesMask() As List(Of Char)
        ' Λίστα 9 bits με τιμή 1
        Try
            Dim bits As New List(Of Char)
            Dim index As Integer
            For index = 0 To 8
                bits.Add("1"c)
            Next
            Return bits

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns a nine-character binary text into a nine-entry list. Positions equal to the
    ''' CallerVerifier marker string become '1' and all others '0'. Any length other than nine
    ''' returns Nothing; BuildStatusReport later walks the list stored from this result.
    ''' </summary>
    Public Shared Function BuildBitMask(bitText As String) As List(Of Char)
        ' Επιστρέφει λίστα 9 χαρακτήρων: 0 -> OFF, 1 -> ON
        Try
            If bitText.Length <> 9 Then Return Nothing

            ' 1. Αντιστροφή
            bitText = AppHelper.ReverseText(bitText)

            ' 2. Δημιουργία λίστας
            Dim bits As New List(Of Char)
            Dim index As Integer
            For index = 0 To 8
                If bitText.Substring(index, 1) = CallerVerifier.GetString2(-1144101506) Then bits.Add("1"c) Else bits.Add("0"c)
            Next

            Return bits
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Seven characters at positions 1 to 7 of the decoded serial, compared with the machine code
    ''' by ValidateLicenseKey; a serial shorter than eight characters gives an empty string.
    ''' </summary>
    Public Shared Function ExtractSerialPart(serial As String) As String
        ' Κωδικός υπολογιστή του κλειδιού
        Try
            Return serial.Substring(1, 7)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Position 8 of the serial; empty only if the serial is shorter than nine characters.
    ''' </summary>
    Public Shared Function ExtractCheckDigit(serial As String) As String
        ' Έκδοση του κλειδιού
        Try
            Return serial.Substring(8, 1)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Three digits at positions 10 to 12, parsed by ValidateLicenseKey as the 0 to 511 feature
    ''' number.
    ''' </summary>
    Public Shared Function ExtractGroupCode(serial As String) As String
        ' Οι 3 θέσεις των λειτουργιών
        Try
            Return serial.Substring(10, 3)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Two digits at positions 14 and 15, e.g. '07' becomes level 7 after CInt.
    ''' </summary>
    Public Shared Function ExtractYearCode(serial As String) As String
        ' Επίπεδο άδειας του κλειδιού
        Try
            Return serial.Substring(14, 2)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads digit 13: odd digits return True, even ones False; a non-digit or a short serial also
    ''' gives False through the catch.
    ''' </summary>
    Public Shared Function IsOddCheckDigit(serial As String) As Boolean
        ' Τύπος του κλειδιού
        Try
            If Convert.ToByte(serial.Substring(13, 1)) Mod 2 = 1 Then Return True
            Return False
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends nine entries to FormLauncher.ItemNames and fills indexes 0 to 8 with translated
    ''' names, one per bit of the nine-bit feature mask, so BuildStatusReport can print
    ''' ItemNames(index) for each set position of FormLauncher.CodeChars. TryActivateOnline calls it
    ''' after a successful activation.
    ''' </summary>
    Public Shared Sub LoadLicenseLabels()
        ' Αρχικοποίηση των περιγραφών των λειτουργιών
        Try
            Dim index As Integer
            For index = 0 To 8
                FormLauncher.ItemNames.Add(String.Empty)
            Next

            ' Index order must match the bit order from BuildBitMask: index 0 names the lowest
            ' bit.
            FormLauncher.ItemNames.Item(0) = TranslationModule.Translate(CallerVerifier.GetString2(-1141920842))
            FormLauncher.ItemNames.Item(1) = TranslationModule.Translate(CallerVerifier.GetString2(-1141920877))
            FormLauncher.ItemNames.Item(2) = TranslationModule.Translate(CallerVerifier.GetString2(-1144338839))
            FormLauncher.ItemNames.Item(3) = TranslationModule.Translate(CallerVerifier.GetString2(-1143651306))
            FormLauncher.ItemNames.Item(4) = TranslationModule.Translate(CallerVerifier.GetString2(-1144170895))
            FormLauncher.ItemNames.Item(5) = TranslationModule.Translate(CallerVerifier.GetString2(-1141920908))
            FormLauncher.ItemNames.Item(6) = TranslationModule.Translate(CallerVerifier.GetString2(-1144339399))
            FormLauncher.ItemNames.Item(7) = TranslationModule.Translate(CallerVerifier.GetString2(-1144339332))
            FormLauncher.ItemNames.Item(8) = TranslationModule.Translate(CallerVerifier.GetString2(-1144327083))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads a count stored as the license key followed by the number, AES-encrypted with the
    ''' machine and user keys, the form ActivateLicense writes: with key K and stored text 'K5' the
    ''' result is 5. Returns 0 when no key is stored, no value is stored, the text does not contain
    ''' the key, or on any exception, with a message in every case but the second.
    ''' </summary>
    Public Shared Function RequestSeatCount() As Integer
        ' Επιστρέφει τον αριθμό των διαθέσιμων ενεργοποιήσεων
        Dim licenseKey As String
        Try
            Dim stored As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            ' 1. Διάβασε το κλειδί
            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseKey.Length > 0 Then
                ' ReadMachineKey and ReadUserKey give the pair every AES call in this class uses,
                ' so the value decrypts only on an installation holding the same keys.
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141920977)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
                Return 0
            End If

            ' 2. Διάβασε την αποθηκευμένη τιμή
            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141920642), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            ' Nothing stored means no count has been issued; 0 comes back without a message.
            If stored.Length = 0 Then Return 0

            ' 3. Αποκρυπτογράφηση
            stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            ' 4. Έλεγχος και επιστροφή του αριθμού
            If stored.Contains(licenseKey) = True Then
                ' Replace removes every occurrence of the key, not just the leading one, and the
                ' remainder must be a plain integer; anything else throws into the catch.
                Return Convert.ToInt32(stored.Replace(licenseKey, String.Empty))
            End If
            ' The splash screen is closed first so the warning is not hidden behind it.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141920729)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same layout and failure rules as RequestSeatCount for a different stored value;
    ''' BuildStatusReport copies its result into PaymentGateway2.AvailableRepairs.
    ''' </summary>
    Public Shared Function RequestUsageCount() As Integer
        ' Επιστρέφει τον αριθμό των διαθέσιμων επισκευών
        Dim licenseKey As String
        Try
            Dim stored As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseKey.Length > 0 Then
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141920374)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
                Return 0
            End If

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141920035), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If stored.Length = 0 Then Return 0

            stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            If stored.Contains(licenseKey) = True Then
                Return Convert.ToInt32(stored.Replace(licenseKey, String.Empty))
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141920122)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same decoding as RequestSeatCount for another stored value; showMessages False suppresses
    ''' every message box, but the splash screen is still closed on a key mismatch.
    ''' </summary>
    Public Shared Function RequestPrimaryCount(ByVal showMessages As Boolean) As Integer
        Dim licenseKey As String
        Try
            Dim stored As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseKey.Length > 0 Then
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144204114)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
                Return 0
            End If

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141920247), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If stored.Length = 0 Then Return 0

            stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            If stored.Contains(licenseKey) = True Then
                Return Convert.ToInt32(stored.Replace(licenseKey, String.Empty))
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919757)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0

        Catch ex As Exception
            If showMessages = True Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as RequestPrimaryCount for another stored value.
    ''' </summary>
    Public Shared Function RequestSecondaryCount(ByVal showMessages As Boolean) As Integer
        Dim licenseKey As String
        Try
            Dim stored As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseKey.Length > 0 Then
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919876)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
                Return 0
            End If

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141919561), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If stored.Length = 0 Then Return 0

            stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            If stored.Contains(licenseKey) = True Then
                Return Convert.ToInt32(stored.Replace(licenseKey, String.Empty))
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919623)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0

        Catch ex As Exception
            If showMessages = True Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as RequestPrimaryCount for a third stored value.
    ''' </summary>
    Public Shared Function RequestTertiaryCount(ByVal showMessages As Boolean) As Integer
        Dim licenseKey As String
        Try
            Dim stored As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseKey.Length > 0 Then
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
                Return 0
            End If

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141919433), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If stored.Length = 0 Then Return 0

            stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            If stored.Contains(licenseKey) = True Then
                Return Convert.ToInt32(stored.Replace(licenseKey, String.Empty))
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918983)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0

        Catch ex As Exception
            If showMessages = True Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Works as a throttle: returns True at most once per `days` days and records the time of that
    ''' True result in the registry under DataAccess.SettingsKey. A missing or unparsable entry
    ''' counts as DateTime.MinValue, so the first call returns True, and days of 0 or below gives
    ''' True on every call. Example: a last run five days ago with days 7 gives 5 &lt; 7 and False.
    ''' </summary>
    Public Shared Function IsCheckIntervalElapsed(ByVal days As Integer) As Boolean
        ' Επιστρέφει αν έχει περάσει το διάστημα από τον τελευταίο έλεγχο
        Dim lastRunText As String
        Dim lastRun As DateTime
        Dim failure As Exception

        Try
            lastRunText = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141919108), String.Empty))
            If DateTime.TryParse(lastRunText, lastRun) = False Then lastRun = DateTime.MinValue

            ' The new time is written only on the True path, so a False result never moves the
            ' reference point.
            If DateTime.Now.Subtract(lastRun).TotalDays >= days Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1141919108), DateTime.Now.ToString(CallerVerifier.GetString2(-1144128805)), RegistryValueKind.String)
                Return True
            End If
            Return False

        Catch ex As Exception
            failure = ex
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141919150) & failure.Message.ToString, 10000)
            ' Registry errors report False, so while the registry cannot be read or written the
            ' interval never counts as elapsed.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Pulls five values from the server for the current license key and stores each locally,
    ''' AES-encrypted as key followed by value, the form RequestSeatCount and its siblings split
    ''' apart. The steps are independent: an empty server value or zero affected rows only shows a
    ''' message and the next step still runs. Returns False when the connection test or server flag
    ''' fails or no key can be read, and also when an exception stops the steps part way. The second
    ''' parameter is not used.
    ''' </summary>
    Public Shared Function ActivateLicense(ByVal showMessages As Boolean, ByVal unused As Boolean) As Boolean
        ' Εκτελεί την ανανέωση των ενεργοποιήσεων του πελάτη
        Dim affected As Integer = 0
        Dim licenseKey, code, combined, encrypted, machineKey, userKey As String

        Try
            ' The connection test must succeed and the flag query must return non-zero before
            ' anything is read; the same gate opens TryActivateOnline, GetActivationCode and the
            ' other server calls in this class.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            machineKey = ReadMachineKey()
            userKey = ReadUserKey()

            ' 1. Διάβασε το κλειδί και αποκωδικοποίησέ το
            licenseKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            ' An empty stored key shows a warning here and then the error below, so two messages
            ' appear; a key that decrypts to empty shows only the error.
            If licenseKey.Length > 0 Then
                licenseKey = AesCrypto.Decrypt(licenseKey, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919186)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                licenseKey = String.Empty
            End If
            If licenseKey.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141919186)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' 2.
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141918855) & licenseKey & CallerVerifier.GetString2(-1144101318))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918931)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                combined = licenseKey & code
                encrypted = AesCrypto.Encrypt(combined, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                ' DataAccess.ControlTypeName is a shared field used across this class to hold the
                ' next statement text; it is set right before each execution, and anything reading
                ' it later sees the last statement built.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141918600) & encrypted & CallerVerifier.GetString2(-1144161545)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, affected, 30, CallerVerifier.GetString2(-1144166883))
                ' affected is passed ByRef and read after each statement to choose between the
                ' success notice and the information message.
                If affected > 0 Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1141918633)))
                Else
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918262)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' 3.
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141918034) & licenseKey & CallerVerifier.GetString2(-1144101318))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                combined = licenseKey & code
                encrypted = AesCrypto.Encrypt(combined, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141917789) & encrypted & CallerVerifier.GetString2(-1144161545)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, affected, 30, CallerVerifier.GetString2(-1144166883))
                If affected > 0 Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1141917797)))
                Else
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141917892)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' 4.
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141917202) & licenseKey & CallerVerifier.GetString2(-1144101318))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141917218)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                combined = licenseKey & code
                encrypted = AesCrypto.Encrypt(combined, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141916959) & encrypted & CallerVerifier.GetString2(-1144161545)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, affected, 30, CallerVerifier.GetString2(-1144166883))
                If affected > 0 Then
                    ' Only this step also updates PaymentGateway2.AvailableRepairs; CInt throws
                    ' for a non-numeric value, and the outer catch then skips steps 5 and 6 and
                    ' returns False.
                    PaymentGateway2.AvailableRepairs = CInt(code)
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1141916968)))
                Else
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141917109)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' 5.
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141916867) & licenseKey & CallerVerifier.GetString2(-1144101318))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                combined = licenseKey & code
                encrypted = AesCrypto.Encrypt(combined, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141916446) & encrypted & CallerVerifier.GetString2(-1144161545)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, affected, 30, CallerVerifier.GetString2(-1144166883))
                If affected > 0 Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1141916454)))
                Else
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141916557)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' 6.
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141916381) & licenseKey & CallerVerifier.GetString2(-1144101318))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141918062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                combined = licenseKey & code
                encrypted = AesCrypto.Encrypt(combined, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141916396) & encrypted & CallerVerifier.GetString2(-1144161545)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, affected, 30, CallerVerifier.GetString2(-1144166883))
                If affected > 0 Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1141915956)))
                Else
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141916033)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' True means the sequence ran to the end, not that every value was stored.
            Return True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141915857) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the tooltip text TryActivateOnline shows: a header, one numbered line per enabled
    ''' feature, then a line for each of the five counts that is above zero. The counter starts at 1
    ''' and is incremented before each line, so the first feature is numbered 2. Any exception, such
    ''' as FormLauncher.CodeChars being Nothing, returns an empty string.
    ''' </summary>
    Public Shared Function BuildStatusReport() As String
        ' Επιστρέφει συμβολοσειρά με τις ενεργές λειτουργίες και ενεργοποιήσεις
        Dim report As String
        Dim count, index As Integer

        Try
            report = CallerVerifier.GetString2(-1141915846) & TranslationModule.Translate(CallerVerifier.GetString2(-1141915856))

            Dim counter As Byte = 1
            ' Walks FormLauncher.CodeChars as set by ValidateLicenseKey and names each set
            ' position from FormLauncher.ItemNames, so LoadLicenseLabels must have filled at least
            ' as many names as there are bits.
            For index = 0 To FormLauncher.CodeChars.Count - 1
                If CStr(FormLauncher.CodeChars.Item(index)) = CallerVerifier.GetString2(-1144101506) Then
                    counter = CByte(counter + 1)
                    report = report & Environment.NewLine & counter.ToString() & CallerVerifier.GetString2(-1144519632) & FormLauncher.ItemNames.Item(index)
                End If
            Next

            ' 1. Επισκευή εγκατεστημένου πακέτου
            count = RequestUsageCount()
            PaymentGateway2.AvailableRepairs = count
            If count > 0 Then report &= String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1141915881)), Environment.NewLine, count)

            ' 2. Νέα αντίγραφα
            count = RequestSeatCount()
            ' InvoiceModels.GetSendEndpoint is appended only to this count's line.
            If count > 0 Then report = report & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1141931778)), Environment.NewLine, count) & InvoiceModels.GetSendEndpoint()

            ' 3. Ανακατασκευή βάσης
            count = RequestPrimaryCount(True)
            If count > 0 Then report = report & Environment.NewLine & CallerVerifier.GetString2(-1141931861) & TranslationModule.Translate(CallerVerifier.GetString2(-1141931870))

            ' 4. Προαιρετική ανακατασκευή βάσης
            count = RequestSecondaryCount(True)
            If count > 0 Then report = report & Environment.NewLine & CallerVerifier.GetString2(-1141931861) & TranslationModule.Translate(CallerVerifier.GetString2(-1141931875))

            ' 5. Ανακατασκευή πρόσβασης
            count = RequestTertiaryCount(True)
            If count > 0 Then report = report & Environment.NewLine & CallerVerifier.GetString2(-1141931861) & TranslationModule.Translate(CallerVerifier.GetString2(-1141931958))

            Return report

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Decodes a date key the same way as license keys and returns the date it carries, or
    ''' DateTime.MinValue when decoding or parsing fails. The check digit is not tested here, so a
    ''' key with a wrong last digit still yields a date; ValidateExpiry performs that test.
    ''' </summary>
    Public Shared Function ParseExpiryDate(dateKey As String) As DateTime
        ' Επιστρέφει την ημερομηνία ενός κλειδιού ή DateTime.MinValue
        Try
            dateKey = dateKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)

            Dim block As String = DecodeDateBlock(dateKey)
            ' FormatDateSegment joins block positions 1–2, 3–4 and 5–8 with a separator; IsDate
            ' screens the text before ParseExact reads it with the CallerVerifier format under the
            ' invariant culture.
            Dim dateText As String = FormatDateSegment(block)

            If IsDate(dateText) = True Then
                Dim parsed As DateTime = DateTime.ParseExact(dateText, CallerVerifier.GetString2(-1144116678), System.Globalization.DateTimeFormatInfo.InvariantInfo)
                Return parsed
            End If
            Return DateTime.MinValue

        Catch
            Return DateTime.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Returns the seven characters at positions 10 to 16 of the decoded date block, the part
    ''' ValidateExpiry compares with the machine code; empty on any error.
    ''' </summary>
    Public Shared Function ExtractExpiryText(dateKey As String) As String
        ' Επιστρέφει τον κωδικό υπολογιστή ενός κλειδιού ημερομηνίας
        Try
            dateKey = dateKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)

            Dim block As String = DecodeDateBlock(dateKey)
            Return ExtractSerialTail(block)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Checks a date key: 20 digits once separators are removed, a mod-10 check digit, a decodable
    ''' 17-digit block whose positions 1 to 8 form a date, and, when machineCode is not empty,
    ''' positions 10 to 16 equal to it. The third parameter is not used.
    ''' </summary>
    Public Shared Function ValidateExpiry(ByVal dateKey As String, ByVal machineCode As String, ByVal unused As Boolean) As Boolean
        ' Ελέγχει ένα κλειδί ημερομηνίας και, αν δοθεί, τον κωδικό υπολογιστή
        Try
            dateKey = dateKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)
            If dateKey.Length = 0 Then Return False

            If dateKey.Length <> 20 Then Return False

            If IsValidDateKey(dateKey) = False Then Return False

            Dim block As String = DecodeDateBlock(dateKey)
            If block.Length <> 17 Or block = New String("0"c, 17) Then Return False

            ' Έλεγχος ημερομηνίας
            Dim part As String = FormatDateSegment(block)
            ' Only the date's form is checked here; the date is not compared with today.
            If IsDate(part) = False Then Return False

            ' Έλεγχος κωδικού υπολογιστή
            If machineCode.Length > 0 Then
                part = ExtractSerialTail(block)
                If machineCode <> part Then Return False
            End If

            Return True

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same shape as IsMod7Valid, using ComputeDateCheckDigit's modulus 10 instead of 7.
    ''' </summary>
    Public Shared Function IsValidDateKey(dateKey As String) As Boolean
        Try
            dateKey = dateKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)

            If dateKey.Length <> 20 Then Return False

            Dim digits As String = dateKey.Substring(0, dateKey.Length - 1)

            If ComputeDateCheckDigit(digits) = dateKey.Substring(19, 1) Then Return True
            Return False

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Twice the digit sum is always even, so the result is 0, 2, 4, 6 or 8 and a date key ending
    ''' in an odd digit never passes: '123' gives 12 and then '2'.
    ''' </summary>
    Public Shared Function ComputeDateCheckDigit(digits As String) As String
        ' Check digit: άθροισμα διπλάσιων ψηφίων modulo 10
        Dim index As Integer
        Dim total As Long

        Try
            total = 0
            Dim digit As Char
            For index = 0 To digits.Length - 1
                digit = CChar(digits.Substring(index, 1))
                total = total + Convert.ToInt32(CStr(digit), 10) * 2
            Next

            Return (total Mod 10).ToString

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same decoding as BuildSerialChecksum: the first 19 digits read as octal, printed in decimal,
    ''' each digit XORed with 1; 17 zeros for a wrong length and an empty string on a parse error.
    ''' </summary>
    Public Shared Function DecodeDateBlock(ByVal dateKey As String) As String
        Try
            dateKey = dateKey.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)
            If dateKey.Length <> 20 Then Return New String("0"c, 17)

            Dim digits As String = dateKey.Substring(0, dateKey.Length - 1)
            Dim number As Long = Convert.ToInt64(digits)
            digits = CStr(Convert.ToInt64(CStr(number), 8))

            InvertDigits(digits)
            Return digits

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-digit, a two-digit and a four-digit field from positions 1–2, 3–4 and 5–8,
    ''' joined by the CallerVerifier separator; a block shorter than nine characters returns empty.
    ''' </summary>
    Public Shared Function FormatDateSegment(ByVal block As String) As String
        ' Επιστρέφει την ημερομηνία από το αποκωδικοποιημένο κλειδί
        Try
            Return block.Substring(1, 2) & CallerVerifier.GetString2(-1144025380) & block.Substring(3, 2) & CallerVerifier.GetString2(-1144025380) & block.Substring(5, 4)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Seven characters at positions 10 to 16, ending at the last position of a 17-digit block; a
    ''' shorter block returns empty.
    ''' </summary>
    Public Shared Function ExtractSerialTail(ByVal block As String) As String
        ' Επιστρέφει τον κωδικό υπολογιστή από το αποκωδικοποιημένο κλειδί
        Try
            Return block.Substring(10, 7)
        Catch
            Return String.Empty
        End Try
    End Function

#End Region

#Region "Υπενθυμίσεις"

    ''' <summary>
    ''' Disables the main window and shows CountdownForm modally as an owned form; this method
    ''' itself does not re-enable the main window. RunLicenseCheck and RegisterSeat call it when
    ''' registration fails, passing days straight through.
    ''' </summary>
    Public Shared Sub ShowRegistrationForm(ByVal days As Integer, ByVal renewal As Boolean)
        ' Φόρτωση της φόρμας λήξης ή ανανέωσης
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            AppHost.AppHost.AppHost().Enabled = False

            Dim countdown As New CountdownForm(days, renewal, False)
            AppHost.AppHost.AppHost().AddOwnedForm(countdown)
            countdown.ShowDialog()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Chooses one of three outcomes. When FormLauncher.IsReady (set from key digit 13 by
    ''' ValidateLicenseKey) is True it disables the main window and shows RegistrationForm
    ''' modelessly; otherwise more than 50 remaining days shows a lock message and shuts the
    ''' application down; otherwise it shows a reminder, writes the days plus suffix into the status
    ''' caption and sets IsActivated. With IsReady False, daysLeft 51 shuts down while 50 only
    ''' reminds.
    ''' </summary>
    Public Shared Sub ShowTrialNotice(ByVal suffix As String, ByVal daysLeft As Integer)
        ' Εμφανίζει παράθυρο υπενθύμισης για τις ημέρες που απομένουν
        Try
            ' Appends a progress marker to MainMenuHelper.LastResult, the running trace several
            ' methods here extend.
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141931969)
            If FormLauncher.IsReady = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                AppHost.AppHost.AppHost().Enabled = False

                Dim registration As New RegistrationForm(True)
                AppHost.AppHost.AppHost().AddOwnedForm(registration)
                registration.Show()

            ElseIf daysLeft > 50 Then
                Dim lockMessage As New MessageForm(CallerVerifier.GetString2(-1141931602))
                AppHost.AppHost.AppHost().AddOwnedForm(lockMessage)
                lockMessage.ShowDialog()
                ' AppHelper.IsBusy is set before the shutdown call.
                AppHelper.IsBusy = True
                AppHelper.ShutdownApplication()
            Else
                Dim reminder As MessageForm
                Dim text As String = String.Format(CallerVerifier.GetString2(-1141931711), daysLeft)

                reminder = New MessageForm(text)
                AppHost.AppHost.AppHost().AddOwnedForm(reminder)
                reminder.ShowDialog()

                AppHost.AppHost.AppHost().LicenseStatusItem.Caption = String.Format(CallerVerifier.GetString2(-1141931320), daysLeft) & suffix
                ' Setting IsActivated makes later CheckLicenseState calls return True immediately.
                IsActivated = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Like ShowRegistrationForm but shows ActivationForm modelessly, so this returns at once while
    ''' the main window stays disabled.
    ''' </summary>
    Public Shared Sub ShowProfileForm()
        ' Εμφανίζει το παράθυρο ενεργοποίησης
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            AppHost.AppHost.AppHost().Enabled = False

            Dim activation As New ActivationForm(True)
            AppHost.AppHost.AppHost().AddOwnedForm(activation)
            activation.Show()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the stored machine key through DataAccess2.DefaultSetting and decrypts it with
    ''' DecryptText under AesCrypto.DefaultPassPhrase. With ReadUserKey it supplies the two secrets
    ''' for every AesCrypto call in this class, so changing either stored value changes what earlier
    ''' AES-stored values decrypt to. Failures return an empty string, which callers then use as the
    ''' key.
    ''' </summary>
    Public Shared Function ReadMachineKey() As String
        ' Επιστρέφει το κλειδί του υπολογιστή
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143657095), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim key As String = DecryptText(stored, AesCrypto.DefaultPassPhrase)
            Return key

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Second key of the pair; same storage, decryption and failure rules as ReadMachineKey.
    ''' </summary>
    Public Shared Function ReadUserKey() As String
        ' Επιστρέφει το κλειδί αντιγράφου του υπολογιστή
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143657169), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim key As String = DecryptText(stored, AesCrypto.DefaultPassPhrase)
            Return key

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored path, AES-decrypted and passed through AddProductPrefix, so a path saved
    ''' with StripProductPrefix comes back with the server address in front. Empty when nothing is
    ''' stored or on any error.
    ''' </summary>
    Public Shared Function ReadProductState() As String
        ' Επιστρέφει την αποθηκευμένη διαδρομή ή κενό σε περίπτωση προβλήματος
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141931393), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            If stored.Length > 0 Then
                Dim machineKey As String = ReadMachineKey()
                Dim userKey As String = ReadUserKey()
                stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                stored = AddProductPrefix(stored)
            End If

            Return stored

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the text of a Boolean, 'True' or 'False', rather than a Boolean, so callers compare
    ''' strings; the match against ReadProductState is exact and case-sensitive.
    ''' </summary>
    Public Shared Function IsCurrentProduct(ByVal productPath As String) As String
        Try
            If ReadProductState() = productPath Then
                Return CStr(True)
            End If
            Return CStr(False)

        Catch
            Return CStr(False)
        End Try
    End Function

    ''' <summary>
    ''' Also returns 'True' or 'False' as text. Directory.GetFiles yields full paths, so a file
    ''' matches only when the stored path, after AddProductPrefix, is spelled exactly as the folder
    ''' plus file name; a missing folder throws and gives 'False'.
    ''' </summary>
    Public Shared Function HasLicenseFile(ByVal folder As String) As String
        ' Ελέγχει αν ο φάκελος περιέχει το αποθηκευμένο αρχείο
        Try
            Dim productState As String = ReadProductState()
            For Each fileName As String In System.IO.Directory.GetFiles(folder)
                If fileName = productState Then Return CStr(True)
            Next

            Return CStr(False)

        Catch
            Return CStr(False)
        End Try
    End Function

#End Region

#Region "Διαχείριση εκδόσεων"

    ''' <summary>
    ''' Sends the stored package text through a server statement, then, if any row was affected,
    ''' stores the encrypted path and the count through a local script. Returns True only when both
    ''' steps succeed; zero affected rows or any exception returns False.
    ''' </summary>
    Public Shared Function SendActivationRequest() As Boolean
        ' Επιστρέφει True σε περίπτωση επιτυχούς καταχώρησης
        Try
            Dim scripts As List(Of String)
            Dim count As String = CStr(DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1141931460), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883)))
            Dim packages As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144166822), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()

            ' The path is stored without the server address prefix, which ReadProductState adds
            ' back when reading.
            Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            Dim affected As Integer = 0
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & packages & CallerVerifier.GetString2(-1144025107)
            ' An empty database name is passed here, unlike the local writes that use
            ' MainMenuHelper.DatabaseName.
            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, affected, 30)
            If affected > 0 Then
                scripts = New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1141931021) & encryptedPath & CallerVerifier.GetString2(-1141931055) & count & CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then Return True
            Else
                Return False
            End If

        Catch
            Return False
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Keeps a stored date that only moves forward: the stored value, or a fixed fallback when none
    ''' exists, is compared with checkDate by DateDiff using the CallerVerifier interval, and
    ''' checkDate is written only when the difference is positive. Equal or earlier dates leave the
    ''' store untouched, and errors are swallowed.
    ''' </summary>
    Public Shared Sub StoreLastCheckDate(ByVal checkDate As Date)
        ' Αποθηκεύει την ημερομηνία ελέγχου εάν είναι νεότερη

        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141931077), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim storedDate As DateTime
            If stored.Length > 0 Then
                stored = DecryptText(stored, CipherKey)
                ' An empty result from a failed decryption makes Convert.ToDateTime throw, so
                ' nothing is written in that case.
                storedDate = Convert.ToDateTime(stored)
            Else
                storedDate = Convert.ToDateTime(CallerVerifier.GetString2(-1141998297))
            End If

            Dim difference As Long = DateDiff(CallerVerifier.GetString2(-1144210171), storedDate, checkDate)
            If difference > 0 Then
                ' Written with the same format constant ParseExpiryDate uses and encrypted with
                ' CipherKey.
                stored = Format(checkDate, CallerVerifier.GetString2(-1144116678))

                stored = EncryptText(stored, CipherKey)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144162019) & stored & CallerVerifier.GetString2(-1144161779)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same read and fallback as StoreLastCheckDate; on any error it returns today's date, so
    ''' callers such as UpdateUsageDate and RegisterSeat see today rather than a failure.
    ''' </summary>
    Public Shared Function ReadStoredDate() As DateTime
        ' Επιστρέφει την τελευταία αποθηκευμένη ημερομηνία
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141931077), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim storedDate As DateTime
            If stored.Length > 0 Then
                stored = DecryptText(stored, CipherKey)
                storedDate = Convert.ToDateTime(stored)
            Else
                storedDate = Convert.ToDateTime(CallerVerifier.GetString2(-1141998297))
            End If

            Return storedDate

        Catch
            Return Now.Date
        End Try
    End Function

    ''' <summary>
    ''' An integer stored as EncryptText text under CipherKey; nothing stored, a failed decryption
    ''' and non-numeric text all give 0.
    ''' </summary>
    Public Shared Function ReadStoredCount() As Integer
        ' Επιστρέφει τον αποθηκευμένο μετρητή
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141931159), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            If stored.Length > 0 Then
                stored = DecryptText(stored, CipherKey)
                Return Convert.ToInt32(stored)
            End If
            Return 0

        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes the count as decimal text encrypted with CipherKey, the form ReadStoredCount
    ''' reverses; errors are swallowed, so a failed write is silent.
    ''' </summary>
    Public Shared Sub StoreCount(ByVal count As Integer)
        ' Αποθηκεύει τον μετρητή κρυπτογραφημένο
        Try
            Dim encoded As String = count.ToString

            encoded = EncryptText(encoded, CipherKey)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161576) & encoded & CallerVerifier.GetString2(-1144161779)
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Second counter, reset to 0 by RegisterSeat, TryActivateOnline and the transfer branches
    ''' after a new code is stored.
    ''' </summary>
    Public Shared Sub StoreSecondaryCount(ByVal count As Integer)
        ' Αποθηκεύει τον δεύτερο μετρητή κρυπτογραφημένο
        Try
            Dim encoded As String = count.ToString

            encoded = EncryptText(encoded, CipherKey)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141931169) & encoded & CallerVerifier.GetString2(-1144161779)
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the second counter with the same rules as ReadStoredCount: 0 when absent,
    ''' undecryptable or non-numeric.
    ''' </summary>
    Public Shared Function ReadSecondaryCount() As Integer
        ' Επιστρέφει τον δεύτερο μετρητή
        Try
            Dim stored As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141931215), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            If stored.Length > 0 Then
                stored = DecryptText(stored, CipherKey)
                Return Convert.ToInt32(stored)
            End If
            Return 0

        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds the query with the version number inserted as text and returns its integer result, or
    ''' 0 on error.
    ''' </summary>
    Public Shared Function QueryRemainingSeats(ByVal version As Integer) As Integer
        ' Επιστρέφει πόσες ενεργοποιήσεις απομένουν για την έκδοση
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141930777) & version.ToString & CallerVerifier.GetString2(-1144100262)
            Return DataAccess2.ExecuteIntQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883))
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts qualifying days: when usageDate is later than ReadStoredDate the counter goes up by
    ''' one, and once it is above 20 the stored date moves to usageDate and the counter restarts at
    ''' 0; a usageDate that is not later also resets it. Starting from 0, the 22nd call with a later
    ''' date advances the date. The date write uses the same statement text as StoreLastCheckDate.
    ''' </summary>
    Public Shared Sub UpdateUsageDate(ByVal usageDate As Date)
        ' Αυξάνει τον μετρητή χρήσεων για νέα ημέρα ή τον μηδενίζει

        Try
            Dim encoded As String
            Dim count As Integer
            Dim storedDate As DateTime = ReadStoredDate()
            Dim difference As Long = DateDiff(CallerVerifier.GetString2(-1144210171), storedDate, usageDate)
            If difference > 0 Then
                count = ReadStoredCount()
                ' The test reads the counter before incrementing, so a stored 20 becomes 21, and
                ' only the next call, seeing 21, moves the date.
                If count > 20 Then
                    encoded = Format(usageDate, CallerVerifier.GetString2(-1144116678))
                    encoded = EncryptText(encoded, CipherKey)

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144162019) & encoded & CallerVerifier.GetString2(-1144161779)
                    DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))
                    StoreCount(0)
                Else
                    StoreCount(count + 1)
                End If
            Else
                StoreCount(0)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Startup license check, run only when FormLauncher.UseCache is True. It makes sure a display
    ''' date is stored, builds SystemMasterKey (which also fills StoredDateA, StoredDateB and
    ''' LatestDateText), loads the package string and count, then either registers a seat through
    ''' RegisterSeat (no packages, or IsReady) or activates through TryActivateOnline. Progress
    ''' markers go to MainMenuHelper.LastResult so a failure point can be traced; an exception
    ''' appends its message and is shown.
    ''' </summary>
    Public Shared Sub RunLicenseCheck(ByVal days As Integer)
        ' Ελέγχει αν υπάρχουν ενεργά πακέτα για την εγκατάσταση
        Dim stored As String
        Dim failure As Exception

        Try
            If FormLauncher.UseCache = False Then Return
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930795)

            ' Looked up first; only when empty is the stored date formatted for display, encrypted
            ' with CipherKey and written.
            stored = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144217224))
            If stored.Length = 0 Then
                DataAccess.ControlTypeName = AppHelper.FormatDateForDisplay(ReadStoredDate())
                stored = DataAccess.ControlTypeName

                DataAccess.ControlTypeName = EncryptText(DataAccess.ControlTypeName, CipherKey)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526576) & DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144025107)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))
            End If

            ' Must run before RegisterSeat, which reads the StoredDateB and LatestDateText this
            ' call fills; without them FormatDateDashes returns empty and the date conversion in
            ' RegisterSeat throws.
            SystemMasterKey = BuildSystemMasterKey()
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930872)

            ' Ανάγνωση των πακέτων
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144166822)
            PackageString = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143526627)

            If PackageString.Length > 0 Then
                ' The keys cached here are reused later by the transfer branches of ReleaseSeat
                ' and the refresh methods.
                CachedMachineKey = ReadMachineKey()
                CachedUserKey = ReadUserKey()
                PackageString = AesCrypto.Decrypt(PackageString, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930943)
                ' Πλήθος πακέτων για την έκδοση
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526171)
                ' The count query runs only when a package string exists; otherwise PackageCount
                ' is forced to 0, which selects RegisterSeat below.
                PackageCount = DataAccess2.ExecuteIntQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883))
            Else
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930961)
                PackageCount = 0
            End If

            If DataAccess.TestActiveConnection(False) = True Then
                ' A zero flag shows an error and the registration form but does not stop the
                ' method; the branch below still runs.
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ShowRegistrationForm(days, False)
                End If

                ' Or evaluates both sides. No packages or a set IsReady leads to seat
                ' registration; otherwise the online activation runs with messages off.
                If PackageCount = 0 Or FormLauncher.IsReady Then
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930522)
                    RegisterSeat(days)
                Else
                    TryActivateOnline(False, False)
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1141930563)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ShowRegistrationForm(days, False)
            End If

        Catch ex As Exception
            failure = ex
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & failure.Message & CallerVerifier.GetString2(-1144108132)
            XtraMessageBox.Show(failure.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Joins a random digit, StoredDateA, another random digit, StoredDateB and LatestDateText,
    ''' then signs the result with SignActivationCode, which needs exactly 20 digits: the three date
    ''' texts must total 18 characters, for example six each, the length FormatDateDashes reads. The
    ''' three shared date fields keep the values read here. Any exception returns empty.
    ''' </summary>
    Private Shared Function BuildSystemMasterKey() As String
        ' Δημιουργεί το κύριο κλειδί του συστήματος
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526466)
            StoredDateA = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            StoredDateA = DecryptText(StoredDateA, CipherKey)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526557)
            StoredDateB = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            StoredDateB = DecryptText(StoredDateB, CipherKey)

            LatestDateText = GetLatestDate()

            Dim firstDigit, secondDigit As String
            Dim generator As New Random

            ' Random.Next(2, 10) excludes the upper bound, so each digit is 2 to 9; a new Random
            ' is created on each call.
            firstDigit = CStr(generator.Next(2, 10))
            secondDigit = CStr(generator.Next(2, 10))

            Return SignActivationCode(firstDigit & StoredDateA & secondDigit & StoredDateB & LatestDateText)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Requires 20 characters, XORs each digit with 1 and appends the doubled digit sum mod 9,
    ''' giving 21. Example: '12345678901234567890' becomes '03254769810325476981', whose doubled
    ''' digit sum is 180, and 180 mod 9 = 0, so the result ends in '0'. With a non-digit in the
    ''' input both helper steps swallow the error and the 20 characters come back unchanged.
    ''' </summary>
    Public Shared Function SignActivationCode(ByVal code As String) As String
        ' Αντιστροφή ψηφίων και προσθήκη check digit modulo 9
        Try
            If code.Length <> 20 Then Return String.Empty

            InvertDigitsInPlace(code)

            AppendWeightedChecksum(code, 9)

            Return code
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The same transform as InvertDigits in a separate copy: XOR 1 on every digit, and the input
    ''' stays unchanged when any character is not a digit.
    ''' </summary>
    Public Shared Sub InvertDigitsInPlace(ByRef digits As String)
        ' XOR 1 σε κάθε ψηφίο
        Try
            Dim index As Integer
            Dim result As String = String.Empty
            Dim value As Byte
            Dim digit As Char

            For index = 0 To digits.Length - 1
                digit = CChar(digits.Substring(index, 1))
                value = CByte(Convert.ToSByte(CStr(digit), 10) Xor 1)
                result &= CStr(value)
            Next
            digits = result

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends (2 × digit sum) mod modulus as text. With modulus 9 the digit is 0 to 8; with an
    ''' even modulus such as 10 only even digits appear. A modulus of 0 makes Mod throw, and the
    ''' catch leaves the string as it was.
    ''' </summary>
    Public Shared Sub AppendWeightedChecksum(ByRef digits As String, ByVal modulus As Byte)
        ' Προσθέτει το άθροισμα των διπλάσιων ψηφίων modulo τον δοσμένο αριθμό
        Try
            Dim digit As Char
            Dim total As Long = 0
            For index As Integer = 0 To digits.Length - 1
                digit = CChar(digits.Substring(index, 1))
                total = total + Convert.ToInt32(CStr(digit), 10) * 2
            Next
            digits = digits & (total Mod CLng(modulus)).ToString

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the newest of a fixed starting date and five scalar query results, formatted with
    ''' the CallerVerifier format. Comparisons use late-bound Object '&gt;', so they work on
    ''' whatever date values the queries return; any failure returns a fixed fallback text.
    ''' </summary>
    Public Shared Function GetLatestDate() As String
        ' Επιστρέφει τη νεότερη ημερομηνία από τους πίνακες
        Try
            Dim latest As Object = CDate(CallerVerifier.GetString2(-1144842496))
            Dim candidate As Object

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141930710)
            candidate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' The outer If skips the comparison when the query returned DBNull, which a date
            ' comparison cannot take.
            If candidate IsNot DBNull.Value Then If candidate > latest Then latest = candidate

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141930277)
            candidate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If candidate IsNot DBNull.Value Then If candidate > latest Then latest = candidate

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141930422)
            candidate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If candidate IsNot DBNull.Value Then If candidate > latest Then latest = candidate

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141929995)
            candidate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If candidate IsNot DBNull.Value Then If candidate > latest Then latest = candidate

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141930142)
            candidate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If candidate IsNot DBNull.Value Then If candidate > latest Then latest = candidate

            Return Format(latest, CallerVerifier.GetString2(-1144131121))
        Catch
            Return CallerVerifier.GetString2(-1141929749)
        End Try
    End Function

    ''' <summary>
    ''' Splits a six-character text into three two-character fields joined by the separator, so
    ''' 'abcdef' becomes 'ab', 'cd' and 'ef' with separators between; shorter text returns empty and
    ''' characters after the sixth are dropped.
    ''' </summary>
    Public Shared Function FormatDateDashes(ByVal dateText As String) As String
        Try
            Return dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(2, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(4, 2)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Registers this installation: sends the license code, package string and count, and three
    ''' dates to a procedure, and when it returns a seat id, stores the returned code and stripped
    ''' path locally, resets the secondary counter and confirms the seat through a second procedure.
    ''' A missing seat id or any error shows a message and opens the registration form; zero
    ''' affected rows shows a message and returns. Depends on RunLicenseCheck having filled the
    ''' package and date fields.
    ''' </summary>
    Public Shared Sub RegisterSeat(ByVal days As Integer)
        ' Καταχωρεί την ενεργοποίηση στον διακομιστή αδειών
        Dim command, resetCommand As SqlCommand
        Dim newCode, message As String
        Dim seatId As Integer = 0

        Try
            CachedMachineKey = ReadMachineKey()
            CachedUserKey = ReadUserKey()

            ' Ανάγνωση του κωδικού διακομιστή
            ServerCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            ' An empty code only warns; the procedure is still called with an empty parameter.
            If ServerCode.Length > 0 Then
                ServerCode = AesCrypto.Decrypt(ServerCode, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525566)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' DataAccess.ReopenConnection runs before each command so DataAccess.CommandConnection
            ' is open when ExecuteNonQuery runs.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1143525137), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = ServerCode
            command.Parameters.Add(CallerVerifier.GetString2(-1143525177), SqlDbType.VarChar, 25)
            command.Parameters(CallerVerifier.GetString2(-1143525177)).Value = PackageString
            command.Parameters.Add(CallerVerifier.GetString2(-1143525167), SqlDbType.SmallInt)
            command.Parameters(CallerVerifier.GetString2(-1143525167)).Value = PackageCount
            command.Parameters.Add(CallerVerifier.GetString2(-1143525187), SqlDbType.Date)
            ' The first date comes from ReadStoredDate, which falls back to today on error; the
            ' other two are rebuilt from the shared six-character texts through FormatDateDashes
            ' and Convert.ToDateTime, which throws on an empty or unreadable text and reaches the
            ' outer catch.
            command.Parameters(CallerVerifier.GetString2(-1143525187)).Value = ReadStoredDate()
            command.Parameters.Add(CallerVerifier.GetString2(-1143525247), SqlDbType.Date)
            command.Parameters(CallerVerifier.GetString2(-1143525247)).Value = Convert.ToDateTime(FormatDateDashes(StoredDateB))
            command.Parameters.Add(CallerVerifier.GetString2(-1143525228), SqlDbType.Date)
            command.Parameters(CallerVerifier.GetString2(-1143525228)).Value = Convert.ToDateTime(FormatDateDashes(LatestDateText))
            command.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
            ' Three outputs follow: the new code (up to 25 characters), a message of unlimited
            ' length and the seat id.
            command.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
            Try
                newCode = String.Empty
                message = String.Empty

                command.ExecuteNonQuery()

                If command.Parameters(CallerVerifier.GetString2(-1144161841)).Value IsNot DBNull.Value Then newCode = CStr(command.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161831)).Value IsNot DBNull.Value Then message = CStr(command.Parameters(CallerVerifier.GetString2(-1144161831)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then seatId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)

                ' Only a positive seat id counts as success; 0 or NULL shows the server's message
                ' and the registration form.
                If seatId > 0 Then
                    Dim scripts As New List(Of String)
                    Dim encryptedCode As String = AesCrypto.Encrypt(newCode, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Dim affected As Integer = 0
                    ' This statement must report affected rows before the local script runs; zero
                    ' rows shows an information message and returns without touching local data.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & encryptedCode & CallerVerifier.GetString2(-1144161360)
                    DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, affected, 30)
                    If affected > 0 Then
                        scripts.Add(CallerVerifier.GetString2(-1144161776) & encryptedCode & CallerVerifier.GetString2(-1144252568) & encryptedPath & CallerVerifier.GetString2(-1144101318))
                        If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                            StoreSecondaryCount(0)

                            DataAccess.ReopenConnection(DataAccess.CommandConnection)
                            ' The same procedure ReportSeatUsage runs, called inline here so its
                            ' errors reach the inner catch.
                            resetCommand = New SqlCommand(CallerVerifier.GetString2(-1143525251), DataAccess.CommandConnection)
                            resetCommand.CommandType = CommandType.StoredProcedure
                            resetCommand.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                            resetCommand.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
                            resetCommand.ExecuteNonQuery()
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525675)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If

                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144497438)) & CallerVerifier.GetString2(-1144069676) & message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ShowRegistrationForm(days, False)
                End If
            Catch innerEx As Exception
                XtraMessageBox.Show(innerEx.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShowRegistrationForm(days, False)
            Finally
                command = Nothing
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ShowRegistrationForm(days, False)
        End Try
    End Sub

    ''' <summary>
    ''' The StartsWith test ignores case but Replace does not, and Replace uses the address with a
    ''' trailing separator added; a path whose prefix differs only in case, or that equals the
    ''' address with nothing after it, comes back unchanged. Replace also removes the prefix text
    ''' wherever else it occurs in the path.
    ''' </summary>
    Public Shared Function StripProductPrefix(ByVal path As String) As String
        ' Αφαιρεί τη διεύθυνση του διακομιστή από την αρχή της διαδρομής
        Try
            If path.ToUpper.StartsWith(MainMenuHelper.ServerAddress.ToUpper) Then
                Dim prefix As String = MainMenuHelper.ServerAddress
                If Not prefix.EndsWith(CallerVerifier.GetString2(-1144129081)) Then prefix &= CallerVerifier.GetString2(-1144129081)
                Return path.Replace(prefix, String.Empty)
            End If
            Return path

        Catch
            Return path
        End Try
    End Function

    ''' <summary>
    ''' Inverse of StripProductPrefix: a path already starting with MainMenuHelper.ServerAddress in
    ''' any case is returned as is; otherwise AppHelper.CombinePathSegments puts the address in
    ''' front.
    ''' </summary>
    Public Shared Function AddProductPrefix(ByVal path As String) As String
        ' Εξασφαλίζει τη διεύθυνση του διακομιστή ως πρόθεμα
        Try
            If path.ToUpper.StartsWith(MainMenuHelper.ServerAddress.ToUpper) Then
                Return path
            End If
            Return AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, path)

        Catch
            Return path
        End Try
    End Function

    ''' <summary>
    ''' Maps slots 1 to 4 to positions 0, 9, 13 and 16, so slot 3 returns the character at 13; any
    ''' other slot falls back to position 0, and a code too short for the position returns empty.
    ''' </summary>
    Public Shared Function GetDigitAt(ByVal code As String, ByVal slot As Byte) As String
        ' Επιστρέφει το ψηφίο της δοσμένης θέσης
        Dim position As Byte = 0

        Try
            If slot = 1 Then
                position = 0
            ElseIf slot = 2 Then
                position = 9
            ElseIf slot = 3 Then
                position = 13
            ElseIf slot = 4 Then
                position = 16
            End If
            Return code.Substring(position, 1)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Pads each dot-separated part to at least two digits and joins them with the CallerVerifier
    ''' separator, so parts '1', '2', '10' become '01', '02', '10'. Longer parts stay whole: '123'
    ''' stays '123'. The final Substring drops exactly one trailing character, which removes the
    ''' trailing separator only when that separator is one character.
    ''' </summary>
    Public Shared Function FormatVersionCode(version As String) As String
        ' Μορφοποιεί κάθε τμήμα της έκδοσης σε δύο ψηφία
        Dim result As String
        Dim index As Integer

        Try
            Dim parts() As String = version.Split("."c)
            result = String.Empty
            For index = 0 To parts.Length - 1
                result = result & parts(index).PadLeft(2, "0"c) & CallerVerifier.GetString2(-1144031885)
            Next
            result = result.Substring(0, result.Length - 1)
            Return result

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same formatting applied to the running product's version. RefreshLicenseData sends the
    ''' result in a 12-character parameter, which fits four two-digit parts with three one-character
    ''' separators (11 characters).
    ''' </summary>
    Public Shared Function GetVersionCode() As String
        ' Επιστρέφει την έκδοση του προγράμματος με δύο ψηφία ανά τμήμα
        Dim result As String
        Dim index As Integer

        Try
            Dim parts() As String = AppHost.ProductInfo.Info.Version.ToString.Split("."c)
            result = String.Empty
            For index = 0 To parts.Length - 1
                result = result & parts(index).PadLeft(2, "0"c) & CallerVerifier.GetString2(-1144031885)
            Next
            result = result.Substring(0, result.Length - 1)
            Return result

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' AES-decrypts the stored value that most server calls read as the license code; empty when
    ''' nothing is stored or on error, and callers such as ReleaseSeat stop when they get empty.
    ''' </summary>
    Public Shared Function ReadLicenseSerial() As String
        ' Επιστρέφει τον αποκρυπτογραφημένο κωδικό άδειας
        Try
            Dim machineKey, userKey As String
            Dim stored As String = String.Empty
            machineKey = ReadMachineKey()
            userKey = ReadUserKey()

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            If stored.Length > 0 Then
                stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Return stored
            End If
            Return String.Empty

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Decrypts a second stored value that the seat procedures send in a 24-character parameter;
    ''' empty when absent or on error.
    ''' </summary>
    Public Shared Function ReadSecondarySerial() As String
        ' Επιστρέφει τον δεύτερο αποκρυπτογραφημένο κωδικό
        Try
            Dim machineKey, userKey As String
            Dim stored As String = String.Empty
            machineKey = ReadMachineKey()
            userKey = ReadUserKey()

            stored = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143656732), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            If stored.Length > 0 Then
                stored = AesCrypto.Decrypt(stored, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Return stored
            End If
            Return String.Empty

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Logs the title to MainMenuHelper.LastResult, closes any splash screen and shows a
    ''' MessageForm with title, detail and a closing line, unless FormLauncher.ActivateOwnedForm
    ''' finds and activates an owned form of the CallerVerifier name. If showing fails it writes a
    ''' diagnostics report, sets MainMenuHelper.SentinelValue to 657893, the value SaveLicenseRecord
    ''' and CheckServerNotice test to return early, and appends a marker to the status caption.
    ''' </summary>
    Public Shared Sub ShowStatusMessage(ByVal title As String, ByVal detail As String)
        ' Χειρισμός σφάλματος της προστασίας

        Try
            ' 0. Ενημέρωσε το log
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & title & CallerVerifier.GetString2(-1144108132)

            ' 1. Κλείσε κάθε ενεργό παράθυρο αναμονής
            Try
                ' Has its own Try so a splash-screen error does not keep the message from being
                ' shown.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Catch
            End Try

            ' 2. Εμφάνιση του μηνύματος
            Dim text As String = title & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144160436)) & detail & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1141929754))
            If FormLauncher.ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1143180057)) = False Then
                Dim notice As New MessageForm(text)
                AppHost.AppHost.AppHost().AddOwnedForm(notice)
                notice.ShowDialog()
            End If

        Catch
            AppHelper.WriteDiagnosticsReport()
            MainMenuHelper.SentinelValue = 657893

            AppHost.AppHost.AppHost().LicenseStatusItem.Caption &= CallerVerifier.GetString2(-1143180086)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the four digits at positions 33 to 36 of a 37-character code; callers keep positions 0
    ''' to 31 as serialPart, and RegisterMachine builds this shape when it appends a four-digit
    ''' sequence. A code ending in '0007' gives 7. The separator must appear somewhere in the code;
    ''' otherwise, or for any other length, the result is 0. A non-numeric tail shows a 10-second
    ''' alert and returns 0.
    ''' </summary>
    Public Shared Function ParseSeatNumber(ByVal code As String) As Integer
        ' Επιστρέφει τον αύξοντα αριθμό ενός κωδικού 37 χαρακτήρων
        Try
            If code.Length <> 37 Then Return 0

            Dim separator As Integer = code.IndexOf(CallerVerifier.GetString2(-1144104199))

            If separator > -1 Then
                Return Convert.ToInt32(code.Substring(33, 4))
            End If
            Return 0

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929981) & ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

#Region "Έλεγχοι εγκατάστασης"

    ''' <summary>
    ''' Confirms that the id kept in three places, the database, the registry under
    ''' DataAccess.SettingsKey and a file in the Windows folder, decrypts to the same text; each
    ''' copy uses CipherKey plus its own suffix, as RegisterMachine writes them. A missing source
    ''' shows a status message but checking continues, and only the final comparison decides the
    ''' result; a mismatch or an exception shows a message and returns False.
    ''' </summary>
    Public Shared Function VerifyInstallation() As Boolean
        ' Ελέγχει ότι τα τρία αντίγραφα του αναγνωριστικού συμφωνούν
        Dim title As String = TranslationModule.Translate(CallerVerifier.GetString2(-1141929953))

        Try
            Dim fileSerial, databaseSerial, registrySerial As String

            ' 1. Έλεγχος ύπαρξης του αρχείου
            Dim filePath As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), CallerVerifier.GetString2(-1144160341))
            ' A missing file shows a message here; AppHelper.IsFileAccessible then governs whether
            ' the read below runs, and fileSerial otherwise stays empty.
            If System.IO.File.Exists(filePath) = False Then ShowStatusMessage(title, CallerVerifier.GetString2(-1144101506))

            databaseSerial = String.Empty
            registrySerial = String.Empty
            fileSerial = String.Empty

            ' 2. Ανάγνωση από τη βάση
            databaseSerial = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144175144), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            If databaseSerial.Length = 0 Then
                ShowStatusMessage(title, CallerVerifier.GetString2(-1144118448))
            Else
                databaseSerial = DecryptText(databaseSerial, CipherKey & CallerVerifier.GetString2(-1144160323))
            End If

            ' 3. Ανάγνωση από το registry
            registrySerial = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144160399), String.Empty))
            If registrySerial.Length = 0 Then
                ShowStatusMessage(title, CallerVerifier.GetString2(-1144116718))
            Else
                registrySerial = DecryptText(registrySerial, CipherKey & CallerVerifier.GetString2(-1144160332))
            End If

            ' 4. Ανάγνωση από το αρχείο
            If AppHelper.IsFileAccessible(filePath) = True Then
                Dim reader As New System.IO.StreamReader(filePath)
                fileSerial = reader.ReadLine()
                reader.Close()
                If fileSerial.Length = 0 Then
                    ShowStatusMessage(title, CallerVerifier.GetString2(-1144033896))
                Else
                    fileSerial = DecryptText(fileSerial, CipherKey & CallerVerifier.GetString2(-1144160382))
                End If
            End If

            ' Both comparisons are evaluated; all three texts must be equal.
            If databaseSerial = fileSerial And fileSerial = registrySerial Then Return True
            ShowStatusMessage(title, CallerVerifier.GetString2(-1144110061))

        Catch ex As Exception
            ShowStatusMessage(title, CallerVerifier.GetString2(-1141929568) & ex.Message.ToString)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Creates or reuses an id, optionally appends a separator and a four-digit sequence, and
    ''' stores it encrypted three ways: database first, then file and registry. Sequence 7 gives a
    ''' '0007' tail; 12345 is not truncated and gives a 38-character code that ParseSeatNumber
    ''' rejects. File and registry failures only show a message, so True is returned once the
    ''' database script succeeds, and FormLauncher.ServerName is set to the id.
    ''' </summary>
    Public Shared Function RegisterMachine(ByVal existingId As String, ByVal sequence As Integer) As Boolean
        ' Καταχωρεί το αναγνωριστικό στη βάση, στο αρχείο και στο registry
        Dim machineId As String
        Dim title As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144160720))

        Try
            ' 0. Νέο ή υπάρχον αναγνωριστικό
            If existingId = String.Empty Then
                ' Guid.NewGuid gives a fresh random id on each call, with the same separator
                ' string removed from its text.
                machineId = Guid.NewGuid.ToString.Replace(CallerVerifier.GetString2(-1144104199), String.Empty)
            Else
                machineId = existingId
            End If

            If sequence > 0 Then machineId = machineId & CallerVerifier.GetString2(-1144104199) & sequence.ToString.PadLeft(4, "0"c)

            Dim scripts As List(Of String)
            ' Three passwords, CipherKey plus a per-place suffix, give three different cipher
            ' texts for the same id, so VerifyInstallation must decrypt each copy with its
            ' matching suffix.
            Dim databaseCode As String = EncryptText(machineId, CipherKey & CallerVerifier.GetString2(-1144160323))
            Dim registryCode As String = EncryptText(machineId, CipherKey & CallerVerifier.GetString2(-1144160332))
            Dim fileCode As String = EncryptText(machineId, CipherKey & CallerVerifier.GetString2(-1144160382))

            ' 1. Καταχώρηση στη βάση
            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144160353) & databaseCode & CallerVerifier.GetString2(-1144161545))
            ' The file and registry are written only after the database script succeeds, so a
            ' failed database write leaves the other two copies as they were.
            If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then

                ' 2. Καταχώρηση στο αρχείο
                Try
                    ' Written as code page 1253 bytes; VerifyInstallation reads the first line
                    ' back with a StreamReader.
                    AppHelper.WriteBytesWithCodePage(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), CallerVerifier.GetString2(-1144160341)), fileCode, 1253)
                Catch
                    ShowStatusMessage(title, CallerVerifier.GetString2(-1144116718))
                End Try

                ' 3. Καταχώρηση στο registry
                Try
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144160399), registryCode, RegistryValueKind.String)
                Catch
                    ShowStatusMessage(title, CallerVerifier.GetString2(-1144033896))
                End Try

                FormLauncher.ServerName = machineId
                Return True
            End If

            ShowStatusMessage(title, CallerVerifier.GetString2(-1144118448))
            Return False

        Catch
            ShowStatusMessage(title, CallerVerifier.GetString2(-1144110061))
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Sends this seat's details to a server procedure and acts on its outputs: returned codes are
    ''' stored locally and the seat reset, a bonus count re-registers the machine id with that
    ''' sequence, a release flag runs the secondary online activation and marks the seat released,
    ''' and a transfer flag installs the returned 24-character code. Nothing happens when no license
    ''' serial is stored or the connection test fails; errors show a 10-second alert.
    ''' </summary>
    Public Shared Sub ReleaseSeat(ByVal code As String, ByVal showMessages As Boolean)
        ' Ενημέρωση της βάσης για την ενεργοποίηση
        Try
            Dim command As SqlCommand
            Dim scripts As List(Of String)
            Dim codeA, codeB, codeC, codeD, serialPart, transferCode As String
            Dim bonusCount, sequenceNumber As Integer

            ' A 37-character code is split into the 32-character serialPart and the sequence from
            ' ParseSeatNumber; any other code is sent whole with sequence 0.
            If code.Length = 37 Then
                serialPart = code.Substring(0, 32)
                sequenceNumber = ParseSeatNumber(code)
            Else
                serialPart = code
                sequenceNumber = 0
            End If

            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Exit Sub

            If CBool(DataAccess.TestActiveConnection(False)) Then
                Dim releaseFlag As Boolean = False
                Dim transferFlag As Boolean = False
                transferCode = String.Empty

                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141929550), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                command.Parameters.Add(CallerVerifier.GetString2(-1141929584), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929584)).Value = 0
                command.Parameters.Add(CallerVerifier.GetString2(-1141929626), SqlDbType.VarChar, 24)
                command.Parameters(CallerVerifier.GetString2(-1141929626)).Value = ReadSecondarySerial()
                command.Parameters.Add(CallerVerifier.GetString2(-1144174796), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1144174796)).Value = serialPart
                command.Parameters.Add(CallerVerifier.GetString2(-1141929654), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929654)).Value = StartupUpdater.ComputeRegistryCode(CallerVerifier.GetString2(-1144188880), CallerVerifier.GetString2(-1144188471))
                command.Parameters.Add(CallerVerifier.GetString2(-1144174848), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144174848)).Value = sequenceNumber
                command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929640), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929640)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929682), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929682)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929678), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929678)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
                command.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929715), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929715)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929234), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929234)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929227), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929227)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929251), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929251)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929311), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929311)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                bonusCount = 0
                Dim hasCodes As Boolean = False
                codeA = String.Empty
                codeB = String.Empty
                codeC = String.Empty
                codeD = String.Empty

                ' Outputs are copied only when not NULL, so the locals keep their defaults and the
                ' shared RecordId keeps whatever an earlier call left.
                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then RecordId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929640)).Value IsNot DBNull.Value Then bonusCount = CInt(command.Parameters(CallerVerifier.GetString2(-1141929640)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929682)).Value IsNot DBNull.Value Then transferFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929682)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929678)).Value IsNot DBNull.Value Then releaseFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929678)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161841)).Value IsNot DBNull.Value Then transferCode = CStr(command.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929715)).Value IsNot DBNull.Value Then hasCodes = CBool(command.Parameters(CallerVerifier.GetString2(-1141929715)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929234)).Value IsNot DBNull.Value Then codeA = CStr(command.Parameters(CallerVerifier.GetString2(-1141929234)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929227)).Value IsNot DBNull.Value Then codeB = CStr(command.Parameters(CallerVerifier.GetString2(-1141929227)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929251)).Value IsNot DBNull.Value Then codeC = CStr(command.Parameters(CallerVerifier.GetString2(-1141929251)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929311)).Value IsNot DBNull.Value Then codeD = CStr(command.Parameters(CallerVerifier.GetString2(-1141929311)).Value)

                scripts = New List(Of String)
                ' Αποθήκευση των κωδικών που επέστρεψε ο διακομιστής
                If hasCodes = True Then
                    If codeA.Length > 0 Then
                        codeA = EncryptText(codeA, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144162019) & codeA & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeB.Length > 0 Then
                        codeB = EncryptText(codeB, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144161576) & codeB & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeC.Length > 0 Then
                        codeC = EncryptText(codeC, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141931169) & codeC & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeD.Length > 0 Then
                        codeD = EncryptText(codeD, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141929316) & codeD & CallerVerifier.GetString2(-1141929335))
                    End If

                    If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                        ' After the codes are stored the seat is reset on the server and
                        ' connection settings reloaded, so later calls use the new values.
                        ResetSeat(RecordId)
                        DataAccess.LoadConnectionSettings()
                        If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929354), 5000)
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929465), 10000)
                    End If
                End If

                ' Παροχή bonus
                If bonusCount = 0 Then
                    ' Χωρίς bonus
                Else
                    ' bonusCount becomes RegisterMachine's sequence, so the stored id gains a
                    ' four-digit tail; serialPart is the 32-character id when the incoming code
                    ' had 37 characters.
                    RegisterMachine(serialPart, bonusCount)
                End If

                ' Ενημέρωση ανά περίπτωση
                If RecordId > 0 Then
                    If releaseFlag = True Then
                        ' Release takes precedence over transfer when both flags are set, because
                        ' of the ElseIf.
                        TryActivateOnline(False, True)
                        MarkSeatReleased(RecordId)

                    ElseIf transferFlag = True Then
                        ' The output parameter allows 25 characters, but only exactly 24 is
                        ' accepted.
                        If transferCode.Length <> 24 Then
                            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161982)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' The list is cleared and refilled with the same four statements
                        ' TryActivateOnline stores after activation, encrypted with the cached
                        ' machine and user keys.
                        scripts.Clear()
                        scripts.Add(CallerVerifier.GetString2(-1144161614))
                        scripts.Add(CallerVerifier.GetString2(-1144161668))
                        scripts.Add(CallerVerifier.GetString2(-1144161704) & EncryptText(CallerVerifier.GetString2(-1144099316), CipherKey) & CallerVerifier.GetString2(-1144161779))

                        Dim encryptedCode As String = AesCrypto.Encrypt(transferCode, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        scripts.Add(CallerVerifier.GetString2(-1144161776) & encryptedCode & CallerVerifier.GetString2(-1144252568) & encryptedPath & CallerVerifier.GetString2(-1144101318))

                        If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                            Dim affected As Integer = 0
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & encryptedCode & CallerVerifier.GetString2(-1144161360)
                            DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, affected, 30)
                            ' Only when the follow-up statement reports affected rows are the
                            ' secondary counter reset and the seat removed on the server; both
                            ' paths then leave the method.
                            If affected > 0 Then
                                StoreSecondaryCount(0)
                                RemoveSeat(RecordId)
                                If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929018), 5000)
                                Exit Sub
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929081) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow and failure rules as ReleaseSeat through a different procedure that also returns
    ''' edition, tier, customer and contact details and the used and maximum seat counts into the
    ''' shared fields. Tier is converted with CByte, so a value above 255 throws, and the catch's
    ''' alert replaces all later steps.
    ''' </summary>
    Public Shared Sub RefreshSeatData(ByVal code As String, ByVal showMessages As Boolean)
        ' Ενημέρωση της βάσης για την ενεργοποίηση με τα στοιχεία του πελάτη
        Try
            Dim command As SqlCommand
            Dim scripts As List(Of String)
            Dim codeA, codeB, codeC, codeD, serialPart, transferCode As String
            Dim bonusCount, sequenceNumber As Integer

            If code.Length = 37 Then
                serialPart = code.Substring(0, 32)
                sequenceNumber = ParseSeatNumber(code)
            Else
                serialPart = code
                sequenceNumber = 0
            End If

            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Exit Sub

            If CBool(DataAccess.TestActiveConnection(False)) Then
                Dim releaseFlag As Boolean = False
                Dim transferFlag As Boolean = False
                transferCode = String.Empty

                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141929072), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                command.Parameters.Add(CallerVerifier.GetString2(-1141929584), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929584)).Value = 0
                command.Parameters.Add(CallerVerifier.GetString2(-1141929626), SqlDbType.VarChar, 24)
                command.Parameters(CallerVerifier.GetString2(-1141929626)).Value = ReadSecondarySerial()
                command.Parameters.Add(CallerVerifier.GetString2(-1144174796), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1144174796)).Value = serialPart
                command.Parameters.Add(CallerVerifier.GetString2(-1141929654), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929654)).Value = StartupUpdater.ComputeRegistryCode(CallerVerifier.GetString2(-1144188880), CallerVerifier.GetString2(-1144188471))
                command.Parameters.Add(CallerVerifier.GetString2(-1144174848), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144174848)).Value = sequenceNumber
                command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929640), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929640)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929682), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929682)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929678), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929678)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
                command.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929715), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929715)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929234), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929234)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929227), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929227)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929251), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929251)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929311), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929311)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144335346), SqlDbType.SmallInt)
                command.Parameters(CallerVerifier.GetString2(-1144335346)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929098), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929098)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929121), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141929121)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929172), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929172)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929163), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929163)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929186), SqlDbType.VarChar, 20)
                command.Parameters(CallerVerifier.GetString2(-1141929186)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928733), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141928733)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928758), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141928758)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928739), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141928739)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928799), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141928799)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                bonusCount = 0
                Dim hasCodes As Boolean = False
                codeA = String.Empty
                codeB = String.Empty
                codeC = String.Empty
                codeD = String.Empty

                ' NULL outputs leave the shared fields as they were, so values from an earlier
                ' refresh remain.
                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then RecordId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929640)).Value IsNot DBNull.Value Then bonusCount = CInt(command.Parameters(CallerVerifier.GetString2(-1141929640)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929682)).Value IsNot DBNull.Value Then transferFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929682)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929678)).Value IsNot DBNull.Value Then releaseFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929678)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161841)).Value IsNot DBNull.Value Then transferCode = CStr(command.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929715)).Value IsNot DBNull.Value Then hasCodes = CBool(command.Parameters(CallerVerifier.GetString2(-1141929715)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929234)).Value IsNot DBNull.Value Then codeA = CStr(command.Parameters(CallerVerifier.GetString2(-1141929234)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929227)).Value IsNot DBNull.Value Then codeB = CStr(command.Parameters(CallerVerifier.GetString2(-1141929227)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929251)).Value IsNot DBNull.Value Then codeC = CStr(command.Parameters(CallerVerifier.GetString2(-1141929251)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929311)).Value IsNot DBNull.Value Then codeD = CStr(command.Parameters(CallerVerifier.GetString2(-1141929311)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144335346)).Value IsNot DBNull.Value Then Edition = CInt(command.Parameters(CallerVerifier.GetString2(-1144335346)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929098)).Value IsNot DBNull.Value Then Tier = CByte(command.Parameters(CallerVerifier.GetString2(-1141929098)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929121)).Value IsNot DBNull.Value Then CustomerName = CStr(command.Parameters(CallerVerifier.GetString2(-1141929121)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929172)).Value IsNot DBNull.Value Then CustomerRegion = CStr(command.Parameters(CallerVerifier.GetString2(-1141929172)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929163)).Value IsNot DBNull.Value Then CustomerPhone = CStr(command.Parameters(CallerVerifier.GetString2(-1141929163)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929186)).Value IsNot DBNull.Value Then CustomerEmail = CStr(command.Parameters(CallerVerifier.GetString2(-1141929186)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928733)).Value IsNot DBNull.Value Then ContactName = CStr(command.Parameters(CallerVerifier.GetString2(-1141928733)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928758)).Value IsNot DBNull.Value Then ContactEmail = CStr(command.Parameters(CallerVerifier.GetString2(-1141928758)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928739)).Value IsNot DBNull.Value Then UsedSeats = CInt(command.Parameters(CallerVerifier.GetString2(-1141928739)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928799)).Value IsNot DBNull.Value Then MaxSeats = CInt(command.Parameters(CallerVerifier.GetString2(-1141928799)).Value)

                scripts = New List(Of String)
                ' Αποθήκευση των κωδικών που επέστρεψε ο διακομιστής
                If hasCodes = True Then
                    If codeA.Length > 0 Then
                        codeA = EncryptText(codeA, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144162019) & codeA & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeB.Length > 0 Then
                        codeB = EncryptText(codeB, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144161576) & codeB & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeC.Length > 0 Then
                        codeC = EncryptText(codeC, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141931169) & codeC & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeD.Length > 0 Then
                        codeD = EncryptText(codeD, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141929316) & codeD & CallerVerifier.GetString2(-1141929335))
                    End If

                    If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                        ResetSeat(RecordId)
                        DataAccess.LoadConnectionSettings()
                        If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929354), 5000)
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929465), 10000)
                    End If
                End If

                ' Παροχή bonus
                If bonusCount = 0 Then
                    ' Χωρίς bonus
                Else
                    RegisterMachine(serialPart, bonusCount)
                End If

                ' Ενημέρωση ανά περίπτωση
                If RecordId > 0 Then
                    If releaseFlag = True Then
                        TryActivateOnline(False, True)
                        MarkSeatReleased(RecordId)

                    ElseIf transferFlag = True Then
                        If transferCode.Length <> 24 Then
                            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161982)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        scripts.Clear()
                        scripts.Add(CallerVerifier.GetString2(-1144161614))
                        scripts.Add(CallerVerifier.GetString2(-1144161668))
                        scripts.Add(CallerVerifier.GetString2(-1144161704) & EncryptText(CallerVerifier.GetString2(-1144099316), CipherKey) & CallerVerifier.GetString2(-1144161779))

                        Dim encryptedCode As String = AesCrypto.Encrypt(transferCode, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        scripts.Add(CallerVerifier.GetString2(-1144161776) & encryptedCode & CallerVerifier.GetString2(-1144252568) & encryptedPath & CallerVerifier.GetString2(-1144101318))

                        If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                            Dim affected As Integer = 0
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & encryptedCode & CallerVerifier.GetString2(-1144161360)
                            DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, affected, 30)
                            If affected > 0 Then
                                StoreSecondaryCount(0)
                                RemoveSeat(RecordId)
                                If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929018), 5000)
                                Exit Sub
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929081) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Extends RefreshSeatData's procedure call with this installation's details: two values from
    ''' the first row of the settings summary, truncated to 15 and 150 characters, and
    ''' GetVersionCode. It also receives AllowedMachines, which IsAuthorizedHost checks, and
    ''' ErrorDetails.
    ''' </summary>
    Public Shared Sub RefreshLicenseData(ByVal code As String, ByVal showMessages As Boolean)
        ' Ενημέρωση της βάσης για την ενεργοποίηση με τα στοιχεία της εγκατάστασης
        Try
            Dim command As SqlCommand
            Dim scripts As List(Of String)
            Dim codeA, codeB, codeC, codeD As String
            Dim settings As DataTable
            Dim serialPart, transferCode As String
            Dim bonusCount, sequenceNumber As Integer

            If code.Length = 37 Then
                serialPart = code.Substring(0, 32)
                sequenceNumber = ParseSeatNumber(code)
            Else
                serialPart = code
                sequenceNumber = 0
            End If

            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Exit Sub

            If CBool(DataAccess.TestActiveConnection(False)) Then
                Dim releaseFlag As Boolean = False
                Dim transferFlag As Boolean = False
                transferCode = String.Empty

                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141928777), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                command.Parameters.Add(CallerVerifier.GetString2(-1141929584), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929584)).Value = 0
                command.Parameters.Add(CallerVerifier.GetString2(-1141929626), SqlDbType.VarChar, 24)
                command.Parameters(CallerVerifier.GetString2(-1141929626)).Value = ReadSecondarySerial()
                command.Parameters.Add(CallerVerifier.GetString2(-1144174796), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1144174796)).Value = serialPart
                command.Parameters.Add(CallerVerifier.GetString2(-1141929654), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929654)).Value = StartupUpdater.ComputeRegistryCode(CallerVerifier.GetString2(-1144188880), CallerVerifier.GetString2(-1144188471))
                command.Parameters.Add(CallerVerifier.GetString2(-1144174848), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144174848)).Value = sequenceNumber

                ' These two inputs are added here and given values below from the settings table,
                ' or empty strings when the table is Nothing or has no rows.
                command.Parameters.Add(CallerVerifier.GetString2(-1141928811), SqlDbType.VarChar, 15)
                command.Parameters.Add(CallerVerifier.GetString2(-1141928860), SqlDbType.VarChar, 150)

                settings = DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252))
                If settings Is Nothing OrElse settings.Rows.Count = 0 Then
                    command.Parameters(CallerVerifier.GetString2(-1141928811)).Value = String.Empty
                    command.Parameters(CallerVerifier.GetString2(-1141928860)).Value = String.Empty
                Else
                    ' The first value sent comes from the same settings column IsAuthorizedHost
                    ' later looks for inside AllowedMachines.
                    command.Parameters(CallerVerifier.GetString2(-1141928811)).Value = AppHelper.TruncateWithWarning(CStr(settings.Rows(0).Item(CallerVerifier.GetString2(-1144106143))), 15S, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    command.Parameters(CallerVerifier.GetString2(-1141928860)).Value = AppHelper.TruncateWithWarning(CStr(settings.Rows(0).Item(CallerVerifier.GetString2(-1144105735))), 150S, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                End If

                command.Parameters.Add(CallerVerifier.GetString2(-1141928886), SqlDbType.VarChar, 12)
                command.Parameters(CallerVerifier.GetString2(-1141928886)).Value = GetVersionCode()

                command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929640), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929640)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929682), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929682)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929678), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929678)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
                command.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929715), SqlDbType.Bit)
                command.Parameters(CallerVerifier.GetString2(-1141929715)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929234), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929234)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929227), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929227)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929251), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929251)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929311), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929311)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144335346), SqlDbType.SmallInt)
                command.Parameters(CallerVerifier.GetString2(-1144335346)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929098), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141929098)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929121), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141929121)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929172), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929172)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929163), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1141929163)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141929186), SqlDbType.VarChar, 20)
                command.Parameters(CallerVerifier.GetString2(-1141929186)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928733), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141928733)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928758), SqlDbType.VarChar, 100)
                command.Parameters(CallerVerifier.GetString2(-1141928758)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928739), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141928739)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928799), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141928799)).Direction = ParameterDirection.Output

                command.Parameters.Add(CallerVerifier.GetString2(-1141928865), SqlDbType.VarChar, 200)
                command.Parameters(CallerVerifier.GetString2(-1141928865)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928913), SqlDbType.VarChar, 2000)
                command.Parameters(CallerVerifier.GetString2(-1141928913)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                bonusCount = 0
                Dim hasCodes As Boolean = False
                codeA = String.Empty
                codeB = String.Empty
                codeC = String.Empty
                codeD = String.Empty

                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then RecordId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929640)).Value IsNot DBNull.Value Then bonusCount = CInt(command.Parameters(CallerVerifier.GetString2(-1141929640)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929682)).Value IsNot DBNull.Value Then transferFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929682)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929678)).Value IsNot DBNull.Value Then releaseFlag = CBool(command.Parameters(CallerVerifier.GetString2(-1141929678)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161841)).Value IsNot DBNull.Value Then transferCode = CStr(command.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929715)).Value IsNot DBNull.Value Then hasCodes = CBool(command.Parameters(CallerVerifier.GetString2(-1141929715)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929234)).Value IsNot DBNull.Value Then codeA = CStr(command.Parameters(CallerVerifier.GetString2(-1141929234)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929227)).Value IsNot DBNull.Value Then codeB = CStr(command.Parameters(CallerVerifier.GetString2(-1141929227)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929251)).Value IsNot DBNull.Value Then codeC = CStr(command.Parameters(CallerVerifier.GetString2(-1141929251)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929311)).Value IsNot DBNull.Value Then codeD = CStr(command.Parameters(CallerVerifier.GetString2(-1141929311)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144335346)).Value IsNot DBNull.Value Then Edition = CInt(command.Parameters(CallerVerifier.GetString2(-1144335346)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929098)).Value IsNot DBNull.Value Then Tier = CByte(command.Parameters(CallerVerifier.GetString2(-1141929098)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929121)).Value IsNot DBNull.Value Then CustomerName = CStr(command.Parameters(CallerVerifier.GetString2(-1141929121)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929172)).Value IsNot DBNull.Value Then CustomerRegion = CStr(command.Parameters(CallerVerifier.GetString2(-1141929172)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929163)).Value IsNot DBNull.Value Then CustomerPhone = CStr(command.Parameters(CallerVerifier.GetString2(-1141929163)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141929186)).Value IsNot DBNull.Value Then CustomerEmail = CStr(command.Parameters(CallerVerifier.GetString2(-1141929186)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928733)).Value IsNot DBNull.Value Then ContactName = CStr(command.Parameters(CallerVerifier.GetString2(-1141928733)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928758)).Value IsNot DBNull.Value Then ContactEmail = CStr(command.Parameters(CallerVerifier.GetString2(-1141928758)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928739)).Value IsNot DBNull.Value Then UsedSeats = CInt(command.Parameters(CallerVerifier.GetString2(-1141928739)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928799)).Value IsNot DBNull.Value Then MaxSeats = CInt(command.Parameters(CallerVerifier.GetString2(-1141928799)).Value)

                ' Unlike the other shared fields, these two are cleared before reading, so a NULL
                ' output leaves them empty rather than stale.
                AllowedMachines = String.Empty
                ErrorDetails = String.Empty
                If command.Parameters(CallerVerifier.GetString2(-1141928865)).Value IsNot DBNull.Value Then AllowedMachines = CStr(command.Parameters(CallerVerifier.GetString2(-1141928865)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928913)).Value IsNot DBNull.Value Then ErrorDetails = CStr(command.Parameters(CallerVerifier.GetString2(-1141928913)).Value)

                scripts = New List(Of String)
                ' Αποθήκευση των κωδικών που επέστρεψε ο διακομιστής
                If hasCodes = True Then
                    If codeA.Length > 0 Then
                        codeA = EncryptText(codeA, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144162019) & codeA & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeB.Length > 0 Then
                        codeB = EncryptText(codeB, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1144161576) & codeB & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeC.Length > 0 Then
                        codeC = EncryptText(codeC, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141931169) & codeC & CallerVerifier.GetString2(-1141929335))
                    End If
                    If codeD.Length > 0 Then
                        codeD = EncryptText(codeD, CipherKey)
                        scripts.Add(CallerVerifier.GetString2(-1141929316) & codeD & CallerVerifier.GetString2(-1141929335))
                    End If

                    If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                        ResetSeat(RecordId)
                        DataAccess.LoadConnectionSettings()
                        If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929354), 5000)
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929465), 10000)
                    End If
                End If

                ' Παροχή bonus
                If bonusCount = 0 Then
                    ' Χωρίς bonus
                Else
                    RegisterMachine(serialPart, bonusCount)
                End If

                ' Ενημέρωση ανά περίπτωση
                If RecordId > 0 Then
                    If releaseFlag = True Then
                        TryActivateOnline(False, True)
                        MarkSeatReleased(RecordId)

                    ElseIf transferFlag = True Then
                        If transferCode.Length <> 24 Then
                            If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161982)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        scripts.Clear()
                        scripts.Add(CallerVerifier.GetString2(-1144161614))
                        scripts.Add(CallerVerifier.GetString2(-1144161668))
                        scripts.Add(CallerVerifier.GetString2(-1144161704) & EncryptText(CallerVerifier.GetString2(-1144099316), CipherKey) & CallerVerifier.GetString2(-1144161779))

                        Dim encryptedCode As String = AesCrypto.Encrypt(transferCode, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        scripts.Add(CallerVerifier.GetString2(-1144161776) & encryptedCode & CallerVerifier.GetString2(-1144252568) & encryptedPath & CallerVerifier.GetString2(-1144101318))

                        If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                            Dim affected As Integer = 0
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & encryptedCode & CallerVerifier.GetString2(-1144161360)
                            DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, affected, 30)
                            If affected > 0 Then
                                StoreSecondaryCount(0)
                                RemoveSeat(RecordId)
                                If showMessages = True Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141929018), 5000)
                                Exit Sub
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141929081) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Activates this installation: the stored license code goes to one of two procedures, chosen
    ''' by secondaryMode, which must return a 24-character serial and a 24-character code with no
    ''' error text. Local statements then store the encrypted serial, license code, fixed values and
    ''' code with path; if the final statement affects rows, the counter is reset, the activation
    ''' logged and reported, and the status caption and tooltip rebuilt. Returns True only on that
    ''' full path.
    ''' </summary>
    Public Shared Function TryActivateOnline(ByVal showMessages As Boolean, ByVal secondaryMode As Boolean) As Boolean
        ' Καταχώρηση της αρχικής ενεργοποίησης του υπολογιστή
        Dim seatId As Integer = 0

        Try
            Dim command As SqlCommand
            Dim licenseCode As String
            Dim scripts As List(Of String)
            Dim machineKey, userKey, newSerial As String
            Dim newCode As String = String.Empty

            machineKey = ReadMachineKey()
            userKey = ReadUserKey()

            ' 0. Ανάγνωση του κωδικού διακομιστή
            licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseCode.Length > 0 Then
                licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162470)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' 1. Έλεγχος σύνδεσης
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            Dim errorText, procedureName As String
            ' RunLicenseCheck passes False; ReleaseSeat and the refresh methods pass True on their
            ' release path.
            If secondaryMode = False Then procedureName = CallerVerifier.GetString2(-1144162293) Else procedureName = CallerVerifier.GetString2(-1141928899)

            command = New SqlCommand(procedureName, DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
            command.Parameters.Add(CallerVerifier.GetString2(-1144161795), SqlDbType.VarChar, 25)
            command.Parameters(CallerVerifier.GetString2(-1144161795)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
            command.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output

            command.ExecuteNonQuery()

            newSerial = String.Empty
            newCode = String.Empty
            errorText = String.Empty

            If command.Parameters(CallerVerifier.GetString2(-1144161795)).Value IsNot DBNull.Value Then newSerial = CStr(command.Parameters(CallerVerifier.GetString2(-1144161795)).Value)
            If command.Parameters(CallerVerifier.GetString2(-1144161841)).Value IsNot DBNull.Value Then newCode = CStr(command.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
            If command.Parameters(CallerVerifier.GetString2(-1144161831)).Value IsNot DBNull.Value Then errorText = CStr(command.Parameters(CallerVerifier.GetString2(-1144161831)).Value)
            If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then seatId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)

            ' A non-empty error text from the server takes precedence over the length checks
            ' below.
            If errorText.Length > 0 Then
                If showMessages = True Then XtraMessageBox.Show(errorText, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If newSerial.Length <> 24 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161887)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If newCode.Length <> 24 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161982)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            scripts = New List(Of String)
            Dim encryptedCode As String
            Dim encryptedSerial As String = AesCrypto.Encrypt(newSerial, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            scripts.Add(CallerVerifier.GetString2(-1144162019) & encryptedSerial & CallerVerifier.GetString2(-1144161545))

            Dim encryptedLicense As String = AesCrypto.Encrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            scripts.Add(CallerVerifier.GetString2(-1144161576) & encryptedLicense & CallerVerifier.GetString2(-1144161545))

            scripts.Add(CallerVerifier.GetString2(-1144161614))
            scripts.Add(CallerVerifier.GetString2(-1144161668))
            ' A constant encrypted with CipherKey is written through the same statement the
            ' transfer branches use.
            scripts.Add(CallerVerifier.GetString2(-1144161704) & EncryptText(CallerVerifier.GetString2(-1144099316), CipherKey) & CallerVerifier.GetString2(-1144161779))

            encryptedCode = AesCrypto.Encrypt(newCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Dim encryptedPath As String = AesCrypto.Encrypt(StripProductPrefix(DataAccess2.ExtraConnectionString), machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            scripts.Add(CallerVerifier.GetString2(-1144161776) & encryptedCode & CallerVerifier.GetString2(-1144252568) & encryptedPath & CallerVerifier.GetString2(-1144101318))

            If DataAccess2.RunScriptsWithProgress(Nothing, scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                Dim affected As Integer = 0
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) & encryptedCode & CallerVerifier.GetString2(-1144161360)
                DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, affected, 30)
                If affected > 0 Then
                    ' Αρχικοποίηση των τιμών
                    StoreSecondaryCount(0)
                    ' An empty old serial is logged because this is a fresh activation;
                    ' ReportSeatUsage then confirms the seat id returned above.
                    LogActivation(String.Empty, newSerial, licenseCode)
                    ReportSeatUsage(seatId)
                    ' 784512 is also what CheckLicenseState sets on its normal path;
                    ' SaveLicenseRecord and CheckServerNotice test only for 657893.
                    MainMenuHelper.SentinelValue = 784512
                    AppHost.AppHost.AppHost().LicenseStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143151039))
                    LoadLicenseLabels()
                    ' BuildStatusReport calls the count readers with messages on, so building this
                    ' tooltip can show message boxes.
                    AppHost.AppHost.AppHost().LicenseStatusItem.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1143665975)), BuildStatusReport(), String.Empty, False)

                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161392)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161033)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161190)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144160965)) & licenseCode & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161006)) & newSerial & Environment.NewLine, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Return True
                End If
                Return False
            End If

        Catch ex As Exception
            ' With showMessages False an exception is silent and the method falls through to the
            ' final False.
            If showMessages = True Then
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Records old serial, new serial and license code through a procedure; errors are swallowed
    ''' and the result is always 0, so the return value carries no outcome.
    ''' </summary>
    Public Shared Function LogActivation(ByVal oldSerial As String, ByVal newSerial As String, ByVal licenseCode As String) As Integer
        ' Καταχώρηση της ενεργοποίησης στον διακομιστή
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1143782116), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1143781646), SqlDbType.VarChar, 25)
            command.Parameters(CallerVerifier.GetString2(-1143781646)).Value = oldSerial
            command.Parameters.Add(CallerVerifier.GetString2(-1143781695), SqlDbType.VarChar, 25)
            command.Parameters(CallerVerifier.GetString2(-1143781695)).Value = newSerial
            command.Parameters.Add(CallerVerifier.GetString2(-1144881442), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144881442)).Value = licenseCode
            command.ExecuteNonQuery()

        Catch
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Runs a one-parameter procedure with the seat id. Like RemoveSeat, ClearSeat, ResetSeat and
    ''' ReportSeatUsage, it swallows errors and always returns False, so the result says nothing
    ''' about success.
    ''' </summary>
    Public Shared Function MarkSeatReleased(ByVal seatId As Integer) As Boolean
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141928479), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
            command.ExecuteNonQuery()
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Called after a completed transfer to remove the old seat on the server.
    ''' </summary>
    Public Shared Function RemoveSeat(ByVal seatId As Integer) As Boolean
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141928509), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
            command.ExecuteNonQuery()
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Same shape as RemoveSeat for a different procedure.
    ''' </summary>
    Public Shared Function ClearSeat(ByVal seatId As Integer) As Boolean
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141928538), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
            command.ExecuteNonQuery()
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Called after server-issued codes have been stored locally by ReleaseSeat and the refresh
    ''' methods.
    ''' </summary>
    Public Shared Function ResetSeat(ByVal seatId As Integer) As Boolean
        ' Επιβεβαίωση της ενεργοποίησης στον διακομιστή
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141928551), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
            command.ExecuteNonQuery()
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' The same procedure RegisterSeat calls inline after storing its code; TryActivateOnline calls
    ''' it through this method.
    ''' </summary>
    Public Shared Function ReportSeatUsage(ByVal seatId As Integer) As Boolean
        ' Ενημέρωση της ενεργοποίησης στον διακομιστή
        Dim command As SqlCommand

        Try
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1143525251), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1144161834)).Value = seatId
            command.ExecuteNonQuery()
        Catch
        End Try

        Return False
    End Function

#End Region

#Region "Υπηρεσίες διακομιστή"

    ''' <summary>
    ''' Returns a text for the caller: a translated error when the connection or server flag fails;
    ''' empty when caching is off, no code is stored, the running version is greater or no server
    ''' version is known, or daysLeft is below -30; otherwise the server's message, which is also
    ''' shown. Depending on daysLeft it also shows a reminder or sends a background mail.
    ''' </summary>
    Public Shared Function GetLicenseStatus(ByVal owner As XtraForm) As String
        ' Επιστρέφει το μήνυμα κατάστασης της άδειας ή κενό
        Dim command As SqlCommand

        If FormLauncher.UseCache = False Then
            Return String.Empty
        Else
            Dim licenseCode, remoteVersion As String
            Dim daysLeft As Integer
            Dim message As String
            Dim isOnline As Boolean
            Dim currentVersion As String
            Dim reminderForm, messageForm As MessageForm
            Dim failure As Exception

            Try
                licenseCode = String.Empty
                isOnline = False

                ' 1. Έλεγχος σύνδεσης
                If DataAccess.TestActiveConnection(False) = True Then
                    If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                        Return TranslationModule.Translate(CallerVerifier.GetString2(-1144162069))
                    End If
                    isOnline = True
                Else
                    Return TranslationModule.Translate(CallerVerifier.GetString2(-1144162116))
                End If

                If isOnline = True Then
                    Dim machineKey As String = ReadMachineKey()
                    Dim userKey As String = ReadUserKey()
                    licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                    If licenseCode.Length > 0 Then
                        licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Else
                        Return String.Empty
                    End If
                End If

                daysLeft = 0
                message = String.Empty

                ' 2. Ανάγνωση της κατάστασης από τον διακομιστή
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141928591), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
                command.Parameters.Add(CallerVerifier.GetString2(-1144189860), SqlDbType.Int)
                ' MainMenuHelper.DefaultTitle is sent as an Int parameter.
                command.Parameters(CallerVerifier.GetString2(-1144189860)).Value = MainMenuHelper.DefaultTitle
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144386506), SqlDbType.Date)
                command.Parameters(CallerVerifier.GetString2(-1144386506)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1141928621), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1141928621)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144389316), SqlDbType.VarChar, 12)
                command.Parameters(CallerVerifier.GetString2(-1144389316)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                Dim expiryDate As Date
                If command.Parameters(CallerVerifier.GetString2(-1144386506)).Value IsNot DBNull.Value Then expiryDate = CDate(command.Parameters(CallerVerifier.GetString2(-1144386506)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1141928621)).Value IsNot DBNull.Value Then daysLeft = CInt(command.Parameters(CallerVerifier.GetString2(-1141928621)).Value)
                If command.Parameters(CallerVerifier.GetString2(-1144161831)).Value IsNot DBNull.Value Then message = CStr(command.Parameters(CallerVerifier.GetString2(-1144161831)).Value)

                ' Έκδοση του διακομιστή
                remoteVersion = String.Empty
                If command.Parameters(CallerVerifier.GetString2(-1144389316)).Value IsNot DBNull.Value Then remoteVersion = CStr(command.Parameters(CallerVerifier.GetString2(-1144389316)).Value)

                ' TrimVersionSuffix cuts both versions at the last occurrence of the
                ' CallerVerifier separator, so only the parts before it are compared.
                currentVersion = CStr(TrimVersionSuffix(AppHost.ProductInfo.Info.Version.ToString))
                If remoteVersion.Length > 0 Then remoteVersion = CStr(TrimVersionSuffix(remoteVersion))

                ' Versions are compared as strings, character by character, so '1.10' counts as
                ' less than '1.9'. When the running version is greater, or the server gave none,
                ' the user is warned, IsActivated is set and an empty text is returned.
                If currentVersion > remoteVersion Or remoteVersion = String.Empty Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1141928670)), currentVersion) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1141928291)) & CallerVerifier.GetString2(-1144118488) & remoteVersion & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1141927988)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1141928113)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    AppHost.AppHost.AppHost().LicenseStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1141927840))
                    IsActivated = True
                    Return String.Empty
                End If

                If DataAccess.IsSetupDone Then
                    ' And evaluates both sides; 1 to 29 days shows a reminder with 30 minus
                    ' daysLeft (12 gives 18), more than 30 sends a background mail, and exactly 30
                    ' does neither.
                    If daysLeft > 0 And daysLeft < 30 Then
                        Dim reminderText As String = CallerVerifier.GetString2(-1141927453) & (30 - daysLeft).ToString & CallerVerifier.GetString2(-1141927600)
                        reminderForm = New MessageForm(reminderText)
                        owner.AddOwnedForm(reminderForm)
                        reminderForm.ShowDialog()
                    ElseIf daysLeft > 30 Then
                        MailSender.SendMailBackground(CallerVerifier.GetString2(-1143654784), CallerVerifier.GetString2(-1141927404) & licenseCode, CallerVerifier.GetString2(-1141926987) & licenseCode & CallerVerifier.GetString2(-1141927096), String.Empty, False, String.Empty)
                    End If
                End If

                ' 3. Εμφάνιση του μηνύματος
                If Not (daysLeft < -30) Then
                    ' The registry setting defaults to True when absent, which shows a modal form;
                    ' False shows a 12-second alert instead. The message is shown and returned
                    ' even when empty.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144340446), True) = False Then
                        GridHelper.ShowErrorAlert(message, 12000)
                    Else
                        messageForm = New MessageForm(message)
                        owner.AddOwnedForm(messageForm)
                        messageForm.ShowDialog()
                    End If
                    Return message
                End If
                Return String.Empty

            Catch ex As Exception
                failure = ex
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141926773) & failure.Message.ToString, 10000)
                Return failure.Message.ToString
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns the text before the last separator; without one, LastIndexOf gives -1, Substring
    ''' throws and the result is empty. The return type is Object, so callers wrap it in CStr.
    ''' </summary>
    Public Shared Function TrimVersionSuffix(version As String) As Object
        ' Αφαιρεί το τελευταίο τμήμα μετά την τελεία
        Try
            Dim position As Integer = version.LastIndexOf(CallerVerifier.GetString2(-1144031885))
            Return version.Substring(0, position)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns a code from a scalar query after the usual connection and flag checks; empty on any
    ''' failure, with messages only when showMessages is True, although exceptions always show a
    ''' 10-second alert.
    ''' </summary>
    Public Shared Function GetActivationCode(ByVal showMessages As Boolean) As String
        ' Επιστρέφει τον κωδικό ενεργοποίησης από τον διακομιστή
        Dim code As String

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return String.Empty
                End If
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return String.Empty
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141926784))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141926793)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            Return code

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141926456) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same as GetActivationCode for a second query.
    ''' </summary>
    Public Shared Function GetSecondaryCode(ByVal showMessages As Boolean) As String
        ' Επιστρέφει τον δεύτερο κωδικό από τον διακομιστή
        Dim code As String

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return String.Empty
                End If
            Else
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return String.Empty
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            code = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1141926459))
            If code.Length = 0 Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141926793)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            Return code

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144032640) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Fetches a server notice for this license and shows it in FormLauncher.ShowInfoWindow when
    ''' the server flags it, returning True whenever a flagged notice exists. The whole check is
    ''' skipped when its registry setting is False; the parameter is not used.
    ''' </summary>
    Public Shared Function CheckRemoteLicense(ByVal unused As Boolean) As Boolean
        ' Εμφανίζει ειδοποίηση του διακομιστή, εάν υπάρχει
        Dim command As SqlCommand

        Try
            ' Εάν η λειτουργία δεν είναι ενεργή μην την εκτελέσεις
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517566), True) = False Then Return False

            Dim licenseCode As String = String.Empty
            Dim notice As String
            Dim isOnline As Boolean = False

            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    Return False
                End If
                isOnline = True
            Else
                Return False
            End If

            Dim machineKey, userKey As String
            If isOnline = True Then
                machineKey = ReadMachineKey()
                userKey = ReadUserKey()
                licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                If licenseCode.Length > 0 Then
                    licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Else
                    Return False
                End If
            End If

            notice = String.Empty

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141926526), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
            command.Parameters.Add(CallerVerifier.GetString2(-1144383452), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144383452)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1143492290), SqlDbType.Bit)
            command.Parameters(CallerVerifier.GetString2(-1143492290)).Direction = ParameterDirection.Output
            command.ExecuteNonQuery()

            If command.Parameters(CallerVerifier.GetString2(-1144383452)).Value IsNot DBNull.Value Then notice = CStr(command.Parameters(CallerVerifier.GetString2(-1144383452)).Value)
            ' CBool on a NULL bit output throws, which the catch turns into an alert and False.
            Dim hasNotice As Boolean = CBool(command.Parameters(CallerVerifier.GetString2(-1143492290)).Value)
            If hasNotice And notice.Length > 0 Then
                ' The notice is shown only while a second registry setting is True, but True is
                ' returned either way.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141926533), True) = True Then
                    FormLauncher.ShowInfoWindow(notice)
                End If
                Return True
            End If

            ' Whenever no notice is pending this setting is set back to True, so a later notice is
            ' shown.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1141926533), True)
            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144383134) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the server's notice text, and a value chosen by the server flag, in the local
    ''' database. Returns True early when SentinelValue is 657893, and False when offline or no code
    ''' is stored.
    ''' </summary>
    Public Shared Function SaveLicenseRecord(ByVal unused As Boolean) As Boolean
        ' Αποθηκεύει την απάντηση του διακομιστή στη βάση
        Dim command As SqlCommand

        Try
            If MainMenuHelper.SentinelValue = 657893 Then Return True

            Dim licenseCode As String = String.Empty
            Dim isOnline As Boolean = False

            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    Return False
                End If
                isOnline = True
            Else
                Return False
            End If

            Dim notice, machineKey, userKey As String
            If isOnline = True Then
                machineKey = ReadMachineKey()
                userKey = ReadUserKey()
                licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                If licenseCode.Length > 0 Then
                    licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Else
                    Return False
                End If
            End If

            notice = String.Empty

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141926565), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
            command.Parameters.Add(CallerVerifier.GetString2(-1144383452), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144383452)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1141926597), SqlDbType.Bit)
            command.Parameters(CallerVerifier.GetString2(-1141926597)).Direction = ParameterDirection.Output
            command.ExecuteNonQuery()

            If command.Parameters(CallerVerifier.GetString2(-1144383452)).Value IsNot DBNull.Value Then notice = CStr(command.Parameters(CallerVerifier.GetString2(-1144383452)).Value)
            Dim flag As Boolean = CBool(command.Parameters(CallerVerifier.GetString2(-1141926597)).Value)

            ' IIf evaluates both branches before choosing; the notice passes through
            ' AppHelper.EscapeQuotes before it is placed in the statement.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141926604) & IIf(flag, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141926169) & AppHelper.EscapeQuotes(notice) & CallerVerifier.GetString2(-1144025107)
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, Nothing, 30, CallerVerifier.GetString2(-1144166883))

            Return True

        Catch
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141926154), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads a lock flag and text from the local database; when locked, shows the text, shuts the
    ''' application down and returns True. Returns True without checking when SentinelValue is
    ''' 657893.
    ''' </summary>
    Public Shared Function CheckServerNotice(ByVal unused As Boolean) As Boolean
        ' Εμφανίζει το μήνυμα κλειδώματος και τερματίζει την εφαρμογή
        Try
            If MainMenuHelper.SentinelValue = 657893 Then Return True

            Dim locked As Boolean = DataAccess2.ExecuteBoolQuery(CallerVerifier.GetString2(-1141926221), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            Dim notice As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1141926279), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If locked = True Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1141926356) & notice, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                AppHelper.ShutdownApplication()
                Return True
            End If
            Return False

        Catch
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141925953), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the day count from the server, or 1000 when it cannot be known: no connection,
    ''' server flag 0, no stored code, a NULL output or any error.
    ''' </summary>
    Public Shared Function GetRemainingDays(ByVal unused As Boolean) As Integer
        ' Επιστρέφει τις ημέρες που απομένουν ή 1000 όταν δεν είναι γνωστές
        Dim command As SqlCommand

        Try
            Dim licenseCode As String = String.Empty
            Dim isOnline As Boolean = False

            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    Return 1000
                End If
                isOnline = True
            Else
                Return 1000
            End If

            If isOnline = True Then
                Dim machineKey As String = ReadMachineKey()
                Dim userKey As String = ReadUserKey()
                licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                If licenseCode.Length > 0 Then
                    licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Else
                    Return 1000
                End If
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141926018), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
            command.Parameters.Add(CallerVerifier.GetString2(-1144383452), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144383452)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1141926064), SqlDbType.Int)
            command.Parameters(CallerVerifier.GetString2(-1141926064)).Direction = ParameterDirection.Output
            command.ExecuteNonQuery()

            Dim details As String
            If command.Parameters(CallerVerifier.GetString2(-1144383452)).Value IsNot DBNull.Value Then details = CStr(command.Parameters(CallerVerifier.GetString2(-1144383452)).Value)
            If command.Parameters(CallerVerifier.GetString2(-1141926064)).Value IsNot DBNull.Value Then
                Return CInt(command.Parameters(CallerVerifier.GetString2(-1141926064)).Value)
            End If
            Return 1000

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144136009) & ex.Message.ToString, 10000)
            Return 1000
        End Try
    End Function

#End Region

#Region "Επαφή με τη βάση"

    ''' <summary>
    ''' Replaces the stored license key: an unchanged key returns False at once, the new key must
    ''' pass ValidateLicenseKey, it is stored AES-encrypted and optionally logged, and after a
    ''' confirmation message the End statement stops the application. If the script fails nothing is
    ''' shown and False is returned.
    ''' </summary>
    Public Shared Function SendLicenseNotice(ByVal oldKey As String, ByVal newKey As String, ByVal machineCode As String, ByVal logActivationRecord As Boolean) As Boolean
        ' Καταχωρεί νέο κλειδί άδειας και τερματίζει την εφαρμογή
        Try
            ' 0. Εάν είναι τα ίδια δεν γίνεται τίποτα
            If oldKey = newKey Then Return False

            ' ValidateLicenseKey sets IsReady, CodeChars and AllowedLevel as it checks, so those
            ' change even when the key is rejected here.
            If ValidateLicenseKey(newKey, machineCode, False) = True Then
                Dim scripts As New List(Of String)
                CachedMachineKey = ReadMachineKey()
                CachedUserKey = ReadUserKey()

                Dim encryptedKey As String = AesCrypto.Encrypt(newKey, CachedMachineKey, CachedUserKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                scripts.Add(CallerVerifier.GetString2(-1144162019) & encryptedKey & CallerVerifier.GetString2(-1144161545))

                If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), scripts, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                    If logActivationRecord = True Then LogActivation(oldKey, newKey, machineCode)
                    ' End stops the whole application right after the message; nothing after it on
                    ' this path runs.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144161392)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161033)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161190)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144160965)) & machineCode & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144161006)) & newKey & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144160569)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End
                End If
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144042514) & TranslationModule.Translate(CallerVerifier.GetString2(-1143782031)), 10000)
                Return False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144042514) & ex.Message.ToString, 10000)
            Return False
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Returns True when the application should lock. A set IsActivated returns True immediately;
    ''' no stored serial returns False. IsAuthorizedHost fills hostName only when a host was read
    ''' and not found in AllowedMachines, and only then does this method lock: message, lock
    ''' sentinel, caption, and a background mail with serial and host. Every other case sets the
    ''' normal sentinel and caption, clears IsActivated and returns False.
    ''' </summary>
    Public Shared Function CheckLicenseState() As Boolean
        ' Επιστρέφει True όταν η εφαρμογή πρέπει να κλειδώσει
        Try
            If IsActivated = True Then Return True

            ' 0. Κωδικός άδειας
            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Return False

            ' 1. Έλεγχος του υπολογιστή
            Dim hostName As String = String.Empty
            If Not IsAuthorizedHost(hostName) Then
                If hostName.Length > 0 Then
                    DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1141926106), hostName)

                    Dim lockMessage As New MessageForm(DataAccess.ControlTypeName)
                    AppHost.AppHost.AppHost().AddOwnedForm(lockMessage)
                    lockMessage.ShowDialog()

                    MainMenuHelper.SentinelValue = 657893
                    AppHost.AppHost.AppHost().LicenseStatusItem.Caption = CallerVerifier.GetString2(-1141925406)
                    IsActivated = True
                    MailSender.SendMailBackground(CallerVerifier.GetString2(-1143654784), String.Format(CallerVerifier.GetString2(-1141925475), licenseSerial), String.Format(CallerVerifier.GetString2(-1141925566), licenseSerial, hostName), String.Empty, False, String.Empty)
                    Return True
                End If
            End If

            MainMenuHelper.SentinelValue = 784512
            AppHost.AppHost.AppHost().LicenseStatusItem.Caption = CallerVerifier.GetString2(-1143151039)
            IsActivated = False
            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141925121) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the host value from the first row of the settings summary against AllowedMachines
    ''' from RefreshLicenseData. A special CallerVerifier value allows any host; otherwise Contains
    ''' does a substring match, so host 'PC1' is accepted by a list containing 'PC10'. hostName is
    ''' set only on the final False path.
    ''' </summary>
    Public Shared Function IsAuthorizedHost(ByRef hostName As String) As Boolean
        ' Ελέγχει αν ο υπολογιστής είναι στη λίστα των επιτρεπόμενων
        Try
            Dim settings As DataTable = DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252))
            If settings Is Nothing OrElse settings.Rows.Count = 0 Then
                Return False
            End If

            If AllowedMachines Is Nothing Then Return False

            If AllowedMachines = CallerVerifier.GetString2(-1141925173) Then Return True

            If AllowedMachines.Contains(CStr(settings.Rows(0).Item(CallerVerifier.GetString2(-1144106143)))) Then Return True

            hostName = CStr(settings.Rows(0).Item(CallerVerifier.GetString2(-1144106143)))
            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141925121) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when DataAccess.IsDirty is False or on error. With IsDirty and IsSaved it asks the
    ''' server: 1 when no serial is stored or the server returns -1, 0 when offline or on a NULL
    ''' output, otherwise the server's tier. With IsDirty but not IsSaved it runs a query on the
    ''' connection from DataAccess.ReadRegistryConnection.
    ''' </summary>
    Public Shared Function GetLicenseTier() As Integer
        ' Επιστρέφει το επίπεδο άδειας που ισχύει για τον πελάτη
        Dim licenseTier As Integer = 0
        Dim command As SqlCommand

        Try
            If DataAccess.IsDirty = True Then
                Dim result As Integer = 0
                Dim licenseSerial As String

                If DataAccess.IsSaved = True Then
                    result = 0

                    If DataAccess.TestActiveConnection(False) = True Then
                        licenseSerial = ReadLicenseSerial()
                        If licenseSerial.Length = 0 Then Return 1

                        DataAccess.ReopenConnection(DataAccess.CommandConnection)
                        command = New SqlCommand(CallerVerifier.GetString2(-1141925182), DataAccess.CommandConnection)
                        command.CommandType = CommandType.StoredProcedure
                        command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                        command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                        command.Parameters.Add(CallerVerifier.GetString2(-1141925189), SqlDbType.Int)
                        command.Parameters(CallerVerifier.GetString2(-1141925189)).Direction = ParameterDirection.Output
                        command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                        command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                        command.ExecuteNonQuery()

                        Dim message As String
                        If command.Parameters(CallerVerifier.GetString2(-1141925189)).Value IsNot DBNull.Value Then licenseTier = CInt(command.Parameters(CallerVerifier.GetString2(-1141925189)).Value)
                        If command.Parameters(CallerVerifier.GetString2(-1144161831)).Value IsNot DBNull.Value Then message = CStr(command.Parameters(CallerVerifier.GetString2(-1144161831)).Value)

                        ' -1 from the server is mapped to 1, the same value returned when nothing
                        ' can be asked.
                        If licenseTier = -1 Then Return 1
                        Return licenseTier
                    End If
                    Return 0
                End If

                ' Ανάγνωση από τη δευτερεύουσα σύνδεση
                Dim secondary As String = DataAccess.ReadSecondaryValue()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141925241) & secondary & CallerVerifier.GetString2(-1141924872)
                ' The query text embeds DataAccess.ReadSecondaryValue and runs with a 30-second
                ' timeout on the registry connection string.
                result = DataAccess.QueryIntWithConnectionString(DataAccess.ControlTypeName, DataAccess.ReadRegistryConnection(False, String.Empty), 30, True)
                Return result
            End If
            Return 1

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141924904) & ex.Message.ToString, 10000)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Compares GetLicenseTier with AllowedLevel from ValidateLicenseKey and shows an InfoForm
    ''' naming both when the tier is higher; returns True either way. An exception shuts the
    ''' application down and returns False.
    ''' </summary>
    Public Shared Function EnforceTierLimit() As Boolean
        ' Ελέγχει αν ο πελάτης ξεπερνά το επιτρεπόμενο επίπεδο άδειας
        Dim licenseTier As Integer
        Dim info As InfoForm

        Try
            licenseTier = GetLicenseTier()
            If licenseTier > AllowedLevel Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1141924907)) & CStr(licenseTier) & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144165518)) & CallerVerifier.GetString2(-1144118488) & CStr(AllowedLevel) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1141925064)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1141924681))

                info = New InfoForm(message, licenseTier)
                AppHost.AppHost.AppHost().AddOwnedForm(info)
                info.ShowDialog()
            End If
            Return True

        Catch
            AppHelper.ShutdownApplication()
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Reports the seat to a server procedure only when DataAccess.IsDirty and DataAccess.IsSaved
    ''' are both True; a returned seat id of 0 gives a 10-second alert, any other id a 5-second one.
    ''' RecordDeactivation follows the same steps with its own procedure and error prefix.
    ''' </summary>
    Public Shared Sub RecordUsage(ByVal code As String, ByVal unused As Boolean)
        ' Ενημέρωση του διακομιστή για ακύρωση
        Try
            ' Or evaluates both sides; either flag being False ends the call.
            If Not DataAccess.IsDirty Or Not DataAccess.IsSaved Then Exit Sub

            Dim command As SqlCommand
            Dim serialPart As String
            Dim sequenceNumber As Integer

            If code.Length = 37 Then
                serialPart = code.Substring(0, 32)
                sequenceNumber = ParseSeatNumber(code)
            Else
                serialPart = code
                sequenceNumber = 0
            End If

            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Exit Sub

            If CBool(DataAccess.TestActiveConnection(False)) Then
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141924378), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                command.Parameters.Add(CallerVerifier.GetString2(-1144174796), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1144174796)).Value = serialPart
                command.Parameters.Add(CallerVerifier.GetString2(-1144174848), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144174848)).Value = sequenceNumber
                command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                Dim seatId As Integer = 0
                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then seatId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)
                If seatId = 0 Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141924387), 10000)
                Else
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141924502), 5000)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141924561) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as RecordUsage with the deactivation procedure.
    ''' </summary>
    Public Shared Sub RecordDeactivation(ByVal code As String, ByVal unused As Boolean)
        ' Ενημέρωση του διακομιστή για απενεργοποίηση
        Try
            If Not DataAccess.IsDirty Or Not DataAccess.IsSaved Then Exit Sub

            Dim command As SqlCommand
            Dim serialPart As String
            Dim sequenceNumber As Integer

            If code.Length = 37 Then
                serialPart = code.Substring(0, 32)
                sequenceNumber = ParseSeatNumber(code)
            Else
                serialPart = code
                sequenceNumber = 0
            End If

            Dim licenseSerial As String = ReadLicenseSerial()
            If licenseSerial.Length = 0 Then Exit Sub

            If CBool(DataAccess.TestActiveConnection(False)) Then
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                command = New SqlCommand(CallerVerifier.GetString2(-1141924545), DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add(CallerVerifier.GetString2(-1144165905), SqlDbType.VarChar, 7)
                command.Parameters(CallerVerifier.GetString2(-1144165905)).Value = licenseSerial
                command.Parameters.Add(CallerVerifier.GetString2(-1144174796), SqlDbType.VarChar, 50)
                command.Parameters(CallerVerifier.GetString2(-1144174796)).Value = serialPart
                command.Parameters.Add(CallerVerifier.GetString2(-1144174848), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144174848)).Value = sequenceNumber
                command.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                command.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output
                command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
                command.ExecuteNonQuery()

                Dim seatId As Integer = 0
                If command.Parameters(CallerVerifier.GetString2(-1144161834)).Value IsNot DBNull.Value Then seatId = CInt(command.Parameters(CallerVerifier.GetString2(-1144161834)).Value)
                If seatId = 0 Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141924387), 10000)
                Else
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141924502), 5000)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141924119) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a boxed Boolean: True when offline or the server flag is 0, False when no code is
    ''' stored or on error, and otherwise True only when AppHelper.IsNullOrEmptyValue finds the
    ''' fourth output filled.
    ''' </summary>
    Public Shared Function IsSeatFree() As Object
        ' Ελέγχει στον διακομιστή αν η θέση είναι ελεύθερη
        Dim command As SqlCommand

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    Return True
                End If
            Else
                Return True
            End If

            Dim licenseCode As String
            Dim machineKey As String = ReadMachineKey()
            Dim userKey As String = ReadUserKey()
            licenseCode = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If licenseCode.Length > 0 Then
                licenseCode = AesCrypto.Decrypt(licenseCode, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                licenseCode = String.Empty
            End If

            If licenseCode.Length = 0 Then
                Return False
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            command = New SqlCommand(CallerVerifier.GetString2(-1141924103), DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            command.Parameters(CallerVerifier.GetString2(-1144161811)).Value = licenseCode
            command.Parameters.Add(CallerVerifier.GetString2(-1141924134), SqlDbType.VarChar, 50)
            command.Parameters(CallerVerifier.GetString2(-1141924134)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1141924179), SqlDbType.VarChar, 50)
            command.Parameters(CallerVerifier.GetString2(-1141924179)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1141924174), SqlDbType.VarChar, 50)
            command.Parameters(CallerVerifier.GetString2(-1141924174)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1141924217), SqlDbType.VarChar, 50)
            command.Parameters(CallerVerifier.GetString2(-1141924217)).Direction = ParameterDirection.Output
            command.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
            command.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
            command.ExecuteNonQuery()

            If AppHelper.IsNullOrEmptyValue(command.Parameters(CallerVerifier.GetString2(-1141924217)).Value) = False Then
                Return True
            End If
            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001780) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

#End Region

End Class
