' Looks up a payment-terminal transaction over HTTP and merges it with a payment summary,
' downloads a document by code and opens it locally, and declares plain data holders for payment
' requests and JSON replies. GetRecordByKeyAsync2 awaits GetRecordAsync first and
' FetchPaymentAsync second, stops at the first Nothing, then copies summary fields into a
' TransactionResult2 and attaches the transaction. Each public function traps its own exceptions,
' shows a ten-second timed alert and returns Nothing or False, so callers must test the result
' rather than catch. GetRecordAsync reads the cached EPay settings, loading them on first use, and
' keeps a wait form open while the request runs.
Imports System.IO
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json


Partial Module PaymentGateway2
    ''' <summary>
    ''' Label is passed unchanged to both lookups; in GetRecordAsync it is the access value that is
    ''' checked for empty and sent as a header. The two requests run one after the other, so the
    ''' summary fetch never starts when the record lookup fails.
    ''' </summary>
    Public Async Function GetRecordByKeyAsync2(ByVal id As String, ByVal Label As String) As Task(Of TransactionResult2)
        Try
            Dim gTransaction As TransactionResult = Await GetRecordAsync(id, Label)
            ' GetRecordAsync returns Nothing alike for an empty access value, a failed status, an
            ' unreadable body and a reply whose count is 0, so this single branch covers all of
            ' them.
            If gTransaction Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014765), 10000)
                Return Nothing
            End If

            Dim gSummary As ResultItem = Await FetchPaymentAsync(id, Label)
            If gSummary Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014828), 10000)
                Return Nothing
            End If

            ' Every field but Transaction comes from the summary, so a field added to both
            ' ResultItem and TransactionResult2 must also be copied here to appear in the result.
            Dim gDetail As New TransactionResult2()
            gDetail.id = gSummary.id
            gDetail.Status = gSummary.Status
            gDetail.Result = gSummary.Result
            gDetail.TxnType = gSummary.TxnType
            gDetail.Void = gSummary.Void
            gDetail.Instalments = gSummary.Instalments
            gDetail.Amount = gSummary.Amount
            gDetail.TipAmount = gSummary.TipAmount
            gDetail.Terminal = gSummary.Terminal
            gDetail.CustomerReference = gSummary.CustomerReference
            gDetail.TransactionId = gSummary.TransactionId
            gDetail.Transaction = gTransaction

            Return gDetail

        Catch ex As Exception
            ' Exceptions from either lookup or from the copying land here; the message is appended
            ' to a fixed prefix and the caller still gets Nothing.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result of the paged reply for id, or Nothing on an empty access value, a
    ''' non-success status, a parse failure or a zero count.
    ''' </summary>
    Public Async Function GetRecordAsync(ByVal id As String, ByVal access As String) As Task(Of TransactionResult)
        Try
            ' VB string equality treats Nothing as equal to String.Empty, so a null access value
            ' also takes this branch and returns before any request is built.
            If access = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            ' Settings load lazily: the first call that finds EPay unset runs LoadConfig, and
            ' later calls reuse the cached object.
            If CachedConfig.EPay Is Nothing Then LoadConfig()
            ' Paired with CloseForm in the Finally block, which runs on every exit, including the
            ' early returns and exceptions below.
            SplashScreenManager.ShowForm(CType(AppHost.AppHost.AppHost(), Form), GetType(WaitForm), True, True, False)

            Await SetActiveAsync(True)

            Using cClient As New HttpClient()
                ' The id is appended to the endpoint and a fixed path segment exactly as passed.
                Dim gRequisicao As New HttpRequestMessage(HttpMethod.Get, TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144014690) & id)
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                ' The access argument travels as a header value, while the configured customer
                ' token is joined to a fixed prefix for a separate header.
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144017834), access)
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)

                Using gResponse As HttpResponseMessage = Await cClient.SendAsync(gRequisicao)

                    ' A non-success status throws here, outside the inner Try, so it reaches the
                    ' outer handler and its alert rather than the parse alert.
                    gResponse.EnsureSuccessStatusCode()

                    Dim resposta As String = String.Empty
                    Try
                        resposta = Await gResponse.Content.ReadAsStringAsync()
                        ' If the body deserialises to Nothing, for example the literal null,
                        ' reading count throws and the inner handler returns Nothing.
                        Dim fileObj As PagedResult = JsonConvert.DeserializeObject(Of PagedResult)(resposta)

                        ' Only count is consulted: a reply with count 3 returns results(0) and
                        ' discards the rest, and a count that is positive while results is empty
                        ' throws into the inner handler.
                        If fileObj.count > 0 Then
                            Return fileObj.results(0)
                        End If
                        Return Nothing

                    Catch innerEx As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & innerEx.Message.ToString, 10000)
                        Return Nothing
                    End Try
                End Using
            End Using

        Catch ex As Exception
            ' Catches failures before or during the send and the status exception raised above.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the document for code from the ASP endpoint, saves it in the configured folder as
    ''' code plus a fixed suffix and hands the path to Process.Start. Returns True only when the
    ''' saved file exists and Process.Start succeeds; statusMemo may be Nothing and is written only
    ''' in the inner handler.
    ''' </summary>
    Public Async Function ValidateCodeAsync(ByVal code As String, ByVal statusMemo As MemoEdit) As Task(Of Boolean)
        Try
            ' The folder comes from a settings value that defaults to an empty string;
            ' EnsureDataFolder runs afterwards, and the string read here is used unchanged.
            Dim gFolder As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty))
            AppHelper.EnsureDataFolder(False)

            Using cClient As New HttpClient()
                ' No LoadConfig call precedes this, so ASP_EndPoint and ASP_APIToken must already
                ' be filled in CachedConfig.
                Dim gRequisicao As New HttpRequestMessage(HttpMethod.Get, CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144006004) & code & CallerVerifier.GetString2(-1144005997))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144006048), CallerVerifier.GetString2(-1144069704))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                gRequisicao.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.ASP_APIToken)

                Using gResponse As HttpResponseMessage = Await cClient.SendAsync(gRequisicao)

                    Try
                        ' Unlike GetRecordAsync, a failed status does not throw; it shows an alert
                        ' and falls through to Return False.
                        If gResponse.IsSuccessStatusCode Then
                            Dim gContent As HttpContent = gResponse.Content
                            Using gStream As Stream = Await gContent.ReadAsStreamAsync()

                                ' IsNot compares references, so this catches only the shared
                                ' Stream.Null instance; an ordinary empty stream still passes and
                                ' is saved.
                                If gStream IsNot Stream.Null Then
                                    Dim gSavedPath As String = AppHelper.CombinePathSegments(gFolder, code & CallerVerifier.GetString2(-1144006067))
                                    ' The same folder and file name built for gSavedPath are
                                    ' passed here, so the existence check below looks exactly
                                    ' where the stream is written.
                                    Await UploadStreamAsync(gStream, gFolder, code & CallerVerifier.GetString2(-1144006067))

                                    ' Success is decided by the file existing, not by its content;
                                    ' an exception from Process.Start goes to the inner handler,
                                    ' which returns False although the file was saved.
                                    If File.Exists(gSavedPath) Then
                                        Process.Start(gSavedPath)
                                        Return True
                                    End If
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144006054), 10000)
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144006109), 10000)
                                End If
                            End Using
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144006134), 10000)
                        End If

                        Return False

                    Catch innerEx As Exception
                        ' Only exceptions while reading, saving or opening reach here; the memo
                        ' shows the status name, for example OK when a 200 reply fails during
                        ' saving.
                        If statusMemo IsNot Nothing Then statusMemo.Text = gResponse.StatusCode.ToString()
                        Return False
                    End Try
                End Using
            End Using

        Catch ex As Exception
            ' Covers failures before a response exists, such as reading settings, preparing the
            ' folder or the send itself.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

#Region "Class Payment Request"
    ''' <summary>
    ''' Mutable holder for payment request values, exposed through Get and Set method pairs instead
    ''' of properties; Json.NET does not serialise private fields by default, so serialising an
    ''' instance directly carries none of these values.
    ''' </summary>
    Public NotInheritable Class PaymentRequest2
        ''' <summary>
        ''' Setters store values without checks, so any integer, including a negative one, and any
        ''' string, including Nothing, is kept as given.
        ''' </summary>
        Private _txnType As Integer
        Private _instalments As Integer
        Private _amount As Integer
        Private _terminal As String
        Private _transactionId As String
        Private _reference As String
        Private _status As String
        Private _currency As String
        Private _description As String
        Private _cardToken As String
        Private _email As String
        Private _phone As String
        Private _address As String
        Private _postCode As String
        Private _note As String
        Private _signature As String
        Private _tip As Integer
        ''' <summary>
        ''' Nullable so an unset timeout (Nothing) stays distinct from an explicit 0; the other
        ''' numeric fields start at 0.
        ''' </summary>
        Private _timeout As Integer?
        Private _retries As Integer
        Private _port As Integer

        Public Sub New()
            ' Every new request starts with transaction type 1; callers override it through
            ' SetTxnType.
            SetTxnType(1)
        End Sub

        Public Function GetTxnType() As Integer
            Return _txnType
        End Function
        Public Sub SetTxnType(ByVal value As Integer)
            _txnType = value
        End Sub

        Public Function GetInstalments() As Integer
            Return _instalments
        End Function
        Public Sub SetInstalments(ByVal value As Integer)
            _instalments = value
        End Sub

        Public Function GetAmount() As Integer
            Return _amount
        End Function
        Public Sub SetAmount(ByVal value As Integer)
            _amount = value
        End Sub

        Public Function GetTerminal() As String
            Return _terminal
        End Function
        Public Sub SetTerminal(ByVal value As String)
            _terminal = value
        End Sub

        Public Function GetTransactionId() As String
            Return _transactionId
        End Function
        Public Sub SetTransactionId(ByVal value As String)
            _transactionId = value
        End Sub

        Public Function GetReference() As String
            Return _reference
        End Function
        Public Sub SetReference(ByVal value As String)
            _reference = value
        End Sub

        Public Function GetStatus() As String
            Return _status
        End Function
        Public Sub SetStatus(ByVal value As String)
            _status = value
        End Sub

        Public Function GetCurrency() As String
            Return _currency
        End Function
        Public Sub SetCurrency(ByVal value As String)
            _currency = value
        End Sub

        Public Function GetDescription() As String
            Return _description
        End Function
        Public Sub SetDescription(ByVal value As String)
            _description = value
        End Sub

        Public Function GetCardToken() As String
            Return _cardToken
        End Function
        Public Sub SetCardToken(ByVal value As String)
            _cardToken = value
        End Sub

        Public Function GetEmail() As String
            Return _email
        End Function
        Public Sub SetEmail(ByVal value As String)
            _email = value
        End Sub

        Public Function GetPhone() As String
            Return _phone
        End Function
        Public Sub SetPhone(ByVal value As String)
            _phone = value
        End Sub

        Public Function GetAddress() As String
            Return _address
        End Function
        Public Sub SetAddress(ByVal value As String)
            _address = value
        End Sub

        Public Function GetPostCode() As String
            Return _postCode
        End Function
        Public Sub SetPostCode(ByVal value As String)
            _postCode = value
        End Sub

        Public Function GetNote() As String
            Return _note
        End Function
        Public Sub SetNote(ByVal value As String)
            _note = value
        End Sub

        Public Function GetSignature() As String
            Return _signature
        End Function
        Public Sub SetSignature(ByVal value As String)
            _signature = value
        End Sub

        Public Function GetTip() As Integer
            Return _tip
        End Function
        Public Sub SetTip(ByVal value As Integer)
            _tip = value
        End Sub

        Public Function GetTimeout() As Integer?
            Return _timeout
        End Function
        Public Sub SetTimeout(ByVal value As Integer?)
            _timeout = value
        End Sub

        Public Function GetRetries() As Integer
            Return _retries
        End Function
        Public Sub SetRetries(ByVal value As Integer)
            _retries = value
        End Sub

        Public Function GetPort() As Integer
            Return _port
        End Function
        Public Sub SetPort(ByVal value As Integer)
            _port = value
        End Sub
    End Class
