' Talks to payment-service HTTP endpoints using access tokens and endpoints read from
' CachedConfig, which each method loads on first use. SetActiveAsync keeps the stored access token
' fresh by refreshing or renewing it and persisting the result; the request method that takes a
' code calls it first. ProcessRequestByIdAsync posts serialized credentials and ReadMemoByKeyAsync
' posts a code the user types in; both copy the status and raw body into an optional MemoEdit and
' keep the parsed reply in module-level fields. GetRecordAsync3 fetches the first record matching
' a token and tax code while a wait form is shown. Failures become timed alerts, and the methods
' return Nothing or an empty string instead of throwing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Net.Http
Imports System.Web
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports RestSharp

Partial Module PaymentGateway2
    ''' <summary>
    ''' A forced call always runs RunRefreshAsync. Otherwise the refresh token is checked first (12
    ''' hours since it was stored, or 5 minutes before its expiry), then the access token (1 hour,
    ''' or 5 minutes before expiry). Any exception is shown as an alert and not rethrown.
    ''' </summary>
    Private Async Function SetActiveAsync(forceRefresh As Boolean) As Task
        Try
            If PaymentGateway2.CachedConfig.EPay Is Nothing Then PaymentGateway2.LoadConfig()

            Dim intervalAccess As TimeSpan = Now.Subtract(PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomerTime)
            Dim intervalRefresh As TimeSpan = Now.Subtract(PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomerTime)

            ' These defaults lie 100 days in the past, so if GetTokenExpiry throws, both tokens
            ' count as expired. For example, expiry now-100d minus 5 minutes is earlier than now,
            ' which leads to a refresh.
            Dim expiredAccessTime As Date = Date.Now.AddDays(-100)
            Dim expiredRefreshTime As Date = Date.Now.AddDays(-100)
            Try
                expiredAccessTime = PaymentGateway2.GetTokenExpiry(PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomer)
                expiredRefreshTime = PaymentGateway2.GetTokenExpiry(PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomer)
            Catch ex As Exception

            End Try

            If forceRefresh Then
                Await PaymentGateway2.RunRefreshAsync()
            ElseIf intervalRefresh.TotalHours >= 12 Or Date.Compare(expiredRefreshTime.AddMinutes(-5), Date.Now) < 0 Then
                Await PaymentGateway2.RunRefreshAsync()
            Else
                If intervalAccess.TotalHours >= 1 Or Date.Compare(expiredAccessTime.AddMinutes(-5), Date.Now) < 0 Or forceRefresh Then
                    Dim newToken = Await PaymentGateway2.ReadTextByTagAsync(PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomer, Nothing)
                    ' If renewal through the refresh token yields nothing, the code falls back to
                    ' a full refresh.
                    If newToken = String.Empty Then
                        Await PaymentGateway2.RunRefreshAsync()
                    Else
                        PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomer = newToken
                        ' Resetting the timestamp restarts the 1-hour window that the next call
                        ' measures from.
                        PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomerTime = Now
                        PaymentGateway2.PersistPosConfig()
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & ex.Message.ToString, 10000)
        End Try
    End Function

    ''' <summary>
    ''' A non-success status does not stop processing: the status code goes to the memo, then the
    ''' body is still read and parsed. The method returns the parsed reply, or Nothing when sending,
    ''' reading or parsing fails.
    ''' </summary>
    Friend Async Function ProcessRequestByIdAsync(vData As PaymentGateway2.Credentials, Optional txeToken As DevExpress.XtraEditors.MemoEdit = Nothing) As Task(Of PaymentGateway2.PaymentResponse)
        Dim Result As PaymentGateway2.PaymentResponse
        Try
            If PaymentGateway2.CachedConfig.Nexi Is Nothing Then PaymentGateway2.LoadConfig()

            Using client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Post, PaymentGateway2.TrimTrailingSeparator(PaymentGateway2.CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144028770))

                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))

                Dim jsonSend As String = JsonConvert.SerializeObject(vData, PaymentGateway2.JsonSettings)
                ' With a Nothing encoding, StringContent uses UTF-8. The third argument sets the
                ' media type.
                Dim stringContent As New StringContent(jsonSend,
                                            Nothing, CallerVerifier.GetString2(-1144069704))
                request.Content = stringContent
                Using response = Await client.SendAsync(request)

                    Dim jsonResponse As String
                    ' EnsureSuccessStatusCode throws on a non-2xx status. Catching it here lets an
                    ' error body still reach the memo and the deserializer. The status text is
                    ' replaced by the body at the later assignment.
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        If txeToken Is Nothing = False Then txeToken.Text = response.StatusCode.ToString()
                    End Try

                    jsonResponse = String.Empty


                    Try
                        jsonResponse = Await response.Content.ReadAsStringAsync

                        If txeToken Is Nothing = False Then txeToken.Text = jsonResponse

                        ' LastPaymentResponse is shared module state. It is overwritten on each
                        ' parse and left unchanged when reading or parsing throws.
                        LastPaymentResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.PaymentResponse)(jsonResponse, PaymentGateway2.JsonSettings)
                        Result = LastPaymentResponse
                    Catch ex As Exception
                        Result = Nothing
                    End Try
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Result = Nothing
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' The method forces a token refresh and requires a non-empty access token. It then asks the
    ''' user for a code, posts it, and returns the Id of the parsed reply, or an empty string on any
    ''' failure.
    ''' </summary>
    Friend Async Function ReadMemoByKeyAsync(Optional txeToken As DevExpress.XtraEditors.MemoEdit = Nothing) As Task(Of String)
        Dim Result As String
        Try
            If PaymentGateway2.CachedConfig.EPay Is Nothing Then PaymentGateway2.LoadConfig()

            ' Errors inside SetActiveAsync are swallowed there. The empty-token check below is
            ' what stops a request without a token.
            Await PaymentGateway2.SetActiveAsync(True)

            If PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomer = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144028849), 5000)
                Return String.Empty
            End If

            ' InputBox returns an empty string when the user cancels, so cancel and blank input
            ' both end at the next check.
            Dim tokenRevoke As String = InputBox(CallerVerifier.GetString2(-1144028870), CallerVerifier.GetString2(-1144028453), String.Empty, 300, 300)

            If tokenRevoke = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144028488), 5000)
                Return String.Empty
            End If

            Using client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Post, PaymentGateway2.TrimTrailingSeparator(PaymentGateway2.CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144028591))

                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                ' The authorization value is a fixed prefix followed by the current access token.
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomer)

                ' ApiError serves as the request body here: Type holds a fixed string and Code
                ' holds the user's input.
                Dim vData As New PaymentGateway2.ApiError
                vData.Type = CallerVerifier.GetString2(-1144028612)
                vData.Code = tokenRevoke

                Dim jsonSend As String = JsonConvert.SerializeObject(vData, PaymentGateway2.JsonSettings)
                Dim stringContent As New StringContent(jsonSend,
                                            Nothing, CallerVerifier.GetString2(-1144069704))
                request.Content = stringContent
                Using response = Await client.SendAsync(request)

                    Dim jsonResponse As String
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        If txeToken Is Nothing = False Then txeToken.Text = response.StatusCode.ToString()
                    End Try

                    Dim errorResponse As Exception = Nothing
                    jsonResponse = String.Empty


                    Try
                        jsonResponse = Await response.Content.ReadAsStringAsync

                        If txeToken Is Nothing = False Then txeToken.Text = jsonResponse

                        LastAuthCodeResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.AuthCodeResponse)(jsonResponse, PaymentGateway2.JsonSettings)
                        ' Returning inside the Using blocks disposes the response and client
                        ' first. The lines after the Catch run only when reading or parsing
                        ' failed.
                        Result = LastAuthCodeResponse.Id
                        Return Result
                    Catch ex As Exception
                        errorResponse = ex
                    End Try

                    ' Exception.ToString includes the type and stack trace, not just the message.
                    If errorResponse IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) & errorResponse.ToString, 5000)
                    Result = String.Empty
                End Using
            End Using

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Result = String.Empty

        End Try
        Return Result
    End Function

    ''' <summary>
    ''' The method looks up records by token with the tax code sent in a header, and returns the
    ''' first result, or Nothing when there is none or on error.
    ''' </summary>
    Private Async Function GetRecordAsync3(token As String, taxcode As String) As Task(Of PaymentGateway2.ResultItem)
        Dim Result As PaymentGateway2.ResultItem
        Try
            ' This check runs before the wait form opens. The Finally block still calls CloseForm
            ' on this early return.
            If taxcode = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            If PaymentGateway2.CachedConfig.Mellon Is Nothing Then PaymentGateway2.LoadConfig()

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            Await PaymentGateway2.SetEnabledAsync(True)

            Using client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.TrimTrailingSeparator(PaymentGateway2.CachedConfig.Mellon.POS_Endpoint) & PaymentGateway2.CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144014728) & token)

                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                request.Headers.Add(CallerVerifier.GetString2(-1144017834), taxcode)
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)

                Using response = Await client.SendAsync(request)

                    ' Unlike the other methods, a non-success status throws here and is reported
                    ' by the outer Catch.
                    response.EnsureSuccessStatusCode()

                    Dim jsonResponse As String
                    jsonResponse = String.Empty

                    Try
                        jsonResponse = Await response.Content.ReadAsStringAsync

                        ' This deserializes with default settings, not JsonSettings.
                        Dim listResult As PaymentGateway2.PagedResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.PagedResponse)(jsonResponse)
                        ' If count is positive but results is empty, results(0) throws, and the
                        ' inner Catch turns that into an alert and Nothing.
                        If listResult.count > 0 Then
                            Result = listResult.results(0)
                        Else
                            Result = Nothing
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString, 10000)
                        Result = Nothing
                    End Try
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Result = Nothing
        Finally
            ' The wait form closes on every path, including errors and early returns.
            SplashScreenManager.CloseForm(False)
        End Try
        Return Result
    End Function

End Module
