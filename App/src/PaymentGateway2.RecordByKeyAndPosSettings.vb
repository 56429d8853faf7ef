' Queries a POS web service for transaction records, either as a paged list matching a query
' string or as a single record by transaction id, and defines the data and settings classes used
' alongside. Both functions follow the same sequence. They reject an empty access token with a
' timed alert, load the cached configuration section if it is missing, show a wait form and await
' a preparatory call. They then send a GET request with fixed headers plus the token and parse the
' JSON reply with Newtonsoft. Every failure is shown through GridHelper.ShowTimedAlert and
' returned as Nothing rather than thrown, and the Finally block closes the wait form on each exit.
Imports System.Net.Http
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Friend Module PaymentGateway2

    Public Async Function GetRecordByKeyAsync(ByVal accessToken As String, ByVal query As String) As Task(Of List(Of TransactionModels.TransactionDetail))
        Try
            ' The token is checked before the wait form is shown, but this early return still
            ' passes through the Finally block below.
            If accessToken = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            ' The EPay section is loaded only when it is missing, because the endpoint and
            ' customer token below are read from it.
            If CachedConfig.EPay Is Nothing Then LoadConfig()
            Await SetActiveAsync(True)

            Dim responseText As String = String.Empty
            Dim results As New List(Of TransactionModels.TransactionDetail)
            Dim cursor As String = String.Empty
            ' The first page URL is the endpoint with any trailing separator trimmed, then a fixed
            ' path, then the caller's query. After that, each page's next value replaces it as the
            ' cursor.
            cursor = TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144014728) & query
            Dim page As TransactionModels.PagedTransactions
            ' The loop accumulates pages until next is empty. In VB a Nothing string compares
            ' equal to String.Empty, so a missing next also ends the loop. For example, a page of
            ' 50 results with a next link followed by a page of 20 with an empty next gives 70
            ' results.
            Do
                page = Nothing
                Using client As New HttpClient()
                    Using request As New HttpRequestMessage(HttpMethod.Get, cursor)
                        request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                        request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                        request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                        ' The caller's access token goes in as a header value as given, while the
                        ' last header combines a fixed prefix with the configured customer token.
                        request.Headers.Add(CallerVerifier.GetString2(-1144017834), accessToken)
                        request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)
                        Using response As HttpResponseMessage = Await client.SendAsync(request)
                            Try
                                ' A non-success status throws into the catch below, so page stays
                                ' Nothing and the function returns Nothing after the alert.
                                response.EnsureSuccessStatusCode()
                                responseText = Await response.Content.ReadAsStringAsync()
                                ' Unlike the single-record lookup, this parse passes the shared
                                ' JsonSettings.
                                page = JsonConvert.DeserializeObject(Of TransactionModels.PagedTransactions)(responseText, JsonSettings)
                                If page IsNot Nothing Then
                                    results.AddRange(page.results)
                                    cursor = page.next
                                End If
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014779) & ex.Message.ToString(), 10000)
                            End Try
                        End Using
                    End Using
                End Using
                ' A failed page was reported above; the caller gets Nothing, not a partial list.
                If page Is Nothing Then Return Nothing
            Loop While page.next <> String.Empty
            Return results
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            ' CloseForm runs on success, on failure and after the empty-token return alike.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Looks up one transaction by id, using the Nexi configuration section and a customer-token
    ''' refresh instead of the EPay section used by the paged search.
    ''' </summary>
    Public Async Function GetRecordByIdAsync(ByVal transactionId As String, ByVal accessToken As String) As Task(Of TransactionResult)
        Try
            If accessToken = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If
            If CachedConfig.Nexi Is Nothing Then LoadConfig()
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            ' The refresh is awaited before the request is built, so the request reads the
            ' customer token only after the refresh has finished.
            Await RefreshCustomerTokenAsync(True)

            Using client As New HttpClient()
                Using request As New HttpRequestMessage(HttpMethod.Get, TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144014690) & transactionId)
                    request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    request.Headers.Add(CallerVerifier.GetString2(-1144017834), accessToken)
                    request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Nexi.POS_TokenAccessCustomer)
                    Using response As HttpResponseMessage = Await client.SendAsync(request)
                        ' This status check sits outside the inner Try, so an HTTP error reaches
                        ' the outer catch and its message prefix, not the parse-error alert.
                        response.EnsureSuccessStatusCode()
                        Dim responseText As String = String.Empty
                        Try
                            responseText = Await response.Content.ReadAsStringAsync()
                            Dim result As PagedResult = JsonConvert.DeserializeObject(Of PagedResult)(responseText)
                            ' Only the first record is returned when count is positive, and a zero
                            ' count gives Nothing just as an error does.
                            If result.count > 0 Then
                                Return result.results(0)
                            End If
                            Return Nothing
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString(), 10000)
                            Return Nothing
                        End Try
                    End Using
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Transaction record shape, with amounts and codes held as integers. Void and
    ''' PreloadTransaction start False, so a reply that omits them leaves them False.
    ''' </summary>
    Public Class ResultItem
        Public Property id As String
        Public Property TransactionId As String
        Public Property Status As Integer
        Public Property Result As Integer
        Public Property TxnType As String
        Public Property Void As Boolean = False
        Public Property Amount As Integer
        Public Property CashbackAmount As Integer
        Public Property TipAmount As Integer
        Public Property CurrencyCode As Integer
        Public Property CustomerReference As String
        Public Property Terminal As String
        ''' <summary>
        ''' Nullable, so a reply with no instalment value leaves this Nothing instead of 0.
        ''' </summary>
        Public Property Instalments As System.Nullable(Of Integer)
        Public Property Transaction As String
        Public Property InitialTransaction As String
        Public Property PreloadTransaction As Boolean = False
        Public Property Timestamp As String
    End Class

    ''' <summary>
    ''' POS settings holder whose properties are read and written as a group.
    ''' </summary>
    Public Class PosSettings2
        Public Property FileToTameiaki As String
        Public Property FileResultFromTameiaki As String
        Public Property FileResultFromTameiaki_Delete As Boolean
        Public Property FHMAS_ip As String
        Public Property EFTPOS_Terminal_ID As String
        Public Property paymentMeansTypeCode As String
        Public Property POS_1155_ApiKey As String
        Public Property POS_1155_txninit As String
        Public Property POS_1155_TerminalId As String
        ''' <summary>
        ''' Starts at 0 when no signature id has been set.
        ''' </summary>
        Public Property POS_1155_NSP_SignatureId As Integer = 0
        ''' <summary>
        ''' Starts True, so a new instance asks for a new token until this is set otherwise.
        ''' </summary>
        Public Property POS_1155_NewToken As Boolean = True
        Public Property POS_1155_MyDataIds As String
    End Class

    ''' <summary>
    ''' Address parts kept as separate strings, including the number and floor.
    ''' </summary>
    Public Class PostalAddress
        Public Property street As String
        Public Property number As String
        Public Property area As String
        Public Property zipcode As String
        Public Property province As String
        Public Property countryIsoCode As String
        Public Property floor As String
    End Class

    ''' <summary>
    ''' Contact details whose address is a nested PostalAddress and stays Nothing until one is
    ''' assigned.
    ''' </summary>
    Public Class CustomerContact
        Public Property name As String
        Public Property company As String
        Public Property address As PostalAddress
        Public Property phone As String
        Public Property mobile As String
        Public Property email As String
    End Class

    ''' <summary>
    ''' Body holding a single refresh value.
    ''' </summary>
    Public Class RefreshRequest
        Public Property refresh As String
    End Class

    ''' <summary>
    ''' Holds a flag and a label behind explicit getter and setter methods rather than properties.
    ''' </summary>
    Public Class CacheEntry
        Private _flag As Boolean
        Private _label As String

        ''' <summary>
        ''' The flag starts False, while the label stays Nothing until SetLabel is called.
        ''' </summary>
        Public Sub New()
            SetFlag(False)
        End Sub

        Public Function GetFlag() As Boolean
            Return _flag
        End Function

        Public Sub SetFlag(ByVal value As Boolean)
            _flag = value
        End Sub

        Public Function GetLabel() As String
            Return _label
        End Function

        Public Sub SetLabel(ByVal value As String)
            _label = value
        End Sub
    End Class

End Module
