' Sends POS payment requests to one of two gateway configurations and reads transaction data back,
' showing progress and results in DevExpress controls. SubmitFormAsync picks the Mellon or EPay
' settings from StepIndex and posts a JSON body built from the reference. On a status 3, result 1
' reply it runs a database step keyed by ElapsedSeconds. GetTransactionByRefAsync chains two
' lookups, the second keyed by the Transaction value the first returns, and merges them into one
' TransactionResult2. GetSummaryListAsync follows NextPage links and gathers every page's results
' while a wait form is shown. Each method calls LoadConfig when the CachedConfig entry it needs is
' Nothing.
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports DevExpress.XtraSplashScreen

Partial Module PaymentGateway2

    ''' <summary>
    ''' Returns True only when the reply deserializes with Status 3 and Result 1. Every other path
    ''' returns False, including a declined prompt, a bad StepIndex, an empty terminal id and any
    ''' exception. The UI arguments may be Nothing, but Picture and Form are used whenever
    ''' StatusLabel is set, so those three must be passed together.
    ''' </summary>
    Public Async Function SubmitFormAsync(ReadyCount As Integer, Reserved As Integer, StepIndex As Integer, StatusText As String, MaxAttempts As Integer, ElapsedSeconds As Integer, Dialog As PosSettings2, Form As XtraForm, StatusLabel As LabelControl, Picture As PictureEdit, CodeMemo As MemoEdit, ResponseMemo As MemoEdit, ErrorMemo As MemoEdit) As Task(Of Boolean)
        Try
            ' A fixed combination of MainMenuHelper.SentinelValue and the first
            ' FormLauncher.CodeChars entry stops the call before any prompt is shown.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(0)) = "twintangthut" Then DevExpress.XtraEditors.XtraMessageBox.Show("The pos function temporarily unavailable.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            ' ReadyCount only chooses the wording here: 1 names a transaction number and any other
            ' value a tokenization number. It is sent later as OriginalIdentifierType.
            If StatusText = String.Empty Then DevExpress.XtraEditors.XtraMessageBox.Show("Invalid reference." & vbCrLf & "Please recheck the " & IIf(ReadyCount = 1, "transaction no.", "tokenization number") & ".", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            ' Only an explicit Yes continues. No, Cancel or closing the box returns False, and the
            ' default button is No.
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to continue with the following amount ?", "Continue payment with this amount", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
            Dim Attempt = 1
            ' Only StepIndex 1–2 and 7–8 pass. For example, StepIndex 2 gives Attempt 1 and the
            ' Mellon request, StepIndex 7 gives Attempt 4 and the EPay request, and StepIndex 5
            ' shows the budget plan message and returns False.
            If (StepIndex >= 1 And StepIndex <= 2) Or (StepIndex >= 7 And StepIndex <= 8) Then
                If StepIndex >= 1 And StepIndex <= 2 Then Attempt = 1 Else If StepIndex >= 11 And StepIndex <= 12 Then Attempt = 6 Else Attempt = 4
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("POS budget plan " & StepIndex & ".", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            ' The client gets default options with no base address, so each request below carries
            ' its full URL.
            Dim ClientOptions As New RestSharp.RestClientOptions()
            Using RestClient As New RestSharp.RestClient(ClientOptions)
                ' The terminal id is checked inside the Using, so the client is disposed on this
                ' early return as well.
                If Dialog.POS_1155_TerminalId = String.Empty Then GridHelper.ShowErrorAlert("Invalid terminal id.", 5000) : Return False
                Dim RestRequest As RestSharp.RestRequest
                ' The Mellon URL puts Version straight after the trimmed endpoint with no slash,
                ' then a slash and txninit. The EPay URL adds only a slash before txninit and also
                ' asks for gzip.
                If Attempt = 1 Then
                    If CachedConfig.Mellon Is Nothing Then LoadConfig()
                    Await SetEnabledAsync(Dialog.POS_1155_NewToken)
                    RestRequest = New RestSharp.RestRequest(TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & "/" & Dialog.POS_1155_txninit & "", RestSharp.Method.Post)
                    RestRequest.AddHeader("APIKey", Dialog.POS_1155_ApiKey)
                    RestRequest.AddHeader("Content-Type", "application/json")
                    RestRequest.AddHeader("TokenCustomerAccess", "Bearer " & CachedConfig.Mellon.POS_TokenAccessCustomer)
                Else
                    If CachedConfig.EPay Is Nothing Then LoadConfig()
                    Await SetActiveAsync(Dialog.POS_1155_NewToken)
                    RestRequest = New RestSharp.RestRequest(TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & "/" & Dialog.POS_1155_txninit & "", RestSharp.Method.Post)
                    RestRequest.AddHeader("APIKey", Dialog.POS_1155_ApiKey)
                    RestRequest.AddHeader("Content-Type", "application/json")
                    RestRequest.AddHeader("Accept-Encoding", "gzip")
                    RestRequest.AddHeader("TokenCustomerAccess", "Bearer " & CachedConfig.EPay.POS_TokenAccessCustomer)
                End If

                Dim Succeeded As Boolean = False

                If StatusLabel IsNot Nothing Then StatusLabel.Text = "Refresh" : Picture.Image = ImageResources.GetBitmap1162() : Form.Refresh()

                Dim AccessToken = String.Empty

                Dim Credentials As New ApiCredentials
                Credentials.OriginalIdentifierType = ReadyCount
                Credentials.OriginalIdentifier = StatusText
                ' IIf evaluates both branches, so the Mellon and EPay configurations are both read
                ' here, whichever path was chosen above.
                Credentials.Timeout = IIf(Attempt = 1, CachedConfig.Mellon.POS_Timeout, CachedConfig.EPay.POS_Timeout)

                ' Despite its name, AccessToken holds the serialized request body. The same text
                ' is sent and shown in CodeMemo.
                AccessToken = JsonConvert.SerializeObject(Credentials, JsonSettings)

                RestRequest.AddStringBody(AccessToken, RestSharp.DataFormat.Json)

                If CodeMemo IsNot Nothing Then CodeMemo.Text = AccessToken

                Dim ContentText As String = String.Empty

                Try
                    ' By default RestSharp returns a response instead of throwing on an HTTP error
                    ' status, so a failed call still reaches deserialization with whatever Content
                    ' came back.
                    Dim RestResponse As RestSharp.RestResponse = Await RestClient.ExecutePostAsync(RestRequest)

                    ' The memo first shows the raw body. If parsing succeeds, it is replaced by
                    ' the re-serialized ResponseData.
                    If ResponseMemo IsNot Nothing Then ResponseMemo.Text = RestResponse.Content : If ResponseMemo.Text = String.Empty Then ResponseMemo.Text = "No available feedback for current transaction." & vbCrLf & "Please manually check the transaction settlement."

                    ' An empty body deserializes to Nothing, which skips all status handling and
                    ' leads to the False return below.
                    Dim ResponseData As ApiResponseData = JsonConvert.DeserializeObject(Of ApiResponseData)(RestResponse.Content, JsonSettings)

                    If ResponseData IsNot Nothing Then

                        If ResponseMemo IsNot Nothing Then ResponseMemo.Text = JsonConvert.SerializeObject(ResponseData, JsonSettings)

                        ' A Status other than 3 leaves Succeeded False without touching
                        ' ResponseMemo. The error summary then shows the labels for both codes.
                        If ResponseData.Status = 3 Then

                            If ResponseData.Result = 1 Then
                                Succeeded = True
                                If StatusLabel IsNot Nothing Then StatusLabel.Text = "Done" : Picture.Image = ImageResources.GetBitmap1162() : Form.Refresh()
                                ' MaxAttempts 1–4 each set LastReportPath to the ElapsedSeconds text,
                                ' for example 42 becomes "42". A value above 4 sets no path and
                                ' skips the database step.
                                If MaxAttempts > 0 And MaxAttempts <= 4 Then
                                    If MaxAttempts = 1 Then AppHelper.LastReportPath = "" & ElapsedSeconds.ToString() Else If MaxAttempts = 2 Then AppHelper.LastReportPath = "" & ElapsedSeconds.ToString() Else If MaxAttempts = 3 Then AppHelper.LastReportPath = "" & ElapsedSeconds.ToString() Else If MaxAttempts = 4 Then AppHelper.LastReportPath = "" & ElapsedSeconds.ToString()

                                    If DataAccess2.ExecuteWithStatus(AppHelper.LastReportPath, 30, False, False, True) > 0 Then
                                        GridHelper.ShowWarningNotice("Done")
                                    Else
                                        DevExpress.XtraEditors.XtraMessageBox.Show("Done amount not preferred.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    End If
                                End If
                            Else
                                ' Status 3 with any Result other than 1 replaces the memo text
                                ' with the label for that result code.
                                If ResponseMemo IsNot Nothing Then ResponseMemo.Text = GetShipmentLabel(ResponseData.Result)
                            End If

                        End If

                        ' Any parsed reply that did not succeed writes an id, status and result
                        ' summary to ErrorMemo, using the same label helpers as above.
                        If Succeeded = False Then
                            If ErrorMemo IsNot Nothing Then
                                Dim BodyText = String.Empty
                                BodyText = "id : " & ResponseData._id & vbCrLf
                                BodyText = BodyText & "status : " & GetPaymentLabel(ResponseData.Status) & vbCrLf
                                BodyText = BodyText & "result : " & GetShipmentLabel(ResponseData.Result) & vbCrLf

                                ErrorMemo.Text = BodyText

                            End If
                        End If

                    End If

                    ' Resets the status label after any unsuccessful reply, parsed or not, before
                    ' returning.
                    If Succeeded = False Then
                        If StatusLabel IsNot Nothing Then StatusLabel.Text = "Refresh" : Picture.Image = ImageResources.GetBitmap1162() : Form.Refresh()
                    End If

                    Return Succeeded

                Catch FirstError As Exception
                    ' Request, parsing and database errors are caught here. Errors raised before
                    ' the Using, such as in the prompts or config loading, fall to the outer
                    ' generic handler.
                    GridHelper.ShowTimedAlert("POS processing error." & vbCrLf & FirstError.Message.ToString, 10000)
                    If StatusLabel IsNot Nothing Then StatusLabel.Text = "Refresh" : Picture.Image = ImageResources.GetBitmap1162() : Form.Refresh()
                    Return False

                End Try
            End Using

        Catch LastError As Exception
            GridHelper.ShowTimedAlert("POS generic error." & vbCrLf & LastError.Message.ToString, 10000)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Two-step lookup: the first call returns a ResultItem, and its Transaction value becomes the
    ''' key for GetRecordByIdAsync. Either step returning Nothing, or any exception, shows an alert
    ''' and returns Nothing.
    ''' </summary>
    Public Async Function GetTransactionByRefAsync(_transactionReference As String, _merchantKey As String) As Task(Of TransactionResult2)
        Try
            Dim _initialResult As ResultItem = Nothing
            _initialResult = Await Nexi_Get_First_Result(_transactionReference, _merchantKey)
            If _initialResult Is Nothing Then GridHelper.ShowTimedAlert("", 10000) : Return Nothing

            Dim _detailResult As TransactionResult = Nothing
            ' The parameter is reused as the second key. Prefixing with "" turns a Nothing
            ' Transaction into an empty string before the call.
            _transactionReference = "" & _initialResult.Transaction
            _detailResult = Await GetRecordByIdAsync(_transactionReference, _merchantKey)
            If _detailResult Is Nothing Then GridHelper.ShowTimedAlert("", 10000) : Return Nothing

            ' Summary fields are copied from the first result, and Transaction holds the full
            ' detail object from the second call.
            Dim _combinedResult As New TransactionResult2
            _combinedResult.id = _initialResult.id
            _combinedResult.Status = _initialResult.Status
            _combinedResult.Result = _initialResult.Result
            _combinedResult.TxnType = _initialResult.TxnType
            _combinedResult.Void = _initialResult.Void
            _combinedResult.Instalments = _initialResult.Instalments
            _combinedResult.Amount = _initialResult.Amount
            _combinedResult.TipAmount = _initialResult.TipAmount
            _combinedResult.Terminal = _initialResult.Terminal
            _combinedResult.CustomerReference = _initialResult.CustomerReference
            _combinedResult.TransactionId = _initialResult.TransactionId
            _combinedResult.Transaction = _detailResult

            Return _combinedResult

        Catch _lookupError As Exception
            GridHelper.ShowTimedAlert("" & _lookupError.Message.ToString, 10000)
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Fetches every page of results for the terminal id given in _transactionId and returns them
    ''' as one list, or Nothing on any failure. _apiKey is checked with the terminal id message
    ''' before the wait form opens.
    ''' </summary>
    Public Async Function GetSummaryListAsync(_sessionId As String, _apiKey As String, _transactionId As String) As Task(Of List(Of ResultItem))
        Try
            If _apiKey = String.Empty Then GridHelper.ShowTimedAlert("Invalid terminal id.", 10000) : Return Nothing

            ' The Finally block closes this wait form on every exit from the Try, including error
            ' returns.
            SplashScreenManager.ShowForm(CType(AppHost.AppHost.AppHost(), Form), GetType(WaitForm), True, True, False)

            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            Await SetEnabledAsync(True)

            Dim _responseBody As String = String.Empty
            Dim _accumulatedResults As New List(Of ResultItem)

            Dim _nextUrl As String = String.Empty
            ' Only the first page URL is built here. Later pages use the NextPage value exactly as
            ' the server returns it.
            _nextUrl = TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & "/txns/terminal/" & _transactionId

' Each pass through this label opens a new HttpClient and request for the current _nextUrl.
Loop_ProcessTransationList:

            Dim _resultPage As PagedResponse = Nothing
            Using _httpClient As System.Net.Http.HttpClient = New System.Net.Http.HttpClient
                Using _httpRequest As HttpRequestMessage = New HttpRequestMessage(System.Net.Http.HttpMethod.Get, _nextUrl)

                    _httpRequest.Headers.Add("Accept-Encoding", "gzip")
                    ' Content-Type belongs to content headers, so Add would throw on request
                    ' headers. TryAddWithoutValidation does not throw here.
                    _httpRequest.Headers.TryAddWithoutValidation("Content-Type", "application/json")
                    _httpRequest.Headers.Add("APIKey", _apiKey)
                    _httpRequest.Headers.Add("TokenCustomerAccess", "Bearer " & CachedConfig.Mellon.POS_TokenAccessCustomer)

                    Using _httpResponse As System.Net.Http.HttpResponseMessage = Await _httpClient.SendAsync(_httpRequest)

                        Try
                            ' A non-success status throws into the local Catch, which leaves
                            ' _resultPage Nothing and so ends the method with Nothing.
                            _httpResponse.EnsureSuccessStatusCode()

                            _responseBody = Await _httpResponse.Content.ReadAsStringAsync

                            _resultPage = JsonConvert.DeserializeObject(Of PagedResponse)(_responseBody, JsonSettings)

                            If _resultPage IsNot Nothing Then
                                _accumulatedResults.AddRange(_resultPage.results)
                                ' The next pass requests this URL. For example, a three-page
                                ' listing loops three times and returns all three pages' results
                                ' in order.
                                _nextUrl = _resultPage.NextPage
                            End If
                        Catch _pageError As Exception
                            GridHelper.ShowTimedAlert("Web services request error." & vbCrLf & _pageError.Message.ToString, 10000)
                        End Try
                    End Using
                End Using
            End Using

            ' If the page failed, _resultPage is Nothing and Nothing is returned instead of
            ' partial results. A Nothing NextPage compares equal to String.Empty in VB, which
            ' ends the loop.
            If _resultPage Is Nothing Then Return Nothing
            If _resultPage.NextPage <> String.Empty Then GoTo Loop_ProcessTransationList

            Return _accumulatedResults

        Catch _fatalError As Exception
            GridHelper.ShowTimedAlert("POS generic error." & vbCrLf & _fatalError.Message.ToString, 10000)
            Return Nothing

        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Function

    ''' <summary>
    ''' Plain settings holder. POS_Timeout defaults to 180 and POS_AccessTokenTime to
    ''' DateTime.MinValue until they are assigned.
    ''' </summary>
    Public NotInheritable Class GatewayConfig
        Public Property POS_Endpoint() As String
        Public Property POS_Endpoint2() As String
        Public Property POS_ClientId() As String
        Public Property POS_ClientSecret() As String
        Public Property POS_Timeout() As Integer = 180
        Public Property POS_AccessToken() As String
        Public Property POS_AccessTokenTime() As DateTime = DateTime.MinValue
    End Class

End Module
