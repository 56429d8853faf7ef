' Pulls transaction records from a POS web service, using one of two cached endpoint
' configurations (Mellon or EPay) chosen by a label, or EPay alone. ExportTableByIdAsync and
' GetRecordListByKeyAsync each send GET requests with fixed headers, an API key and an access
' token taken from CachedConfig. Each one jumps back to a label until the deserialized page has an
' empty next-page URL, gathering every page's results. Before any URL or token is read, the needed
' CachedConfig section is loaded through LoadConfig if it is Nothing, and SetEnabledAsync or
' SetActiveAsync is awaited. The wait form is shown first and closed in a Finally block, and
' errors become timed alerts with Nothing returned. POS_GetTransactionDetail chains two lookups to
' join a summary item with its full transaction record.
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Module PaymentGateway2

#Region "MCO"

    ''' <summary>
    ''' Returns one DataTable holding the transactions from all pages for the provider matched by
    ''' Label. Only the two provider strings in the Select pick a config and build a URL.
    ''' DetailMemo, when not Nothing, receives the HTTP status code of a failed page.
    ''' </summary>
    Public Async Function ExportTableByIdAsync(Label As String, Config As PosSettings2, summaryMemo As MemoEdit, DetailMemo As MemoEdit) As Task(Of DataTable)

        Try
            ' The wait form opens before any config or network work, and the Finally at the end
            ' closes it on every return path, including both Catch blocks.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Select Case Label
                Case CallerVerifier.GetString2(-1144014419)
                    ' LoadConfig runs only when this provider's section is missing, so later calls
                    ' reuse the cached values. The activation call is awaited before the URL below
                    ' reads the endpoint.
                    If CachedConfig.Mellon Is Nothing Then LoadConfig()
                    Await SetEnabledAsync(True)
                Case CallerVerifier.GetString2(-1144014408)
                    If CachedConfig.EPay Is Nothing Then LoadConfig()
                    Await SetActiveAsync(True)
            End Select

            Dim ResponseBody As String = String.Empty
            Dim Items As New List(Of ResultItem)
            Dim Caption As String = String.Empty
            ' The URL is the endpoint with its trailing separator trimmed, then a fixed path.
            ' Mellon also puts its Version between the two, while EPay does not.
            If Label = CallerVerifier.GetString2(-1144014419) Then
                Caption = TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) + CachedConfig.Mellon.Version + CallerVerifier.GetString2(-1144013834)
            ElseIf Label = CallerVerifier.GetString2(-1144014408) Then
                Caption = TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) + CallerVerifier.GetString2(-1144013834)
            End If

' Paging loop: each pass fetches Caption, appends that page's results to Items, then replaces
' Caption with NextPage. For example, pages of 50, 50 and 12 items make three passes and leave 112
' entries in Items.
LabGetData:
            Dim tempReceive As PagedResponse = Nothing
            ' A new HttpClient is created and disposed for each page request.
            Using Client As New HttpClient
                Dim request As New HttpRequestMessage(HttpMethod.Get, Caption)
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                ' This extra header is sent only for the EPay label.
                If Label = CallerVerifier.GetString2(-1144014408) Then
                    request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                End If
                ' The API key comes from the Config argument, while the token on the next line
                ' comes from CachedConfig for the chosen provider.
                request.Headers.Add(CallerVerifier.GetString2(-1144017834), Config.POS_1155_ApiKey)
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & IIf(Label = CallerVerifier.GetString2(-1144014419), CachedConfig.Mellon.POS_TokenAccessCustomer, CachedConfig.EPay.POS_TokenAccessCustomer))
                Using response As HttpResponseMessage = Await Client.SendAsync(request)
                    Try
                        ' A non-success status throws here, skipping deserialization. tempReceive
                        ' stays Nothing, so the NextPage check below throws, and the outer handler
                        ' alerts and returns Nothing.
                        response.EnsureSuccessStatusCode()
                        ResponseBody = Await response.Content.ReadAsStringAsync
                        tempReceive = JsonConvert.DeserializeObject(Of PagedResponse)(ResponseBody, JsonSettings)
                        If tempReceive IsNot Nothing Then
                            Items.AddRange(tempReceive.results)
                            Caption = tempReceive.NextPage
                        End If
                    Catch ex As System.Exception
                        If DetailMemo IsNot Nothing Then DetailMemo.Text = response.StatusCode.ToString
                    End Try
                End Using
            End Using

            ' An empty NextPage ends paging. Any other value, including a relative or absolute
            ' URL, is requested as-is on the next pass.
            If Not tempReceive.NextPage = String.Empty Then
                GoTo LabGetData
            End If

            Try
                Dim ll_count As String = tempReceive.results.Count

                If Items IsNot Nothing Then
                    ' Columns are created in the same order the row loop fills them: a sequence
                    ' number, then integer, boolean and string fields.
                    Dim ds As New DataTable
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144014441), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144013860), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144013905), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144014494), -1, False, 0, False)
                    DataAccess.AddBoolColumn(ds, CallerVerifier.GetString2(-1144013894), False, -1, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144014556), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144014585), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144013897), -1, False, 0, False)
                    DataAccess.AddIntColumn(ds, CallerVerifier.GetString2(-1144014122), -1, False, 0, False)
                    DataAccess.AddStringColumn(ds, CallerVerifier.GetString2(-1144014286), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(ds, CallerVerifier.GetString2(-1144013948), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(ds, CallerVerifier.GetString2(-1144013931), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(ds, CallerVerifier.GetString2(-1144013959), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(ds, CallerVerifier.GetString2(-1144014001), True, 0, String.Empty, String.Empty, -1)

                    ' numstt gives each row a 1-based position in the combined list, so the first
                    ' item of page two follows the last item of page one, for example 51 after 50.
                    Dim numstt As Integer = 0
                    For Each row In Items
                        Dim dr As DataRow = ds.NewRow()
                        dr(CallerVerifier.GetString2(-1144101327)) = numstt + 1
                        dr(CallerVerifier.GetString2(-1144014441)) = row.id
                        dr(CallerVerifier.GetString2(-1144013860)) = row.Status
                        dr(CallerVerifier.GetString2(-1144013905)) = row.Result
                        dr(CallerVerifier.GetString2(-1144014494)) = row.TxnType
                        dr(CallerVerifier.GetString2(-1144013894)) = row.Void
                        ' Amount and TipAmount go through AppHelper.ParseIntOrZero because they
                        ' are stored in integer columns.
                        dr(CallerVerifier.GetString2(-1144014556)) = AppHelper.ParseIntOrZero(row.Amount)
                        dr(CallerVerifier.GetString2(-1144014585)) = AppHelper.ParseIntOrZero(row.TipAmount)
                        dr(CallerVerifier.GetString2(-1144013897)) = row.CurrencyCode
                        dr(CallerVerifier.GetString2(-1144014122)) = row.Instalments
                        dr(CallerVerifier.GetString2(-1144014286)) = row.CustomerReference
                        dr(CallerVerifier.GetString2(-1144013948)) = row.Terminal
                        dr(CallerVerifier.GetString2(-1144013931)) = row.TransactionId
                        dr(CallerVerifier.GetString2(-1144013959)) = row.Transaction
                        dr(CallerVerifier.GetString2(-1144014001)) = row.InitialTransaction
                        ds.Rows.Add(dr)
                        numstt += 1
                    Next
                    Return ds
                Else
                    Return Nothing
                End If

            Catch ex As System.Exception
                ' Failures while building the table get a different alert prefix than failures
                ' during loading or paging, which are handled by the outer Catch.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
                Return Nothing
            End Try
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
            Return Nothing
        Finally
            ' CloseForm runs after any Return inside the Try, so the wait form never outlives the
            ' call.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Gets the summary item through FetchPaymentAsync, then the full record through
    ''' GetRecordAsync, and joins them into a TransactionResult2. If either lookup gives Nothing or
    ''' throws, an alert is shown and Nothing is returned.
    ''' </summary>
    Public Async Function POS_GetTransactionDetail(transactionId As String, pos As String) As Task(Of TransactionResult2)

        Try
            Dim response As ResultItem = Nothing
            response = Await FetchPaymentAsync(transactionId, pos)
            If response Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014828), 10000)
                Return Nothing

            End If


            Dim TransactionBody As TransactionResult = Nothing
            ' The parameter is reused: the second lookup's key is a fixed prefix joined to the
            ' summary's Transaction field, not the id the caller passed in.
            transactionId = CallerVerifier.GetString2(-1144014377) + response.Transaction
            TransactionBody = Await GetRecordAsync(transactionId, pos)
            If TransactionBody Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014765), 10000)
                Return Nothing
            End If

            ' Summary fields are copied one by one from the first lookup. Only Transaction holds
            ' the object from the second lookup.
            Dim CommonData As New TransactionResult2
            CommonData.id = response.id
            CommonData.Status = response.Status
            CommonData.Result = response.Result
            CommonData.TxnType = response.TxnType
            CommonData.Void = response.Void
            CommonData.Instalments = response.Instalments
            CommonData.Amount = response.Amount
            CommonData.TipAmount = response.TipAmount
            CommonData.Terminal = response.Terminal
            CommonData.CustomerReference = response.CustomerReference
            CommonData.TransactionId = response.TransactionId
            CommonData.Transaction = TransactionBody

            Return CommonData

        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) + ex.Message.ToString, 10000)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Fetches every page of EPay records for the given API key, with PathSuffix added after a
    ''' fixed path. An empty ApiKey gives an alert and returns Nothing before any request is made.
    ''' </summary>
    Public Async Function GetRecordListByKeyAsync(pos As String, ApiKey As String, PathSuffix As String) As Task(Of List(Of TransactionResult))

        Try
            If ApiKey = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            Else
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
                ' This method always uses the EPay section, whatever the caller's provider.
                If CachedConfig.EPay Is Nothing Then LoadConfig()
                Await SetActiveAsync(True)
                Dim ls_errorText As String = String.Empty
                Dim Items As New List(Of TransactionResult)
                Dim RequestUrl As String = String.Empty
                RequestUrl = TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) + CallerVerifier.GetString2(-1144014690) + PathSuffix

