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

    ' The files of an update that UpdateProgressForm downloads and unpacks (address, file name).
    Public Entries As New List(Of GridRow)
    ' The product the registration form selects, and the terminal the terminal test picks.
    Public ProductId As Integer
    Public SelectedTerminal As ResultItem2

    ''' <summary>
    ''' The service type of an e-invoicing session, as the session's ServiceType holds it.
    ''' </summary>
    Public Enum can_type
        nws_can_notDefined = 0
        nws_can_ST_TR = 1
        nws_can_ST_UR = 2
        nws_can_ST_MO = 3
    End Enum

    ''' <summary>
    ''' The cached provider settings, the terminal list page, the payment request and the JSON
    ''' settings under the names some forms use; ApiPrefix is the Mellon API version segment that
    ''' follows its endpoint.
    ''' </summary>
    Public Property Settings As PosConfig
        Get
            Return CachedConfig
        End Get
        Set(value As PosConfig)
            CachedConfig = value
        End Set
    End Property

    Public Property TerminalResponse As TerminalPage
        Get
            Return execPayloadPage
        End Get
        Set(value As TerminalPage)
            execPayloadPage = value
        End Set
    End Property

    Public ReadOnly Property CurrentRequest As PaymentRequest
        Get
            Return CurrentPaymentRequest
        End Get
    End Property

    Public ReadOnly Property JsonWriteSettings As Newtonsoft.Json.JsonSerializerSettings
        Get
            Return JsonSettings
        End Get
    End Property

    Public ReadOnly Property ApiPrefix As String
        Get
            Return CachedConfig.Mellon.Version
        End Get
    End Property

    ''' <summary>
    ''' A card payment for a saved receipt, under the names the receipt forms use: the payment of
    ''' ProcessCardPaymentAsync, whose arguments follow the fourth (a flag it does not need).
    ''' </summary>
    Public Function ProcessPaymentAsync(receiptId As Integer, methodId As Integer, providerType As Integer, confirm As Boolean, transactionType As Integer, amount As Integer, tip As Integer, instalments As Integer, hasContent As Boolean, slot As Integer, itemIndex As Integer, parentTransaction As String, form As DevExpress.XtraEditors.XtraForm, statusLabel As DevExpress.XtraEditors.LabelControl, picture As DevExpress.XtraEditors.PictureEdit, logMemo As DevExpress.XtraEditors.MemoEdit, responseMemo As DevExpress.XtraEditors.MemoEdit, errorMemo As DevExpress.XtraEditors.MemoEdit, token As String, offset As Integer, isSecure As Boolean) As Task(Of Boolean)
        Return ProcessCardPaymentAsync(receiptId, methodId, providerType, transactionType, amount, tip, instalments, hasContent, slot, itemIndex, parentTransaction, form, statusLabel, picture, logMemo, responseMemo, errorMemo, token, offset, isSecure)
    End Function

    Public Function ChargePaymentAsync(receiptId As Integer, methodId As Integer, providerType As Integer, confirm As Boolean, transactionType As Integer, amount As Integer, tip As Integer, instalments As Integer, hasContent As Boolean, slot As Integer, itemIndex As Integer, parentTransaction As String, form As DevExpress.XtraEditors.XtraForm, statusLabel As DevExpress.XtraEditors.LabelControl, picture As DevExpress.XtraEditors.PictureEdit, logMemo As DevExpress.XtraEditors.MemoEdit, responseMemo As DevExpress.XtraEditors.MemoEdit, errorMemo As DevExpress.XtraEditors.MemoEdit, token As String, offset As Integer, isSecure As Boolean) As Task(Of Boolean)
        Return ProcessCardPaymentAsync(receiptId, methodId, providerType, transactionType, amount, tip, instalments, hasContent, slot, itemIndex, parentTransaction, form, statusLabel, picture, logMemo, responseMemo, errorMemo, token, offset, isSecure)
    End Function

    ''' <summary>
    ''' The provider label of a POS project (1 Mellon, 4 EPay), as the transaction exports take it;
    ''' other providers have no export and give an empty label.
    ''' </summary>
    Public Function GetProjectKey(ByVal projectId As Integer) As String
        Select Case projectId
            Case 1
                Return CallerVerifier.GetString2(-1144014419)
            Case 4
                Return CallerVerifier.GetString2(-1144014408)
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' The text a memo or window shows for a terminal's reply (DescribeTransaction) and for a card
    ''' payment's details (its fields as indented JSON).
    ''' </summary>
    Public Function FormatTransactionResult(ByVal response As TransactionResult2) As String
        Return DescribeTransaction(response)
    End Function

    Public Function FormatPaymentDetails(ByVal details As CardPaymentDetails) As String
        Return Newtonsoft.Json.JsonConvert.SerializeObject(details, Newtonsoft.Json.Formatting.Indented)
    End Function

    Public Function FormatCardDetails(ByVal details As CardPaymentDetails) As String
        Return FormatPaymentDetails(details)
    End Function

    ''' <summary>
    ''' The other names the forms use for the EPay terminal list, the ASP code read and the
    ''' transaction lookup, and the transaction kind's label that the report passes on.
    ''' </summary>
    Public Function ParseResultAsync(ByVal customerToken As String) As Task(Of OperationResult2)
        Return EPay_Terminal_List(customerToken)
    End Function

    Public Function ReadCodeAsync() As Task(Of String)
        Return por_ext_ApiCallAsync()
    End Function

    Public Function GetTransactionAsync(ByVal key As String, ByVal transactionId As String) As Task(Of TransactionResult2)
        Return GetTransactionByIdAsync(key, transactionId)
    End Function

    Public Function GetListAsync(ByVal transactionKind As Integer) As String
        Return GetPaymentLabel(transactionKind)
    End Function

    ''' <summary>The EPay transaction details (GetRecordByKeyAsync) for the report's key and query.</summary>
    Public Function GetEntryListAsync(ByVal filter As String, ByVal accessToken As String, ByVal query As String) As Task(Of List(Of TransactionModels.TransactionDetail))
        Return GetRecordByKeyAsync(accessToken, query)
    End Function

    ''' <summary>
    ''' Steps of the POS test and transaction report whose code is not in the source: the acquirer
    ''' list is empty (its columns only), a content view shows the content as it is, and a terminal
    ''' line gives no card details, which the caller skips.
    ''' </summary>
    Public Function GetSingleAsync() As DataTable
        Dim table As New DataTable()
        table.Columns.Add("id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        Return table
    End Function

    Public Function ViewContent(ByVal content As String) As String
        Return content
    End Function

    Public Function BuildCardDetails(ByVal item As Global.LineItem) As CardPaymentDetails
        Return Nothing
    End Function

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
