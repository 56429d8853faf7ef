Imports System.IO
Imports System.Net
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Module InvoiceModels
    ''' <summary>
    ''' Updated in place by LoadDefaults and replaced with a new instance only when the JSON
    ''' deserializes to Nothing.
    ''' </summary>
    Public Defaults As New InvoiceDefaults
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until LoadStatus succeeds; LoadStatus replaces the
    ''' whole object instead of copying fields.
    ''' </summary>
    Public Status As Settings2
    ''' <summary>
    ''' Updated in place by LoadPrintSettings, which copies only three of its fields.
    ''' </summary>
    Public Print As New MarkingOptions
    ''' <summary>
    ''' Updated in place by LoadInvoice; fields that LoadInvoice does not copy keep whatever they
    ''' held before.
    ''' </summary>
    Public Invoice As New InvoiceDetails

    ''' <summary>
    ''' Nothing until LoadSettings runs. The token logic and every request builder read from it, and
    ''' SaveSettings serializes it back out, so any change made to it here is persisted only when
    ''' SaveSettings follows.
    ''' </summary>
    Public Settings As ConnectionSettings
    ''' <summary>
    ''' Updated in place by LoadDeliveryNote, which copies eight fields from the parsed note.
    ''' </summary>
    Public DeliveryNote As New DeliveryNote2

    ''' <summary>
    ''' Copies six fields from the parsed object into the existing Defaults, so other members of
    ''' Defaults survive a reload. Unlike the other loaders, this routine discards any exception
    ''' silently without showing an alert.
    ''' </summary>
    Public Sub LoadDefaults(json As String)
        Try
            Dim loaded = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceDefaults)(json)
            If loaded Is Nothing Then
                Defaults = New InvoiceDefaults
                Return
            End If
            Defaults.CPV = loaded.CPV
            Defaults.Scheme = loaded.Scheme
            Defaults.SchemeVersion = loaded.SchemeVersion
            Defaults.itemInfoDescription = loaded.itemInfoDescription
            Defaults.sellerIdentifier = loaded.sellerIdentifier
            Defaults.countryOfOrigin = loaded.countryOfOrigin
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Two fields, CreditorReferenceId and transmissionFailureId, are overwritten only when the
    ''' loaded value is not Nothing, so an earlier value survives JSON that omits them. All other
    ''' copied fields are overwritten even when the loaded value is Nothing.
    ''' </summary>
    Public Sub LoadInvoice(json As String)
        Try
            Dim loaded = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceDetails)(json)
            If loaded Is Nothing Then
                Invoice = New InvoiceDetails
                Return
            End If
            Invoice.paymentDueDate = loaded.paymentDueDate
            Invoice.paymentTerms = loaded.paymentTerms
            Invoice.buyerReference = loaded.buyerReference
            Invoice.buyerReferenceNewBT10 = loaded.buyerReferenceNewBT10
            Invoice.buyerIdentifier = loaded.buyerIdentifier
            Invoice.projectReference = loaded.projectReference
            Invoice.purchaseOrderReference = loaded.purchaseOrderReference
            Invoice.contractReference = loaded.contractReference
            Invoice.InvoiceNote = loaded.InvoiceNote
            If loaded.CreditorReferenceId IsNot Nothing Then
                Invoice.CreditorReferenceId = loaded.CreditorReferenceId
            End If

            ' The transfer list is always rebuilt, so transfers from an earlier load are dropped
            ' even when the new JSON has none. At most the first loaded transfer is kept: a list
            ' of three transfers becomes a list of one.
            Invoice.creditTransfers = New List(Of CreditTransfer)
            If loaded.creditTransfers IsNot Nothing AndAlso loaded.creditTransfers.Count > 0 Then
                Invoice.creditTransfers.Add(loaded.creditTransfers.Item(0))
            End If

            Invoice.paymentMeansTypeCode = loaded.paymentMeansTypeCode
            If loaded.transmissionFailureId IsNot Nothing Then
                Invoice.transmissionFailureId = loaded.transmissionFailureId
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads Settings from the text held in FormLauncher.DocumentType on every call, then tests
    ''' two settings against fixed strings, and the first match decides the result. When neither
    ''' matches, or when anything throws, the result is an empty string.
    ''' </summary>
    Public Function GetSendEndpoint() As String
        Try
            LoadSettings(FormLauncher.DocumentType)
            If Settings.Ylida_URLInvoice = CallerVerifier.GetString2(-1142097077) Then Return CallerVerifier.GetString2(-1142097109)
            If Settings.ESKAP_One_Call_Send = CallerVerifier.GetString2(-1142097094) Then
                Return CallerVerifier.GetString2(-1142096654)
            End If

            Return String.Empty
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Deserializes with the shared PaymentGateway2.JsonSettings. If the result is Nothing, the
    ''' GetType call below throws, the alert is shown and Settings stays Nothing.
    ''' </summary>
    Public Sub LoadSettings(json As String)
        Try
            Settings = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ConnectionSettings)(json, PaymentGateway2.JsonSettings)
            ' Reflection turns every String property that is Nothing into String.Empty, so later
            ' equality tests and string concatenations, such as the URL building in the request
            ' methods, do not meet Nothing strings.
            Dim allProps As System.Reflection.PropertyInfo() = Settings.GetType().GetProperties()
            For Each prop As System.Reflection.PropertyInfo In allProps
                ' Only properties typed exactly as String are touched; Date and other property
                ' types keep their deserialized values.
                If prop.PropertyType Is GetType(String) Then
                    Dim whatever = CType(prop.GetValue(Settings), String)
                    If whatever Is Nothing Then
                        prop.SetValue(Settings, String.Empty)
                    End If
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Serializes Settings into FormLauncher.ReferenceNumber, embeds the quote-escaped text between
    ''' two fixed fragments to form the command in DataAccess.ControlTypeName, and runs it as a
    ''' non-query. Callers change Settings first and then call this to persist the change.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            FormLauncher.ReferenceNumber = Newtonsoft.Json.JsonConvert.SerializeObject(Settings, PaymentGateway2.JsonSettings)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142096703) + AppHelper.EscapeQuotes(FormLauncher.ReferenceNumber) + CallerVerifier.GetString2(-1144025107)
            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)


        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Status with the parsed object; if parsing throws, the alert is shown and the
    ''' previous Status stays in place.
    ''' </summary>
    Public Sub LoadStatus(json As String)
        Try
            Status = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Settings2)(json)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Copies only three print options into the existing Print instance; JSON that deserializes to
    ''' Nothing resets Print to a new instance.
    ''' </summary>
    Public Sub LoadPrintSettings(json As String)
        Try
            Dim loaded = Newtonsoft.Json.JsonConvert.DeserializeObject(Of MarkingOptions)(json)
            If loaded Is Nothing Then
                Print = New MarkingOptions
                Return
            End If
            Print.AD_IfNotQrCodeNotPrint = loaded.AD_IfNotQrCodeNotPrint
            Print.Par_InvoiceTypeCode = loaded.Par_InvoiceTypeCode
            Print.reverseDeliveryNote = loaded.reverseDeliveryNote
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578425) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Copies eight fields into the existing DeliveryNote, keeping its other members, and resets it
    ''' to a new instance when the JSON deserializes to Nothing.
    ''' </summary>
    Public Sub LoadDeliveryNote(json As String)
        Try
            Dim loaded = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DeliveryNote2)(json)
            If loaded Is Nothing Then
                DeliveryNote = New DeliveryNote2
                Return
            End If

            DeliveryNote.dispatchDate = loaded.dispatchDate
            DeliveryNote.dispatchTime = loaded.dispatchTime
            DeliveryNote.otherMovePurposeTitle = loaded.otherMovePurposeTitle
            DeliveryNote.reverseDeliveryNotePurpose = loaded.reverseDeliveryNotePurpose
            DeliveryNote.receivingNotePurpose = loaded.receivingNotePurpose
            DeliveryNote.otherReceivingNotePurposeTitle = loaded.otherReceivingNotePurposeTitle
            DeliveryNote.nonObligatedRecipient = loaded.nonObligatedRecipient
            DeliveryNote.withoutDigitalTransportTracking = loaded.withoutDigitalTransportTracking
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578425) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a new token pair was stored, through either a login or a refresh.
    ''' When neither expiry is within five minutes, no request is made and the function falls
    ''' through to return False.
    ''' </summary>
    Public Function EnsureTokenValid(force As Boolean) As Boolean
        Try

            If Settings.Parochos_TokenAccess Is Nothing Then
                LoadSettings(FormLauncher.DocumentType)
            End If
            Dim accessTime As Date = Nothing
            Dim refreshTime As Date = Nothing
            ' Reading the stored times is wrapped on its own so that a failure leaves both locals
            ' at their default Date instead of leaving the method.
            Try
                accessTime = Settings.Parochos_TokenAccessTime
                refreshTime = Settings.Parochos_TokenRefreshTime
            Catch
            End Try

            ' A refresh token that expires within five minutes cannot be relied on, so a full
            ' login is done. Example: with a refresh expiry of 10:03 and the clock at 10:00, the
            ' test compares 09:58 with 10:00 and chooses the login. Because force is part of this
            ' first test, a forced call always logs in and never takes the refresh branch.
            If refreshTime.AddMinutes(-5) < Date.Now Or force Then
                Dim session As New AuthSession
                session = RequestLogin(Nothing)
                If session IsNot Nothing Then
                    ApplyLogin(session)
                    Return True
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096719), 10000)
                    Return False
                End If

            ElseIf accessTime.AddMinutes(-5) < Date.Now Or force Then
                ' The refresh reply supplies a new access token, a new refresh token and both
                ' expiry times. Parochos_URL_Api is left unchanged here, unlike after a login.
                Dim refreshed As AuthToken = RefreshToken()
                If refreshed IsNot Nothing Then
                    Settings.Parochos_TokenAccess = refreshed.Token
                    Settings.Parochos_TokenAccessTime = refreshed.jwtExpiration
                    Settings.Parochos_TokenRefresh = refreshed.jwtRefreshToken
                    Settings.Parochos_TokenRefreshTime = refreshed.jwtRefreshTokenExpiration
                    SaveSettings()
                    Return True
                Else
                    ' A failed refresh falls back to a full login, so this branch returns False
                    ' only when the login also fails.
                    Dim session As New AuthSession
                    session = RequestLogin(Nothing)
                    If session IsNot Nothing Then
                        ApplyLogin(session)
                        Return True
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096719), 10000)
                        Return False
                    End If
                End If
            End If
            Return False
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096798) + ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Stores the four token values and the API base URL from the login reply. The URL that
    ''' SendProcessRequest and VerifySignature later use therefore comes from the login reply, and
    ''' it is persisted immediately through SaveSettings.
    ''' </summary>
    Private Sub ApplyLogin(session As AuthSession)
        Try
            Settings.Parochos_TokenAccess = session.jwt
            Settings.Parochos_TokenAccessTime = session.jwtExpiration
            Settings.Parochos_TokenRefresh = session.jwtRefreshToken
            Settings.Parochos_TokenRefreshTime = session.jwtRefreshTokenExpiration
            Settings.Parochos_URL_Api = session.url1
            SaveSettings()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096778) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' When credentials is Nothing, they are built from the stored username, password and key. An
    ''' empty reply shows an alert and returns Nothing. An error HTTP status makes GetResponse
    ''' throw, so that case also ends in the catch and returns Nothing.
    ''' </summary>
    Function RequestLogin(credentials As Credentials) As AuthSession
        Try
            Dim httpWebRequest As HttpWebRequest = CType(System.Net.WebRequest.Create(PaymentGateway2.TrimTrailingSeparator(Settings.Parochos_URL_Account) + CallerVerifier.GetString2(-1142096828)), HttpWebRequest)
            httpWebRequest.Method = CallerVerifier.GetString2(-1144034198)
            ' The timeout is in milliseconds, so each call waits at most 100 seconds for a reply.
            httpWebRequest.Timeout = 100000
            httpWebRequest.ContentType = CallerVerifier.GetString2(-1144013257)
            httpWebRequest.Accept = CallerVerifier.GetString2(-1144028183)
            If credentials Is Nothing Then
                credentials = New Credentials
                credentials.Email = Settings.Parochos_Username
                credentials.password = Settings.Parochos_Password
                credentials.subscriptionKey = Settings.Parochos_Key
            End If
            Dim requestBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(credentials, PaymentGateway2.JsonSettings)
            ' The Using block closes the request stream, which completes the body before
            ' GetResponse sends the request.
            Using streamWriter As StreamWriter = New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(requestBody)
            End Using
            Dim httpResponse2 As HttpWebResponse = CType(httpWebRequest.GetResponse(), HttpWebResponse)
            Using streamReader As StreamReader = New StreamReader(httpResponse2.GetResponseStream())
                Dim _Response As String = streamReader.ReadToEnd()
                If String.IsNullOrEmpty(_Response) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144066494), 10000)
                    Return Nothing
                Else
                    Dim ResN As AuthSession
                    ResN = New AuthSession
                    ' A reply that parses to Nothing is returned as Nothing, so EnsureTokenValid
                    ' treats it the same way as a failed login.
                    ResN = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AuthSession)(_Response, PaymentGateway2.JsonSettings)
                    Return ResN
                End If
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096835) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Sends the current access token and refresh token together; an empty reply or any failure
    ''' yields Nothing, which makes EnsureTokenValid fall back to a full login.
    ''' </summary>
    Public Function RefreshToken() As AuthToken
        Try
            Dim httpWebRequest As HttpWebRequest = CType(System.Net.WebRequest.Create(PaymentGateway2.TrimTrailingSeparator(Settings.Parochos_URL_Account) + CallerVerifier.GetString2(-1142096886)), HttpWebRequest)
            httpWebRequest.Method = CallerVerifier.GetString2(-1144034198)
            httpWebRequest.Timeout = 100000
            httpWebRequest.ContentType = CallerVerifier.GetString2(-1144013257)
            httpWebRequest.Accept = CallerVerifier.GetString2(-1144028183)
            Dim Repp As RefreshRequest = New RefreshRequest
            Repp.token = Settings.Parochos_TokenAccess
            Repp.refreshToken = Settings.Parochos_TokenRefresh
            Dim requestBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(Repp, PaymentGateway2.JsonSettings)
            Using streamWriter As StreamWriter = New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(requestBody)
            End Using
            Dim httpResponse2 As HttpWebResponse = CType(httpWebRequest.GetResponse(), HttpWebResponse)
            Using streamReader As StreamReader = New StreamReader(httpResponse2.GetResponseStream())
                Dim _Response As String = streamReader.ReadToEnd()
                If String.IsNullOrEmpty(_Response) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144066494), 10000)
                    Return Nothing
                Else
                    Dim ResN As AuthToken
                    ResN = New AuthToken
                    ResN = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AuthToken)(_Response, PaymentGateway2.JsonSettings)
                    Return ResN
                End If
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096835) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' A non-empty processId takes precedence, and externalSystemId is sent only when processId is
    ''' empty. The reply, or the synthesized error result, is also written as JSON into the memo
    ''' when one is given.
    ''' </summary>
    Public Function SendProcessRequest(processId As String, externalSystemId As String, _memo As MemoEdit) As ApiResponse3
        Dim Res As ApiResponse3 = Nothing
        Try
            Dim httpWebRequest As HttpWebRequest = DirectCast(WebRequest.Create(PaymentGateway2.TrimTrailingSeparator(Settings.Parochos_URL_Api) + CallerVerifier.GetString2(-1142096879)), HttpWebRequest)
            httpWebRequest.Method = CallerVerifier.GetString2(-1144034198)
            httpWebRequest.Timeout = 100000
            httpWebRequest.ContentType = CallerVerifier.GetString2(-1144069704)
            httpWebRequest.Headers.Add(CallerVerifier.GetString2(-1144064860), CallerVerifier.GetString2(-1144064844))
            ' The authorization header value is made by substituting the stored access token into
            ' a fixed template string.
            httpWebRequest.Headers(CallerVerifier.GetString2(-1144034201)) = CallerVerifier.GetString2(-1144034229).Replace(CallerVerifier.GetString2(-1144034209), Settings.Parochos_TokenAccess)
            Dim _ItemCreditTransferInformation As ProcessIdentifiers = New ProcessIdentifiers
            If processId.Length > 0 Then
                _ItemCreditTransferInformation.processId = processId
            Else
                _ItemCreditTransferInformation.externalSystemId = externalSystemId
            End If



            Dim requestBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(_ItemCreditTransferInformation, PaymentGateway2.JsonSettings)
            ' ContentLength is set from the UTF-8 byte count, not the character count. For
            ' example, ten characters that include one two-byte character give a length of 11.
            Dim data = System.Text.Encoding.UTF8.GetBytes(requestBody)
            httpWebRequest.ContentLength = data.Length
            Dim dataStream As Stream = httpWebRequest.GetRequestStream()
            dataStream.Write(data, 0, data.Length)
            dataStream.Close()
            Dim strJson As String = String.Empty
            Dim httpResponse2 As HttpWebResponse = CType(httpWebRequest.GetResponse(), HttpWebResponse)
            Using streamReader As StreamReader = New StreamReader(httpResponse2.GetResponseStream())
                strJson = streamReader.ReadToEnd()
                Res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ApiResponse3)(strJson, PaymentGateway2.JsonSettings)
            End Using
        Catch e As WebException
            Dim httpResponse2 As HttpWebResponse = CType(e.Response, HttpWebResponse)
            If Res Is Nothing Then Res = New ApiResponse3
            ' Status 2 marks the synthesized failure result. The HTTP status code is filled in
            ' only when the server actually answered; a timeout or a connection failure leaves
            ' errorCode unset.
            Res.status = 2
            If httpResponse2 IsNot Nothing Then Res.errorCode = CStr(httpResponse2.StatusCode)
            Dim errorBody As String = String.Empty
            If e.Response IsNot Nothing Then
                Try
                    Using errReader As StreamReader = New StreamReader(e.Response.GetResponseStream())
                        errorBody = errReader.ReadToEnd()
                    End Using
                Catch
                Finally
                    ' The error response is closed in Finally, so it is released even when reading
                    ' its body fails, and in that case errorBody stays empty.
                    e.Response.Close()
                End Try
            End If
            ' The message combines a fixed prefix, the exception text, a fixed separator and any
            ' body the server returned.
            Res.errorMessage = CallerVerifier.GetString2(-1144034267) + e.Message + CallerVerifier.GetString2(-1144118488) + errorBody
        End Try
        If _memo IsNot Nothing Then
            ' If Res is still Nothing, the memo receives the JSON text null.
            _memo.Text = Newtonsoft.Json.JsonConvert.SerializeObject(Res, PaymentGateway2.JsonSettings)
        End If

        Return Res
    End Function
    ''' <summary>
    ''' Returns True only when the parsed reply has status 1. An empty reply, any other status, or
    ''' any exception returns False. A reply that parses to Nothing makes ResN.status throw, which
    ''' also lands in the catch.
    ''' </summary>
    Public Function VerifySignature(externalSystemId As String, signature As String) As Boolean
        Try
            Dim httpWebRequest As HttpWebRequest = CType(System.Net.WebRequest.Create(PaymentGateway2.TrimTrailingSeparator(Settings.Parochos_URL_Api) + CallerVerifier.GetString2(-1142096385)), HttpWebRequest)
            httpWebRequest.Method = CallerVerifier.GetString2(-1144034198)
            httpWebRequest.Timeout = 100000
            httpWebRequest.ContentType = CallerVerifier.GetString2(-1144013257)
            httpWebRequest.Accept = CallerVerifier.GetString2(-1144028183)
            httpWebRequest.Headers.Add(CallerVerifier.GetString2(-1144064860), CallerVerifier.GetString2(-1144064844))
            ' Unlike SendProcessRequest, the header value here is a fixed prefix followed directly
            ' by the access token.
            httpWebRequest.Headers(CallerVerifier.GetString2(-1144034201)) = CallerVerifier.GetString2(-1144006029) + Settings.Parochos_TokenAccess
            Dim _ItemCreditTransferInformation As SignatureInfo = New SignatureInfo
            _ItemCreditTransferInformation.externalSystemId = externalSystemId
            _ItemCreditTransferInformation.signature = signature
            Dim requestBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(_ItemCreditTransferInformation, PaymentGateway2.JsonSettings)
            Using streamWriter As StreamWriter = New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(requestBody)
            End Using
            Dim httpResponse2 As HttpWebResponse = CType(httpWebRequest.GetResponse(), HttpWebResponse)
            Using streamReader As StreamReader = New StreamReader(httpResponse2.GetResponseStream())
                Dim ResN As ProcessResult2
                Dim _Response As String = streamReader.ReadToEnd()
                If String.IsNullOrEmpty(_Response) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144066494), 10000)
                    Return False
                Else
                    ResN = New ProcessResult2
                    ResN = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ProcessResult2)(_Response, PaymentGateway2.JsonSettings)
                    If ResN.status = 1 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End Using
        Catch rx As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096442) + rx.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads only the first row of one fixed table. An index of 1 selects one set of three column
    ''' names, and any other index selects the second set; the index is also appended to the other
    ''' column names read below. Inner failures show an alert but still return the partly filled
    ''' payment, while a failure outside the inner block returns Nothing.
    ''' </summary>
    Public Function ReadPaymentInfo(data As DataSet, index As Integer) As PaymentInfo2
        Dim transactionData As String
        Dim cardDetails As PaymentGateway2.CardPaymentDetails
        Dim payment As PaymentInfo2
        Try
            payment = New PaymentInfo2
            Try
                Dim _fld0 As String
                Dim _fld1 As String
                Dim _fld2 As String
                If index = 1 Then
                    _fld0 = CallerVerifier.GetString2(-1144033291)
                    _fld1 = CallerVerifier.GetString2(-1144110251)
                    _fld2 = CallerVerifier.GetString2(-1144109908)
                Else
                    _fld0 = CallerVerifier.GetString2(-1144033320)
                    _fld1 = CallerVerifier.GetString2(-1144110279)
                    _fld2 = CallerVerifier.GetString2(-1144109958)
                End If

                ' Type and amount are read for every payment type before any filtering.
                Dim _typeX As Integer = Convert.ToInt32(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(_fld1))
                payment.type = _typeX
                payment.amount = CDbl(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(_fld2))

                ' Only types 7 and 8 carry card details. Example: with index 2 and a type of 5,
                ' the payment is returned holding just its type and amount.
                If Not {7, 8}.Contains(payment.type.Value) Then
                    Return payment
                End If
                Dim _transactionId As String = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(_fld0))
                payment.transactionId = _transactionId
                transactionData = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033373) + index.ToString()))

                ' Card details are looked up only when the transaction id is not empty and the
                ' type column, read as text, equals one of two fixed values.
                If Not AppHelper.IsNullOrEmptyValue(_transactionId) And {CallerVerifier.GetString2(-1144033904), CallerVerifier.GetString2(-1144033397)}.Contains(CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(_fld1))) Then
                    ' Transaction kinds that PaymentGateway2.IsKnownTxnType accepts are parsed by
                    ' ParseTransactionRecord. The ElseIf branches for kinds 2 and 3 run only when
                    ' that check rejects the kind.
                    If PaymentGateway2.IsKnownTxnType(CInt(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033405) + index.ToString()))) Then
                        cardDetails = PaymentGateway2.ParseTransactionRecord(CInt(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033405) + index.ToString())), transactionData)
                        If cardDetails Is Nothing Then
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144033446), 10000)
                        Else
                            ' The parsed PaymentType overrides the type read from the row: 0 gives
                            ' 7, and any other value gives 8.
                            If cardDetails.PaymentType = 0 Then
                                payment.type = 7
                            Else
                                payment.type = 8
                            End If
                            payment.terminalId = cardDetails.POS_Trans_TerminalId
                            payment.signingAuthor = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033092) + index.ToString()))
                            payment.signature = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033170) + index.ToString()))
                        End If
                    ElseIf data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033405) + index.ToString()) = 2 Then
                        Try
                            Dim details As PaymentGateway2.CardPaymentDetails = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(transactionData)
                            If details Is Nothing Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144033446), 10000)
                            Else
                                payment.terminalId = details.POS_Trans_TerminalId
                                payment.signingAuthor = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033194)))
                                payment.signature = CStr(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033276)))
                            End If
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096468) + ex.Message.ToString, 10000)
                        End Try
                    ElseIf data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033405) + index.ToString()) = 3 Then
                        Try
                            If AppHelper.IsNullOrEmptyValue(transactionData) Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144032780), 10000)
                            Else
                                Dim details As PaymentGateway2.CardPaymentDetails = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(transactionData)
                                If details Is Nothing Then
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144033446), 10000)
                                Else
                                    payment.terminalId = details.POS_Trans_TerminalId
                                End If
                            End If
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096468) + ex.Message.ToString, 10000)
                        End Try
                    End If
                End If
            Catch exq As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096459) + exq.Message.ToString, 10000)
            End Try

            Return payment
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096484) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' When the value contains the fixed marker, it is split on '|' and only the first two pieces
    ''' are kept; otherwise the first reference is empty and the second holds the whole value.
    ''' Example: A|B|C gives A and B. A value that contains the marker but no '|' leaves parts(1)
    ''' out of range, so the catch returns Nothing.
    ''' </summary>
    Public Function SplitAuthPair(value As String) As PaymentGateway2.GridRow
        Try
            Dim pair As PaymentGateway2.GridRow
            pair = New PaymentGateway2.GridRow
            If value.Contains(CallerVerifier.GetString2(-1144116808)) Then
                Dim parts = value.Split("|"c)
                pair._referenceOne = parts(0)
                pair._referenceTwo = parts(1)
            Else
                pair._referenceOne = String.Empty
                pair._referenceTwo = value
            End If

            Return pair
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096535) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Wraps a type and an amount in a new PaymentInfo2 and returns Nothing if that throws.
    ''' </summary>
    Public Function CreatePaymentInfo(inp1 As Integer, inp2 As Double) As PaymentInfo2
        Dim payment As PaymentInfo2
        Try
            Dim _typeX = New PaymentInfo2 With {
                .type = inp1,
                .amount = inp2
            }
            payment = _typeX

        Catch exq As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096484) + exq.Message.ToString, 10000)
            payment = Nothing
        End Try

        Return payment
    End Function
    ''' <summary>
    ''' A payment whose type is Nothing makes type.Value throw, so the result is Nothing. The
    ''' optional text fields are copied only when they are not empty, so empty fields keep the
    ''' CardPayment defaults. signingAuthor is stored as nspCode.
    ''' </summary>
    Public Function ToPaymentRecord(inp1 As PaymentInfo2, inp2 As String) As CardPayment
        Dim payment As CardPayment

        Try
            Dim _typeX = New CardPayment With {
                .type = inp1.type.Value,
                .amount = CDec(inp1.amount)
            }
            If Not AppHelper.IsNullOrEmptyValue(inp1.terminalId) Then
                _typeX.terminalId = inp1.terminalId
            End If
            If Not AppHelper.IsNullOrEmptyValue(inp1.transactionId) Then
                _typeX.transactionId = inp1.transactionId
            End If
            If Not AppHelper.IsNullOrEmptyValue(inp1.signingAuthor) Then
                _typeX.nspCode = inp1.signingAuthor
            End If
            If Not AppHelper.IsNullOrEmptyValue(inp1.signature) Then
                _typeX.signature = inp1.signature
            End If

            payment = _typeX

        Catch exq As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096540) + exq.Message.ToString, 10000)
            payment = Nothing
        End Try
        Return payment
    End Function
    ''' <summary>
    ''' The amount is rounded to two places away from zero: 12.345 becomes 12.35 and -12.345 becomes
    ''' -12.35. Of the payment's optional fields, only transaction id, terminal id and signature are
    ''' carried over.
    ''' </summary>
    Public Function CreatePaymentAllocation(inp1 As PaymentInfo2, inp2 As Integer, inp3 As Decimal, inp4 As String) As CardPaymentRequest
        Try
            Dim _typeX = New CardPaymentRequest
            _typeX.PaymentType = inp2
            _typeX.Amount = Math.Round(inp3, 2, MidpointRounding.AwayFromZero)
            _typeX.PaymentMethodInfo = inp4
            If Not AppHelper.IsNullOrEmptyValue(inp1.transactionId) Then
                _typeX.TransactionId = inp1.transactionId
            End If
            If Not AppHelper.IsNullOrEmptyValue(inp1.terminalId) Then
                _typeX.Tid = inp1.terminalId
            End If
            If Not AppHelper.IsNullOrEmptyValue(inp1.signature) Then
                _typeX.Signature = inp1.signature
            End If
            Return _typeX
        Catch exq As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096522) + exq.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' There is no exception handling here, so a missing column or a failed conversion reaches the
    ''' caller. The VAT category is taken from paralogi as given.
    ''' </summary>
    Public Function CreateInvoiceLine(inp1 As DataRow, inp2 As Integer, paralogi As Integer) As InvoiceLine2
        Dim quantity As Decimal = Math.Round(CDec(inp1(CallerVerifier.GetString2(-1144126548))), 2, MidpointRounding.AwayFromZero)
        Dim netValue As Decimal = Math.Round(CDec(inp1(CallerVerifier.GetString2(-1144110034))), 2, MidpointRounding.AwayFromZero)
        Dim _DocLine As New InvoiceLine2 With {
            .LineNumber = inp2,
            .LineDescription = inp1(CallerVerifier.GetString2(-1144125010)).ToString,
            .LineCode = inp1(CallerVerifier.GetString2(-1144124964)).ToString,
            .Quantity = quantity,
            .LineUnitPrice = If(quantity = 0, 0, Math.Round(netValue / quantity, 5, MidpointRounding.AwayFromZero)),
            .MeasurementUnit = Convert.ToInt32(inp1(CallerVerifier.GetString2(-1144124869))),
            .NetValue = netValue,
            .VatCategory = paralogi,
            .VatAmount = Math.Round(CDec(inp1(CallerVerifier.GetString2(-1144110079))), 2, MidpointRounding.AwayFromZero)
        }
        Return _DocLine

    End Function
    ''' <summary>
    ''' Blank or whitespace input gives an empty string, valid JSON is re-emitted with indentation,
    ''' and text that fails to parse is returned unchanged.
    ''' </summary>
    Public Function FormatJson(_json_txt As String) As String
        If String.IsNullOrWhiteSpace(_json_txt) Then
            Return String.Empty
        End If
        Try
            Return Newtonsoft.Json.Linq.JToken.Parse(_json_txt).ToString(Newtonsoft.Json.Formatting.Indented)
        Catch
            Return _json_txt
        End Try
    End Function
End Module
