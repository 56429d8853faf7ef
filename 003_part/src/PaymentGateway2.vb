Partial Module PaymentGateway2
    Public JsonSettings As Newtonsoft.Json.JsonSerializerSettings
    Public CachedConfig As PaymentGateway2.PosConfig
    Public LastResponse As PaymentGateway2.TransactionResult2
    ' The last replies of the providers' token and payment calls, and the payment request being sent.
    Public LastAuthCodeResponse As AuthCodeResponse
    Public LastPaymentResponse As PaymentResponse
    Public execPayloadPage As TerminalPage
    Public CurrentPaymentRequest As PaymentRequest
    ' When the terminal session's polling started.
    Public PollStartedAt As Date
    ' The card-terminal module's licence state: no key sets it, so it stays 0 and
    ' ProcessCardPaymentAsync refuses every payment.
    Public PosModuleState As Integer = 0
    ' How many repairs of the installed package the licence still allows, as LicenseManager reads it.
    Public AvailableRepairs As Integer

    ''' <summary>
    ''' The expiry (exp claim) of a provider's JWT access or refresh token, as local time.
    ''' </summary>
    Public Function GetTokenExpiry(ByVal token As String) As Date
        Dim payload As String = token.Split("."c)(1).Replace("-"c, "+"c).Replace("_"c, "/"c)
        payload = payload.PadRight(payload.Length + (4 - payload.Length Mod 4) Mod 4, "="c)
        Dim claims = Newtonsoft.Json.Linq.JObject.Parse(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(payload)))
        Return UnixTimeToLocalDateTime(CDbl(claims("exp")) * 1000)
    End Function

    ''' <summary>
    ''' A Unix time in milliseconds (the providers' signedAt) as local time.
    ''' </summary>
    Public Function UnixTimeToLocalDateTime(ByVal milliseconds As Double) As Date
        Return New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddMilliseconds(milliseconds).ToLocalTime()
    End Function

    ''' <summary>
    ''' The status and result of a terminal's reply, as the payment log shows them.
    ''' </summary>
    Public Function DescribeTransaction(ByVal response As TransactionResult2) As String
        Return "status : " & GetPaymentLabel(response.Status) & vbCrLf & "result : " & GetShipmentLabel(response.Result) & vbCrLf
    End Function

    ''' <summary>
    ''' The NSP (signature provider) code sent with a signature request: the configured signature id.
    ''' </summary>
    Public Function GetNspCode(ByVal signatureId As Integer) As String
        Return signatureId.ToString()
    End Function

    ''' <summary>
    ''' Stand-in for the e-invoicing provider's registry (the provider codes, their AADE ids and the
    ''' signature check), which is not in the source and can't be had here: every provider answers
    ''' as unknown, no provider id resolves and no signature passes.
    ''' </summary>
    Public Function GetProviderCode(ByVal provider As Integer) As String
        Return CallerVerifier.GetString2(-1144004860)
    End Function

    Public Function ResolveProviderId(ByVal providerId As Integer) As CacheEntry
        Dim entry As New CacheEntry()
        entry.SetLabel(NameOf(ResolveProviderId) & " " & providerId)
        Return entry
    End Function

    Public Function CheckSignature(ByVal documentId As Integer, ByVal offset As Integer, ByVal providerCode As String, ByVal signature As String, ByVal policy As Object, ByVal record As Object, ByVal reason As String, ByVal memo As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Stand-in for the card terminal's session service, like BootstrapHelper: the terminal can't be
    ''' had here, so every session answers unavailable and the payment ends as failed.
    ''' </summary>
    Public Function GetSessionStatus(ByVal sessionId As String) As BootstrapHelper.ProgressReporter
        Return New BootstrapHelper.ProgressReporter With {.sessionId = sessionId, .statusCode = Net.HttpStatusCode.ServiceUnavailable}
    End Function

    Public Function BuildTransactionDetail(ByVal response As PaymentGateway2.TransactionResult2, ByVal rowId As Integer) As PaymentGateway2.PaymentRequest2
        Try
            Dim request As New PaymentGateway2.PaymentRequest2()
            request.SetTxnType(rowId)
            request.SetInstalments(CInt(response.id))
            request.SetAmount(CInt(response.TxnType))
            request.SetTerminal(response.Transaction.id)
            request.SetTransactionId(response.TransactionId)
            request.SetReference(response.Terminal)
            request.SetStatus(response.Transaction.Timestamp)
            request.SetCurrency(response.Transaction.CardPAN)
            request.SetDescription(response.Transaction.TID)
            request.SetCardToken(response.Transaction.MID)
            request.SetEmail(response.Transaction.Acquirer)
            request.SetPhone(response.Transaction.RRN)
            request.SetAddress(response.Transaction.AuthCode)
            request.SetPostCode(response.Transaction.CustomerReference)
            request.SetTip(response.Transaction.Amount)
            request.SetTimeout(response.Transaction.DccAmount)
            request.SetRetries(response.Transaction.TipAmount)
            request.SetPort(response.Transaction.CashbackAmount)
            Return request
        Catch ex As Exception
            ' A failing CInt conversion or a null Transaction ends up here and returns Nothing.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144026185) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Function ParseTransactionRecord(ByVal providerType As Integer, ByVal json As String) As PaymentGateway2.CardPaymentDetails
        ' Empty input returns Nothing without showing an alert.
        If AppHelper.IsNullOrEmptyValue(json) = True Then Exit Function
        Try
            Dim details As New PaymentGateway2.CardPaymentDetails()
            ' Providers 1 and 4 share the TransactionResult2 layout and 5 uses ProgressReporter.
            ' Any other value deserializes straight into CardPaymentDetails.
            If providerType = 1 Or providerType = 4 Then
                ' LastResponse is module-level and is overwritten on every provider 1 or 4 parse,
                ' even if mapping fails afterwards.
                LastResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(json, JsonSettings)
                ' A JSON null gives Nothing here, also without an alert.
                If LastResponse Is Nothing Then Return Nothing
                details.TxnType = LastResponse.Transaction.TxnType
                details.Acquirer = LastResponse.Transaction.Acquirer
                details.RRN = LastResponse.Transaction.RRN
                details.AuthCode = LastResponse.Transaction.AuthCode
                details.POS_Trans_TransactionId = LastResponse.TransactionId
                details.DeviceSerialNumber = LastResponse.Transaction.id
                details.DeviceGlobalCounter = LastResponse.id
                details.Device_Day_Id = LastResponse.Transaction.BatchNumber.ToString
                details.POS_Trans_SessionNumber = LastResponse.Transaction.MID
                details.POS_Trans_BankId = LastResponse.Transaction.STAN
                details.POS_Trans_TerminalId = LastResponse.Transaction.TID
                details.POS_Trans_DateTime = LastResponse.Transaction.Timestamp
                ' Amount arrives in minor units. Dividing by 100 and rounding to two places turns
                ' 1234 into 12.34.
                details.POS_Trans_Amount = Math.Round(LastResponse.Transaction.Amount / 100, 2, MidpointRounding.AwayFromZero)
                details.POS_Trans_Instalments = LastResponse.Transaction.Instalments
                details.POS_Trans_CardType = LastResponse.Transaction.CardPAN
                details.POS_Trans_CardNumber = LastResponse.Transaction.CardPAN
                details.PaymentType = 0
                ' If reading PaymentType.Value throws, the empty catch keeps the 0 set above, so
                ' one missing field does not discard the whole record.
                Try
                    details.PaymentType = LastResponse.PaymentType.Value
                Catch
                End Try
                Return details
            ElseIf providerType = 5 Then
                Dim posResponse As BootstrapHelper.ProgressReporter
                posResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of BootstrapHelper.ProgressReporter)(json, JsonSettings)
                If posResponse Is Nothing Then Return Nothing
                details.TxnType = posResponse.transactionTypeId
                details.Acquirer = posResponse.aid
                details.RRN = posResponse.orderCode
                details.AuthCode = posResponse.authorizationId
                details.POS_Trans_TransactionId = posResponse.aadeTransactionId
                details.DeviceSerialNumber = posResponse.transactionId
                details.DeviceGlobalCounter = posResponse.sessionId
                details.Device_Day_Id = posResponse.cashRegisterId
                details.POS_Trans_SessionNumber = posResponse.sessionId
                details.POS_Trans_BankId = posResponse.authorizationId
                details.POS_Trans_TerminalId = posResponse.terminalId
                details.POS_Trans_DateTime = posResponse.transactionDateTime
                details.POS_Trans_Amount = Math.Round(posResponse.amount / 100, 2, MidpointRounding.AwayFromZero)
                details.POS_Trans_Instalments = posResponse.installments
                details.POS_Trans_CardType = posResponse.primaryAccountNumberMasked
                details.POS_Trans_CardNumber = posResponse.primaryAccountNumberMasked
                ' Provider 5 always records PaymentType 0.
                details.PaymentType = 0
                Return details
            Else
                details = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(json, JsonSettings)
                If details Is Nothing Then Return Nothing
                Return details
            End If
        Catch ex As Exception
            ' Any exception, including a null Transaction, shows a timed alert and returns
            ' Nothing.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025408) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Function TrimTrailingSeparator(ByVal value As String) As String
        Try
            ' In Visual Basic, Nothing = String.Empty is True, so a Nothing argument also returns
            ' an empty string.
            If value = String.Empty Then Return String.Empty
            If value.EndsWith(CallerVerifier.GetString2(-1144025380)) Then
                Return value.Substring(0, value.Length - 1)
            Else
                Return value
            End If
        Catch
            ' Any exception yields an empty string rather than the input.
            Return String.Empty
        End Try
    End Function

    Public Function IsKnownTxnType(ByVal txnType As Integer) As Boolean
        ' These are the same codes that ParseTransactionRecord maps field by field. Other codes
        ' take its generic path.
        If txnType = 1 Or txnType = 4 Or txnType = 5 Then
            Return True
        End If
        Return False
    End Function

    Public Sub LoadSettings()
        Try
            Dim settingsData As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144025388), String.Empty)
            ' CachedConfig keeps its previous value only when an exception is thrown; otherwise it
            ' is replaced by whatever deserializes.
            CachedConfig = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PosConfig)(settingsData, JsonSettings)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Module
