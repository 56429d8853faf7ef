' Configuration is loaded into CachedConfig on first use, and each payment endpoint's base address
' and tokens come from its own section. A read of a terminal's processed transactions, a customer
' token upkeep routine, a payload post whose reply is kept in LastPaymentResponse, and a two-step
' transaction lookup all share that cached configuration and JsonSettings. Failures show a
' GridHelper alert and return a fallback string or Nothing instead of rethrowing, so callers must
' check the returned value.
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.IO
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors

Partial Module PaymentGateway2
    Friend Async Function ReadStateAsync(ByVal settings As PosSettings2) As Task(Of String)
        Try
            ' Each validation failure shows a 5-second alert and returns the same fallback string
            ' as the catch block, so the return value alone cannot tell a missing setting from a
            ' failed call.
            If settings Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144019139), 5000)
                Return CallerVerifier.GetString2(-1144028657)
            End If
            If settings.POS_1155_txninit = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018859), 5000)
                Return CallerVerifier.GetString2(-1144028657)
            End If
            If settings.POS_1155_TerminalId = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018470), 5000)
                Return CallerVerifier.GetString2(-1144028657)
            End If
            If CachedConfig.EPay Is Nothing Then LoadConfig()
            ' SetActiveAsync(False) runs before the request is built; if it throws, the catch
            ' returns the fallback without contacting the endpoint.
            Await SetActiveAsync(False)

            Dim request As HttpWebRequest = CType(WebRequest.Create(TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144017801) & settings.POS_1155_txninit & CallerVerifier.GetString2(-1144028645)), HttpWebRequest)
            request.Method = CallerVerifier.GetString2(-1144034198)
            ' Timeout is in milliseconds, so 100000 allows 100 seconds.
            request.Timeout = 100000
            request.ContentType = CallerVerifier.GetString2(-1144069704)
            request.Accept = CallerVerifier.GetString2(-1144028183)
            request.UserAgent = CallerVerifier.GetString2(-1144017882)
            request.Headers.Add(CallerVerifier.GetString2(-1144017834), settings.POS_1155_ApiKey)
            request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)

            Dim requestBody As String = CallerVerifier.GetString2(-1144028220)
            Dim requestBytes As Byte() = Encoding.UTF8.GetBytes(requestBody)
            ' ContentLength must be set before GetRequestStream opens the stream; it is the UTF-8
            ' byte count, not the character count.
            request.ContentLength = requestBytes.Length
            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(requestBytes, 0, requestBytes.Length)
            requestStream.Close()

            Dim responseText As String = String.Empty
            ' GetResponse throws on non-success HTTP status codes, which sends the message to the
            ' 10-second alert in the catch block.
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            Using reader As New StreamReader(response.GetResponseStream())
                responseText = reader.ReadToEnd()
                ' Only processed_transactions is returned; a null deserialization result would
                ' throw here and also end in the fallback string.
                Dim result As TransactionModels.ProcessedTransactionsResult = JsonConvert.DeserializeObject(Of TransactionModels.ProcessedTransactionsResult)(responseText, JsonSettings)
                Return result.processed_transactions
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028205) & ex.Message.ToString(), 10000)
            Return CallerVerifier.GetString2(-1144028657)
        End Try
    End Function

    Friend Async Function RefreshCustomerTokenAsync(ByVal force As Boolean) As Task
        Try
            If CachedConfig.Nexi Is Nothing Then LoadConfig()
            Dim sinceAccess As TimeSpan = Now.Subtract(CachedConfig.Nexi.POS_TokenAccessCustomerTime)
            Dim sinceRefresh As TimeSpan = Now.Subtract(CachedConfig.Nexi.POS_TokenRefreshCustomerTime)
            ' Expiry defaults sit 100 days in the past, so if GetTokenExpiry throws and the
            ' exception is swallowed, the token reads as expired. Example: if the refresh token
            ' cannot be read, refreshExpiry minus 5 minutes is still before now, and the shutdown
            ' branch runs.
            Dim accessExpiry As DateTime = DateTime.Now.AddDays(-100)
            Dim refreshExpiry As DateTime = DateTime.Now.AddDays(-100)
            Try
                accessExpiry = GetTokenExpiry(CachedConfig.Nexi.POS_TokenAccessCustomer)
                refreshExpiry = GetTokenExpiry(CachedConfig.Nexi.POS_TokenRefreshCustomer)
            Catch accessError As Exception
            End Try

            ' Order matters. force wins first. Next, a refresh token older than 29 whole days (for
            ' example 30) or within 5 minutes of expiry triggers RunShutdownAsync. Only when the
            ' refresh token is still usable is the access token renewed.
            If force Then
                Await RunShutdownAsync()
            ElseIf sinceRefresh.Days > 29 Or DateTime.Compare(refreshExpiry.AddMinutes(-5), DateTime.Now) < 0 Or force Then
                Await RunShutdownAsync()
            ElseIf sinceAccess.TotalHours >= 8 Or DateTime.Compare(accessExpiry.AddMinutes(-5), DateTime.Now) < 0 Or force Then
                Dim newToken As String = Await RefreshNexiTokenAsync(CachedConfig.Nexi.POS_TokenRefreshCustomer, Nothing)
                ' An empty string from RefreshNexiTokenAsync counts as a failed refresh and also
                ' leads to shutdown.
                If newToken = String.Empty Then
                    Await RunShutdownAsync()
                Else
                    ' The new token and its time are stored together and persisted, so the next
                    ' call measures age from this moment.
                    CachedConfig.Nexi.POS_TokenAccessCustomer = newToken
                    CachedConfig.Nexi.POS_TokenAccessCustomerTime = Now
                    PersistPosConfig()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) + ex.Message.ToString(), 10000)
        End Try
    End Function

    Friend Async Function ProcessRequestAsync(ByVal payload As Credentials, ByVal outputEdit As MemoEdit) As Task(Of PaymentResponse)
        Try
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            Using httpClient As New HttpClient()
                Using requestMessage As New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) + CallerVerifier.GetString2(-1144028770))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    Dim jsonBody As String = JsonConvert.SerializeObject(payload, JsonSettings)
                    Dim content As New StringContent(jsonBody, Nothing, CallerVerifier.GetString2(-1144069704))
                    requestMessage.Content = content

                    Dim response As HttpResponseMessage = Await httpClient.SendAsync(requestMessage)
                    ' A non-success status does not stop the method. The status code is shown in
                    ' outputEdit, and the body is still read, shown and parsed, replacing that
                    ' text.
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch statusError As Exception
                        If outputEdit IsNot Nothing Then outputEdit.Text = response.StatusCode.ToString()
                    End Try

                    Dim responseText As String = String.Empty
                    Try
                        responseText = Await response.Content.ReadAsStringAsync()
                        If outputEdit IsNot Nothing Then outputEdit.Text = responseText
                        ' The parsed reply is stored in the module-level LastPaymentResponse as
                        ' well as returned. A read or parse failure returns Nothing without an
                        ' alert and leaves the earlier LastPaymentResponse in place.
                        LastPaymentResponse = JsonConvert.DeserializeObject(Of PaymentResponse)(responseText, JsonSettings)
                        Return LastPaymentResponse
                    Catch readEx As Exception
                        Return Nothing
                    End Try
                End Using
            End Using
        Catch ex As Exception
            ' Only failures outside the body read reach this alert, such as a config load or send
            ' error.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Two-step lookup: a summary record is fetched first, and its Transaction value then locates
    ''' the full transaction record. Either missing record gives a 10-second alert and Nothing.
    ''' </summary>
    Friend Async Function GetTransactionByTagAsync(ByVal resource As String, ByVal terminalId As String) As Task(Of TransactionResult2)
        Try
            Dim summary As ResultItem = Nothing
            summary = Await GetRecordAsync3(resource, terminalId)
            If summary Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014828), 10000)
                Return Nothing
            End If

            Dim transaction As TransactionResult = Nothing
            ' The resource argument is reused for the second request, rebuilt as a fixed prefix
            ' followed by the summary's Transaction value.
            resource = CallerVerifier.GetString2(-1144014377) + summary.Transaction
            transaction = Await GetRecordAsync2(resource, terminalId)
            If transaction Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014765), 10000)
                Return Nothing
            End If

            ' Summary fields are copied one by one, with the full record placed in Transaction, so
            ' a field added to ResultItem is not carried over unless it is also copied here.
            Dim result As New TransactionResult2
            result.id = summary.id
            result.Status = summary.Status
            result.Result = summary.Result
            result.TxnType = summary.TxnType
            result.Void = summary.Void
            result.Instalments = summary.Instalments
            result.Amount = summary.Amount
            result.TipAmount = summary.TipAmount
            result.Terminal = summary.Terminal
            result.CustomerReference = summary.CustomerReference
            result.TransactionId = summary.TransactionId
            result.Transaction = transaction
            Return result
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function
End Module