' Same paging pattern as ExportTableByIdAsync, but it follows the page's next field and stops at
' the first empty value.
LabGetData:
                Dim Page As PagedResult = Nothing
                Using httpClient As New HttpClient
                    Dim Request As New HttpRequestMessage(HttpMethod.Get, RequestUrl)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                    ' The caller's ApiKey is sent directly instead of a key from stored settings.
                    Request.Headers.Add(CallerVerifier.GetString2(-1144017834), ApiKey)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + CachedConfig.EPay.POS_TokenAccessCustomer)
                    Using Response As HttpResponseMessage = Await httpClient.SendAsync(Request)
                        Try
                            Response.EnsureSuccessStatusCode()
                            ' ls_errorText holds the raw response body that is deserialized on the
                            ' next step.
                            ls_errorText = Await Response.Content.ReadAsStringAsync

                            Page = JsonConvert.DeserializeObject(Of PagedResult)(ls_errorText, JsonSettings)
                            If Page IsNot Nothing Then
                                Items.AddRange(Page.results)
                                RequestUrl = Page.next
                            End If
                        Catch PageError As System.Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014751) + PageError.Message.ToString, 10000)
                        End Try
                    End Using
                End Using
                ' A failed page was reported above; the caller gets Nothing, not a partial list.
                If Page Is Nothing Then Return Nothing

                ' Items is returned only after the last page, so callers get either the full list
                ' or Nothing.
                If Not Page.next = String.Empty Then
                    GoTo LabGetData
                Else
                    Return Items
                End If

            End If


        Catch LoadError As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + LoadError.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Holds one provider's connection settings: the endpoint, customer credentials, a timeout that
    ''' defaults to 180, the access and refresh tokens with their timestamps, and a version string.
    ''' </summary>
    Public Class PosSettings

        Public Property POS_Endpoint As String

        Public Property POS_UsernameCustomer As String

        Public Property POS_PasswordCustomer As String

        Public Property POS_Timeout As Integer = 180

        Public Property POS_TokenAccessCustomer As String

        Public Property POS_TokenRefreshCustomer As String

        ''' <summary>
        ''' Assigning Nothing to a DateTime stores DateTime.MinValue, so an unset token time reads
        ''' as that value, not as null.
        ''' </summary>
        Public Property POS_TokenAccessCustomerTime As DateTime = Nothing

        Public Property POS_TokenRefreshCustomerTime As DateTime = Nothing

        ''' <summary>
        ''' The default Version is resolved once, when each instance is created.
        ''' </summary>
        Public Property Version As String = CallerVerifier.GetString2(-1144005976)

    End Class

#End Region

End Module
