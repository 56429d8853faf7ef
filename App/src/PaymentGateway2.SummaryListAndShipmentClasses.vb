' Fetches data from a remote POS endpoint over HTTP and declares the data classes used for
' transactions and shipments. The two async functions follow the same pattern: reject an empty
' token, load CachedConfig if its section is missing, show a DevExpress wait form, send a GET with
' the same four headers, deserialize the JSON with Newtonsoft, and close the wait form in Finally.
' Failures are reported through GridHelper.ShowTimedAlert for ten seconds and produce Nothing
' rather than an exception. The classes below are plain property holders with no behaviour beyond
' their defaults.
Imports System.Net.Http
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Module PaymentGateway2

    ''' <summary>
    ''' Follows the paged response chain, gathering every page's results into one list. For example,
    ''' three pages of 50 items yield 150 items. It returns Nothing on an empty token or an outer
    ''' failure.
    ''' </summary>
    Public Async Function GetSummaryListByKeyAsync(filter As String, token As String, path As String) As Task(Of List(Of ResultItem))
        Try
            If token = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If
            ' The wait form opens before the config load and token refresh, so the Finally block
            ' closes it on every exit path.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            If CachedConfig.Nexi Is Nothing Then LoadConfig()
            Await RefreshCustomerTokenAsync(True)
            Dim json As String = String.Empty
            Dim results As New List(Of ResultItem)
            Dim url As String = String.Empty
            ' This builds only the first URL. After each successful page, url is replaced with the
            ' server-supplied NextPage, so later requests ignore path.
            url = TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144014728) & path
            Dim page As PagedResponse
            Do
                ' Resetting page here means a page that throws in the inner Catch leaves page as
                ' Nothing. The loop then stops and returns the items gathered from earlier pages,
                ' with an alert instead of failing the whole call.
                page = Nothing
                ' A new HttpClient is created and disposed for each page request.
                Using client As New HttpClient()
                    Dim request As New HttpRequestMessage(HttpMethod.Get, url)
                    request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    request.Headers.Add(CallerVerifier.GetString2(-1144017834), token)
                    ' The authorization value is a fixed prefix followed by the customer access
                    ' token from the cached configuration.
                    request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Nexi.POS_TokenAccessCustomer)
                    Using response As HttpResponseMessage = Await client.SendAsync(request)
                        Try
                            response.EnsureSuccessStatusCode()
                            json = Await response.Content.ReadAsStringAsync()
                            page = JsonConvert.DeserializeObject(Of PagedResponse)(json, JsonSettings)
                            If page IsNot Nothing Then
                                results.AddRange(page.results)
                                url = page.NextPage
                            End If
                        Catch pageError As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014779) & pageError.Message.ToString(), 10000)
                        End Try
                    End Using
                End Using
            Loop While page IsNot Nothing AndAlso page.NextPage <> String.Empty
            Return results
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

#Region "Classe parametro pacchetto trasporto"
    ''' <summary>
    ''' Only Street is initialized, to an empty string. The other string fields start as Nothing and
    ''' the integer fields start at 0.
    ''' </summary>
    Public NotInheritable Class ServiceLocation
        Public Name As String
        Public Street As String
        Public Width As Integer
        Public Height As Integer
        Public Length As Integer
        Public Weight As Integer
        Public PostCode As String
        Public City As String
        Public Sub New()
            Street = String.Empty
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Fetches one record by id and returns the first entry of the result list, or Nothing. Unlike
    ''' the paged fetch, it loads config before showing the wait form and calls
    ''' SetEnabledAsync(True) instead of refreshing the customer token.
    ''' </summary>
    Public Async Function GetRecordAsync2(id As String, token As String) As Task(Of TransactionResult)
        Try
            If token = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Await SetEnabledAsync(True)
            Dim client As New HttpClient()
            Dim request As New HttpRequestMessage(HttpMethod.Get, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144014690) & id)
            request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
            request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
            request.Headers.Add(CallerVerifier.GetString2(-1144017834), token)
            request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Mellon.POS_TokenAccessCustomer)
            Dim response As HttpResponseMessage = Await client.SendAsync(request)
            ' A non-success status throws here, outside the inner Try, so it is reported with the
            ' general error alert rather than the read-error alert.
            response.EnsureSuccessStatusCode()
            Dim json As String = String.Empty
            Try
                json = Await response.Content.ReadAsStringAsync()
                ' This deserializes with Newtonsoft's default settings, not the JsonSettings used
                ' by the paged fetch.
                Dim result As PagedResult = JsonConvert.DeserializeObject(Of PagedResult)(json)
                ' With count 0 the function returns Nothing. With count 2 only results(0) is
                ' returned and the rest are dropped.
                If result.count > 0 Then
                    Return result.results(0)
                End If
                Return Nothing
            Catch readError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & readError.Message.ToString(), 10000)
                Return Nothing
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

