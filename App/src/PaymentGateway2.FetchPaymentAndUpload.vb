' Async helpers that call payment POS web endpoints, turn their JSON replies into the small data
' classes declared at the end of the module, and save streams to disk. Endpoint settings come from
' CachedConfig, which is loaded on first use. While a request runs, a wait form is shown and then
' closed in a Finally block. Failures do not reach the caller: each function shows a timed alert
' and returns Nothing, so callers must check for Nothing. The list lookup follows each page's next
' link and merges the results of every page into one list.
Imports System.Data.SqlClient
Imports System.Net.Http
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.IO
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraSplashScreen

Partial Friend Module PaymentGateway2

    ''' <summary>
    ''' Returns the first result of a paged lookup for one ECR code, or Nothing if no result comes
    ''' back or any step fails.
    ''' </summary>
    Public Async Function FetchPaymentAsync(ByVal Ecr_Code As String, ByVal AccessToken As String) As Task(Of ResultItem)
        Try
            ' VB's = treats Nothing as equal to String.Empty, so a null token is also rejected
            ' here, before any request is made.
            If AccessToken = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            ' Config is loaded only when the EPay section is still empty, so repeated calls reuse
            ' the cached endpoint and customer token.
            If CachedConfig.EPay Is Nothing Then LoadConfig()

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Await SetActiveAsync(True)

            Using Client As New HttpClient()
                ' The endpoint is trimmed of a trailing separator before the fixed path and the
                ' ECR code are appended, so a configured base URL with or without a trailing
                ' separator yields the same request URL.
                Dim Request As New HttpRequestMessage(HttpMethod.Get, TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144014728) & Ecr_Code)
                Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                Request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                Request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                Request.Headers.Add(CallerVerifier.GetString2(-1144017834), AccessToken)
                Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)
                Using Response As HttpResponseMessage = Await Client.SendAsync(Request)
                    ' A non-success status throws here, outside the inner Try, so it is reported
                    ' by the outer Catch with its alert text rather than the parse-error alert.
                    Response.EnsureSuccessStatusCode()

                    Dim [Error] As Exception = Nothing
                    Dim JsonText As String = String.Empty

                    Dim Page As PagedResponse
                    Try
                        JsonText = Await Response.Content.ReadAsStringAsync()
                        Page = JsonConvert.DeserializeObject(Of PagedResponse)(JsonText)
                        ' Only count is checked before results(0) is read, so a reply with count
                        ' above zero and an empty or missing results list throws, and the inner
                        ' Catch reports it.
                        If Page.count > 0 Then
                            Return Page.results(0)
                        Else
                            Return Nothing
                        End If
                    Catch LoadError As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & LoadError.Message.ToString, 10000)
                        [Error] = LoadError
                        Return Nothing
                    End Try
                End Using
            End Using
        Catch SetupError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & SetupError.Message.ToString, 10000)
            Return Nothing
        Finally
            ' Runs on every exit path, including the early returns inside the Try.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Combines two lookups for the same transaction id: the record from GetRecordByIdAsync and the
    ''' first result from Nexi_Get_First_Result. Nothing from either one, or any exception, gives an
    ''' alert and Nothing.
    ''' </summary>
    Public Async Function GetTransactionByIdAsync(ByVal Key As String, ByVal TransactionId As String) As Task(Of TransactionResult2)

        Dim ordr As ResultItem
        Dim Output As TransactionResult2

        Try
            Dim Transaction2 As TransactionResult = Await GetRecordByIdAsync(Key, TransactionId)
            If Transaction2 Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014765), 10000)
                Return Nothing
            End If

            'Εγινε Εγκριση Συναλλαγής
            ordr = Nothing
            ordr = Await Nexi_Get_First_Result(Key, TransactionId)
            If ordr Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014828), 10000)
                Return Nothing
            End If
            ' The result fields are copied one by one from the lookup result, and the full record
            ' is attached as Transaction. A field added to TransactionResult2 stays unset unless
            ' it is copied here.
            Output = New TransactionResult2
            Output.id = ordr.id
            Output.Status = ordr.Status
            Output.Result = ordr.Result
            Output.TxnType = ordr.TxnType
            Output.Void = ordr.Void
            Output.Instalments = ordr.Instalments
            Output.Amount = ordr.Amount
            Output.TipAmount = ordr.TipAmount
            Output.Terminal = ordr.Terminal
            Output.CustomerReference = ordr.CustomerReference
            Output.TransactionId = ordr.TransactionId
            Output.Transaction = Transaction2
            Return Output
        Catch LookupError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & LookupError.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Collects the transactions of every page for the given query string, or returns Nothing if
    ''' any page fails.
    ''' </summary>
    Public Async Function GetRecordListAsync(ByVal Scratch As String, ByVal AccessToken As String, ByVal Query As String) As Task(Of List(Of TransactionResult))
        Try
            If AccessToken = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            Await SetEnabledAsync(True)

            Dim JsonBody As String = String.Empty
            Dim Transactions As New List(Of TransactionResult)
            Dim RequestUrl As String = String.Empty
            ' First page URL: trimmed endpoint, then API version, a fixed path, then the caller's
            ' query. Later pages use the server's next link as given.
            RequestUrl = TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144014690) & Query

            Dim PageResult As PagedResult
            ' Example: page one returns 50 results with next set to a second URL; page two returns
            ' 20 results with next empty or missing. The list then holds 70 items. Under VB's <>,
            ' Nothing compares equal to an empty string, so a missing next also ends the loop.
            Do
                PageResult = Nothing
                Using Client As New HttpClient()
                    Dim Request As New HttpRequestMessage(HttpMethod.Get, RequestUrl)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144017834), AccessToken)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Mellon.POS_TokenAccessCustomer)
                    Using Response As HttpResponseMessage = Await Client.SendAsync(Request)
                        Try
                            ' Here the status check is inside the inner Try, so an HTTP error
                            ' leaves PageResult as Nothing and ends the whole call, not just that
                            ' page.
                            Response.EnsureSuccessStatusCode()
                            JsonBody = Await Response.Content.ReadAsStringAsync()
                            ' JsonSettings is passed for page replies, whereas FetchPaymentAsync
                            ' deserializes with default settings.
                            PageResult = JsonConvert.DeserializeObject(Of PagedResult)(JsonBody, JsonSettings)
                            If PageResult IsNot Nothing Then
                                Transactions.AddRange(PageResult.results)
                                RequestUrl = PageResult.next
                            End If
                        Catch ReadError As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014751) & ReadError.Message.ToString, 10000)
                        End Try
                    End Using
                End Using
                ' A failed page was reported above; the caller gets Nothing, not a partial list.
                If PageResult Is Nothing Then Return Nothing
            Loop While PageResult.next <> String.Empty

            Return Transactions
        Catch SendError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & SendError.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Writes the stream from its current position into a new file in FolderPath, creating the
    ''' folder if it is missing.
    ''' </summary>
    Public Async Function UploadStreamAsync(ByVal Content As Stream, ByVal FolderPath As String, ByVal FileName As String) As Task
        Try
            If Not Directory.Exists(FolderPath) Then Directory.CreateDirectory(FolderPath)
            Dim FilePath As String = Path.Combine(FolderPath, FileName)
            ' FileMode.CreateNew throws if the file already exists. The Catch below turns that
            ' into an alert, and no exception reaches the caller, so the caller cannot tell
            ' whether the write succeeded.
            Using Output As New FileStream(FilePath, FileMode.CreateNew)
                Await Content.CopyToAsync(Output)
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144006120) & ex.Message.ToString, 10000)
        End Try
    End Function

    Public NotInheritable Class ApiCredentials
        Public Property OriginalIdentifier As String
        Public Property OriginalIdentifierType As Integer
        ''' <summary>
        ''' Defaults to 0 when no value is set.
        ''' </summary>
        Public Property Timeout As Integer = 0
    End Class
    Public NotInheritable Class ShipmentWrapper
        Public Property shipment As PickupRequest
    End Class
    Public NotInheritable Class PaymentInfo
        Public Property voucher_number As String
        Public Property trackingLink As String
    End Class
    Public NotInheritable Class PaymentResponse
        Public Property access As String
        Public Property refresh As String
    End Class
    Public NotInheritable Class FetchResult
        Public Property Result As Boolean
        Public Property JSON_Text As String
        Public Property MessageBack As String
        Public Property ProvidersData As FiscalSignatureInfo
        Public Property PolisiDataset As System.Data.DataSet
        Public Property AADE_Paroxos As Integer
    End Class
    ''' <summary>
    ''' Shape of the paged reply read by FetchPaymentAsync. Only count and results are read in this
    ''' module.
    ''' </summary>
    Public NotInheritable Class PagedResponse
        Public Property count As Integer
        ''' <summary>
        ''' Maps the JSON key next onto NextPage, because Next is a VB keyword.
        ''' </summary>
        <JsonProperty("next")>
        Public Property NextPage As String
        Public Property previous As String
        Public Property results As List(Of ResultItem)
    End Class
    Public NotInheritable Class Envelope
        ''' <summary>
        ''' The JSON keys meta and data are bound explicitly to the differently cased properties.
        ''' </summary>
        <JsonProperty("meta")>
        Public Property Meta As OperationResult
        <JsonProperty("data")>
        Public Property Data As ShipmentBatch
    End Class

End Module