#End Region

#Region "Class Data"
    Public NotInheritable Class CustomerNotification
        ''' <summary>
        ''' Nullable so a missing or null value stays Nothing instead of becoming False.
        ''' </summary>
        Public Property sendSms As Boolean?
    End Class

    Public NotInheritable Class CashOnDeliveryTotal
        Public Property codTotalInCents As Integer
    End Class

    Public NotInheritable Class TokenResponse
        Public Property access As String
    End Class

    Public NotInheritable Class GridRow
        ''' <summary>
        ''' Public fields rather than properties; a binder that reads only properties will not see
        ''' them.
        ''' </summary>
        Public _referenceOne As String
        Public _referenceTwo As String
        Public _referenceThree As String
    End Class

    ''' <summary>
    ''' Paged envelope holding a count, neighbouring page values and ResultItem2 items; nothing here
    ''' checks that count matches the size of results.
    ''' </summary>
    Public NotInheritable Class TerminalPage
        Public Property count As Integer
        ''' <summary>
        ''' Brackets escape the Visual Basic keyword Next, while the member name stays next for JSON
        ''' binding.
        ''' </summary>
        Public Property [next] As String
        Public Property previous As String
        Public Property results As List(Of ResultItem2)
    End Class

    Public NotInheritable Class CarrierInfo
        Public Property uuid As String
        Public Property slug As String
    End Class
#End Region

End Module