#Region "Classe pacchetto trasporto"
    ''' <summary>
    ''' A package entry. weightInGram is nullable, so it can be left unset instead of being sent as
    ''' 0.
    ''' </summary>
    Public NotInheritable Class LineItem
        Public Property weightInGram As Nullable(Of Integer)
        Public Property dimensions As Dimensions
    End Class
#End Region

    ''' <summary>
    ''' Every property has a non-null default: empty strings, Date.MinValue and 0. A freshly built
    ''' instance therefore has no Nothing values.
    ''' </summary>
    Public NotInheritable Class DispatchInfo
        Public Property status As String = String.Empty
        Public Property dispatchTimestamp As Date = Date.MinValue
        Public Property transferMark As String = String.Empty
        Public Property rejectMark As String = String.Empty
        Public Property deliveryOutcomeMark As String = String.Empty
        Public Property vehicleNumber As String = String.Empty
        Public Property transportType As Integer = 0
        Public Property carrierVatNumber As String = String.Empty
        Public Property pNumber As String = String.Empty
    End Class

    Public NotInheritable Class AuthCodeResponse
        Public Property [Type] As String
        Public Property Id As String
    End Class

    Public NotInheritable Class Credentials
        Public Property username As String
        Public Property password As String
    End Class

    ''' <summary>
    ''' Void defaults to False. The Nullable properties stay unset unless assigned, and Transaction
    ''' nests a full TransactionResult.
    ''' </summary>
    Public NotInheritable Class TransactionResult2
        Public Property id As String
        Public Property TransactionId As String
        Public Property Status As Integer
        Public Property Result As Integer
        Public Property TxnType As String
        Public Property Void As Boolean = False
        Public Property Amount As Integer
        Public Property TipAmount As Integer
        Public Property CurrencyCode As Integer
        Public Property CustomerReference As String
        Public Property Terminal As String
        Public Property Instalments As Nullable(Of Integer)
        Public Property Transaction As TransactionResult
        Public Property InitialTransaction As String
        Public Property PreloadTransaction As Nullable(Of Boolean)
        Public Property PreloadExpiration As Nullable(Of Integer)
        Public Property PaymentType As Nullable(Of Integer)
    End Class

    ''' <summary>
    ''' A shipment request that groups the recipient, the package list, the cash-on-delivery
    ''' services and the notification settings. pickUpDate is nullable, so it may be left unset.
    ''' </summary>
    Public NotInheritable Class ShipmentRequest
        Public Property integrationUuid As String
        Public Property carrierUuid As String
        Public Property pickUpDate As Nullable(Of Date)
        Public Property recipient As CustomerContact
        Public Property packages As List(Of LineItem)
        Public Property services As CashOnDeliveryTotal
        Public Property customer_notification As CustomerNotification
        Public Property relatedId As String
        Public Property relatedId2 As String
        Public Property notes As String
        Public Property pdf_request As Boolean
    End Class

End Module
