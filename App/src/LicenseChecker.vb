''' <summary>
''' Builds text request strings from shared token parts plus an MD5 hex digest of a seed, sends them
''' over HTTP with WebClient and parses the line-based reply into id, value, status and info
''' outputs. LoadSecrets fills several of the shared token fields from encrypted database values, so
''' request builders that use those fields depend on it having succeeded first. The shared fields
''' are the only state, and every method that builds a request reads them. Separate helpers count
''' weighted text length and message parts, check twelve-character numeric codes, convert Unix
''' seconds, fetch a rate, and tidy digit and comma-separated strings.
''' </summary>
Public NotInheritable Class LicenseChecker
#Region "Public Variable"
    ''' <summary>
    ''' BuildTokenString reads TokenHead, TokenTail and MachineSeed; LoadSecrets replaces TokenHead
    ''' when it succeeds.
    ''' </summary>
    Public Shared TokenHead As String = "YOUR_TOKEN_HEAD"
    Public Shared TokenTail As String = "YOUR_TOKEN_TAIL"
    Public Shared MachineSeed As String = "YOUR_MACHINE_SEED"
    Public Shared MachineSeedCopy As String = "YOUR_MACHINE_SEED"

    ''' <summary>
    ''' BuildAltTokenString reads the head, tail and seed of this set, and LoadSecrets fills
    ''' AltTokenTail, AltMachineSeed and AltTokenExtra.
    ''' </summary>
    Public Shared AltTokenHead As String = String.Empty
    Public Shared AltTokenTail As String = String.Empty
    Public Shared AltMachineSeed As String = String.Empty
    Public Shared AltTokenExtra As String = String.Empty

#End Region
#Region "Method Bulk"
    ''' <summary>
    ''' Encodes the input as UTF-8, hashes it and writes each byte as two lowercase hex digits, so a
    ''' 16-byte MD5 gives 32 characters and a byte of 10 becomes "0a".
    ''' </summary>
    Public Shared Function ComputeMd5Hex(ByVal hasher As Security.Cryptography.MD5, ByVal input As String) As String
        Dim hashBytes As Byte() = hasher.ComputeHash(System.Text.Encoding.UTF8.GetBytes(input))
        Dim builder As New System.Text.StringBuilder
        Dim index As Integer
        For index = 0 To hashBytes.Length - 1
            builder.Append(hashBytes(index).ToString("x2"))
        Next
        Return builder.ToString
    End Function
    ''' <summary>
    ''' Head, tail and digest are joined by single spaces; RequestLicenseStatus and AppendRate
    ''' append their own text to this result to form the request.
    ''' </summary>
    Public Shared Function BuildTokenString() As String
        Dim hash As String
        ' Get MD5
        Dim provider As New System.Security.Cryptography.MD5CryptoServiceProvider
        hash = ComputeMd5Hex(provider, MachineSeed)
        Return TokenHead & " " & TokenTail & " " & hash
    End Function
    ''' <summary>
    ''' Same steps as BuildTokenString, but it reads the alternate head, tail and seed fields.
    ''' </summary>
    Public Shared Function BuildAltTokenString() As String
        Dim hash As String
        ' Get MD5
        Dim provider As New System.Security.Cryptography.MD5CryptoServiceProvider
        hash = ComputeMd5Hex(provider, AltMachineSeed)
        Return AltTokenHead & " " & AltTokenTail & " " & hash
    End Function
    ''' <summary>
    ''' Runs one request with the primary token and returns its outputs through the ByRef
    ''' replyValue, replyStatus, replyInfo and resultMessage; any exception is swallowed, so the
    ''' caller sees only what was set before it.
    ''' </summary>
    Public Shared Sub RunLicenseCheck(ByVal userName As String, ByVal password As String, ByVal number As String, ByVal debug As Boolean, ByVal html As Boolean, ByVal message As String, ByRef replyId As String, ByRef replyValue As String, ByRef replyStatus As String, ByRef replyInfo As String, ByVal marketing As Boolean, ByRef resultMessage As String, ByVal _
                            showResult As Boolean)

        Try
            Dim userValue As String = userName, passValue As String = password, numberValue As String = number
            Dim debugValue As Boolean = debug, htmlValue As Boolean = html, messageValue As String = message
            ' Passing String.Empty in the replyId slot leaves the caller's replyId untouched; the
            ' last three arguments pick the primary token, leave the gsm flag off and send no uin.
            Dim success As Boolean = LicenseChecker.RequestLicenseStatus(userValue, passValue, numberValue, debugValue, htmlValue, messageValue, String.Empty, replyValue, replyStatus, replyInfo, marketing, resultMessage, True, False, String.Empty)
            If success = True Then
                If showResult = True Then
                    ' PadLeft right-aligns the text to at least the given width and leaves longer
                    ' text unchanged.
                    Dim header As String = TranslationModule.Translate("-1144137996").PadLeft(11)
                    Dim info As String = (replyValue & "-1144191201").PadLeft(8)
                    Dim lineBreak As String = System.Environment.NewLine
                End If
                Return
            Else
                If showResult = True Then
                    Dim header As String = TranslationModule.Translate("-1144138019").PadLeft(11)
                    Dim info As String = resultMessage
                    Dim lineBreak As String = System.Environment.NewLine
                End If

                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True with replyId, replyValue, replyStatus and replyInfo set when the reply parses,
    ''' and False with resultMessage set otherwise; any exception, whether from the network or from
    ''' indexing a reply with too few lines or fields, also returns False with the exception text.
    ''' </summary>
    Public Shared Function RequestLicenseStatus(ByVal userName As String, ByVal password As String, ByVal number As String, ByVal debug As Boolean, ByVal html As Boolean, ByVal message As String, ByRef replyId As String, ByRef replyValue As String, ByRef replyStatus As String, ByRef replyInfo As String, ByVal marketing As Boolean, ByRef resultMessage As String, ByVal usePrimaryToken As Boolean, ByVal gsm As Boolean, ByVal uin As String) As Boolean

        Try
            Dim client As New System.Net.WebClient
            Dim url As String
            If usePrimaryToken Then
                url = LicenseChecker.BuildTokenString()
            Else
                url = LicenseChecker.BuildAltTokenString()
            End If
            ' EscapeDataString keeps characters such as & or = in the credentials from splitting
            ' the query; uin, number and message are added only when non-empty, and a Nothing
            ' value throws at .Length and ends in the catch.
            url &= "&username=" & Uri.EscapeDataString(userName)
            url &= "&password=" & Uri.EscapeDataString(password)
            If marketing Then
                url &= "&marketing=1"
            End If
            If html Then
                url &= "&html=1"
            End If

            If gsm Then
                url &= "&gsm=1"
            End If
            If uin.Length > 0 Then
                url &= "&uin=" & Uri.EscapeDataString(uin)
            End If
            If number.Length > 0 Then
                url &= "&number=" & Uri.EscapeDataString(number)
            End If
            If message.Length > 0 Then
                url &= "&message=" & Uri.EscapeDataString(message)
            End If
            url &= "&output=text"
            If debug Then
                url &= "&debug=1"
            End If
            'Get & Read Reply(Data)
            replyId = String.Empty
            ' These are preset before the download, so if DownloadString throws the caller gets an
            ' empty replyId and this preset replyValue.
            replyValue = "-1144099316"
            Dim reply As String = client.DownloadString(url)
            Dim errorText As String = String.Empty
            Dim lines As String()
            ' Only the first five characters are compared, so a reply shorter than five characters
            ' throws here; on a match, errorText is the text between the first and second colons.
            If reply.Substring(0, 5) = "-1144138238" Then
                lines = reply.Split(":")
                errorText = lines(1)
            End If
            If errorText.Length = 0 Then
                ' The kept text starts one character before the marker; if the marker is absent,
                ' or sits at position 0, the start is negative and Substring throws into the
                ' catch.
                Dim position As Integer = reply.IndexOf("-1144099737")
                reply = reply.Substring(position - 1, reply.Length - position + 1)
                lines = reply.Split(vbLf)
                Dim fields As String()
                fields = lines(4).Split(":")
                replyId = fields(1)
                replyValue = fields(2)
                fields = lines(1).Split(":")
                replyStatus = fields(1).Trim
                fields = lines(3).Split(":")
                replyInfo = fields(1).Trim
                resultMessage = "-1144109796"
                Return True

            Else
                resultMessage = "-1144026065"
                Return False
            End If
        Catch ex As Exception
            resultMessage = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reads the two keys, decrypts a marker, then decrypts four stored values in turn; each must
    ''' contain the marker, which is stripped before the result is stored. The method stops at the
    ''' first failure and leaves fields that were already set in place. An empty marker shows a
    ''' warning, while an empty value returns False with no message.
    ''' </summary>
    Public Shared Function LoadSecrets() As Boolean


        Try
            Dim machineKey As String = LicenseManager.ReadMachineKey
            Dim userKey As String = LicenseManager.ReadUserKey
            Dim marker As String = DataAccess2.ExecuteStringQuery("-1144162615", MainMenuHelper.DatabaseName, "-1144166883", True)
            If marker.Length > 0 Then
                marker = AesCrypto.Decrypt(marker, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144138210"), TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                marker = String.Empty
                Return False
            End If

            Dim value As String = DataAccess2.ExecuteStringQuery("-1144137881", MainMenuHelper.DatabaseName, "-1144166883", True)
            If value.Length = 0 Then
                Return False
            End If
            value = AesCrypto.Decrypt(value, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            ' Replace removes every occurrence of the marker, so with marker "ab" the value
            ' "xabyab" becomes "xy".
            If value.Contains(marker) Then
                LicenseChecker.TokenHead = value.Replace(marker, String.Empty)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144137943"), TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                Return False
            End If

            value = DataAccess2.ExecuteStringQuery("-1144137530", MainMenuHelper.DatabaseName, "-1144166883", True)
            If value.Length = 0 Then
                Return False
            End If
            value = AesCrypto.Decrypt(value, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            If value.Contains(marker) Then
                LicenseChecker.AltTokenTail = value.Replace(marker, String.Empty)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144137592"), TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                Return False
            End If

            value = DataAccess2.ExecuteStringQuery("-1144137691", MainMenuHelper.DatabaseName, "-1144166883", True)
            If value.Length = 0 Then
                Return False
            End If
            value = AesCrypto.Decrypt(value, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            If value.Contains(marker) Then
                LicenseChecker.AltMachineSeed = value.Replace(marker, String.Empty)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144137233"), TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                Return False
            End If

            value = DataAccess2.ExecuteStringQuery("-1144137340", MainMenuHelper.DatabaseName, "-1144166883", True)
            If value.Length = 0 Then
                Return False
            End If
            value = AesCrypto.Decrypt(value, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            If value.Contains(marker) Then
                LicenseChecker.AltTokenExtra = value.Replace(marker, String.Empty)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144137394"), TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception from the keys, the queries or the decryption ends here, with its
            ' message shown in an error box.
            DevExpress.XtraEditors.XtraMessageBox.Show("-1144136965" & ex.Message.ToString, TranslationModule.Translate("-1144101147"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works out the part count and the units left in the last part from the weighted length, then
    ''' writes both with the length into the target editor; any exception writes a translated
    ''' fallback text instead.
    ''' </summary>
    Public Shared Sub ShowLengthHint(ByVal text As String, ByVal isPlainText As Boolean, ByVal target As DevExpress.XtraEditors.TextEdit)
        Try
            Dim length As Short = LicenseChecker.CountWeightedLength(text)
            Dim parts As Byte, remaining As Byte
            If isPlainText Then
                ' The first part holds 160 units and each later part 153, so the limits are 160,
                ' 306 and so on up to 918; a length of 200 gives 2 parts and 106 remaining. Above
                ' 918 no branch matches, so both values stay 0.
                If length <= 160 Then
                    parts = 1
                    remaining = 160 - length
                ElseIf length <= 306 Then
                    parts = 2
                    remaining = 306 - length
                ElseIf length <= 459 Then
                    parts = 3
                    remaining = 459 - length
                ElseIf length <= 612 Then
                    parts = 4
                    remaining = 612 - length
                ElseIf length <= 765 Then
                    parts = 5
                    remaining = 765 - length
                ElseIf length <= 918 Then
                    parts = 6
                    remaining = 918 - length
                End If
            Else
                ' The same scheme with 70 units for the first part and 67 for each later one (134
                ' is 2×67), ending at 402; above that both values stay 0.
                If length <= 70 Then
                    parts = 1
                    remaining = 70 - length
                ElseIf length <= 134 Then
                    parts = 2
                    remaining = 134 - length
                ElseIf length <= 201 Then
                    parts = 3
                    remaining = 201 - length
                ElseIf length <= 268 Then
                    parts = 4
                    remaining = 268 - length
                ElseIf length <= 335 Then
                    parts = 5
                    remaining = 335 - length
                ElseIf length <= 402 Then
                    parts = 6
                    remaining = 402 - length
                End If
            End If
            ' The translated pattern receives the parts as {0}, the length as {1} and the
            ' remaining units as {2}.
            target.Text = String.Format(TranslationModule.Translate("-1144136969"), parts, length, remaining)
        Catch ex As Exception
            target.Text = TranslationModule.Translate("-1144137096")
        End Try
    End Sub
    ''' <summary>
    ''' UBound of the Split result equals the number of times the character occurs, so each of the
    ''' eight listed characters counts twice: "a[b]" gives 4 + 2 = 6. A total above Short's range
    ''' throws on return and yields 0.
    ''' </summary>
    Public Shared Function CountWeightedLength(ByVal text As String) As Short
        Try
            Dim extra As Integer
            Dim specialChars As List(Of Char) = New List(Of Char) From {
            "^"c,
            "{"c,
            "}"c,
            "["c,
            "]"c,
            "|"c,
            "~"c,
            "\"c
            }
            For Each ch As Char In specialChars

                extra += UBound(Split(text, ch), 1)
            Next
            Return (text.Length + extra)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' VB And evaluates all three tests, so a Nothing value throws at .Length and returns False.
    ''' IsNumeric accepts any text Visual Basic can parse as a number, so a sign or decimal point
    ''' can also pass.
    ''' </summary>
    Public Shared Function IsValidCode(ByVal value As String) As Boolean
        Try
            If IsNumeric(value) And value.Length = 12 And value.StartsWith("-1144034006") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The same checks as IsValidCode without the prefix test.
    ''' </summary>
    Public Shared Function IsTwelveDigits(ByVal value As String) As Boolean
        Try
            If IsNumeric(value) And value.Length = 12 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Subtract ignores DateTime.Kind, so the value is measured from 1970-01-01 00:00 with no
    ''' time-zone conversion; Fix truncates toward zero, so 1970-01-02 00:00:30.9 gives 86430.
    ''' </summary>
    Public Shared Function ToUnixTime(ByVal value As DateTime) As Int64
        Return Convert.ToInt64(Fix(value.Subtract(New DateTime(1970, 1, 1, 0, 0, 0)).TotalSeconds))
    End Function
    ''' <summary>
    ''' The result has Kind Unspecified and is not converted to local time.
    ''' </summary>
    Public Shared Function FromUnixTime(ByVal seconds As Long) As DateTime
        Return (New DateTime(1970, 1, 1, 0, 0, 0)).AddSeconds(seconds)
    End Function
    ''' <summary>
    ''' Drops the first nine characters of the reply and swaps '.' for ',' before Convert.ToSingle,
    ''' which parses with the current culture. For example, "xxxxxxxxx1.2345" becomes 1.2345,
    ''' rounded to 1.23 and appended to the prefix. The catch returns 0, which is returned as the
    ''' string "0".
    ''' </summary>
    Public Shared Function AppendRate(ByVal prefix As String) As String
        Try
            Dim client As New System.Net.WebClient
            Dim url As String = LicenseChecker.BuildAltTokenString() & "-1144136727"
            Dim reply As String = client.DownloadString(url)
            reply = reply.Substring(9, reply.Length - 9).Replace(".", ",")
            Dim rate As Single = Convert.ToSingle(reply)
            Return prefix & Math.Round(rate, 2) & "-1144191201"
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Char.IsDigit also accepts decimal digits from other Unicode scripts, not only 0 to 9; "a1b2"
    ''' gives "12".
    ''' </summary>
    Public Shared Function ExtractDigits(ByVal text As String) As String
        Try
            Dim digits As String = String.Empty
            Dim source As String = text
            For Each ch As Char In source
                If Char.IsDigit(ch) Then
                    digits += ch
                End If
            Next
            Return digits
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Distinct keeps the first occurrence of each item in order, compares case-sensitively and
    ''' does not trim, so "a,b,a" keeps a and b while " a" and "a" stay separate; an empty input
    ''' gives an empty result.
    ''' </summary>
    Public Shared Function JoinDistinctParts(ByVal text As String) As String
        Try
            Dim parts As List(Of String) = New List(Of String)
            Dim items As String() = text.Split(","c)
            parts = items.Distinct.ToList

            Dim result As String = System.String.Join("-1144066343", parts.ToArray())
            Return result
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
#End Region
End Class
