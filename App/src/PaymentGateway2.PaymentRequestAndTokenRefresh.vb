' Defines plain data carriers for payment requests and results, plus three async routines that
' call payment terminal HTTP endpoints. RefreshNexiTokenAsync posts a refresh token and returns
' the access token from the JSON reply. LoginMellonCustomerAsync gets customer tokens through
' ProcessRequestAsync, stores them with timestamps in CachedConfig and persists them.
' ParseResultByKeyAsync reads POS_TokenAccessCustomer, which that login sets, pages through a
' listing and builds a DataTable of ids and terminal ids. Each routine calls LoadConfig first when
' its CachedConfig section is Nothing, and failures surface as GridHelper alerts plus a Nothing or
' unsuccessful result.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports System.Net.Http

Partial Module PaymentGateway2

    Public NotInheritable Class OperationResult
        Public Property is_successful As Boolean
    End Class

    ''' <summary>
    ''' Private fields exposed only through getter and setter methods with no validation; until set,
    ''' the status code is 0 and the creation date is the default Date value.
    ''' </summary>
    Public NotInheritable Class PaymentRecord
        Private _referenceCode As String
        Private _authCode As String
        Private _statusCode As Integer
        Private _createdAt As Date

        Public Function GetReferenceCode() As String
            Return _referenceCode
        End Function

        Public Sub SetReferenceCode(ByVal value As String)
            _referenceCode = value
        End Sub

        Public Function GetAuthCode() As String
            Return _authCode
        End Function

        Public Sub SetAuthCode(ByVal value As String)
            _authCode = value
        End Sub

        Public Function GetStatusCode() As Integer
            Return _statusCode
        End Function

        Public Sub SetStatusCode(ByVal value As Integer)
            _statusCode = value
        End Sub

        Public Function GetCreatedAt() As Date
            Return _createdAt
        End Function

        Public Sub SetCreatedAt(ByVal value As Date)
            _createdAt = value
        End Sub
    End Class

    Public NotInheritable Class ApiError
        Public Property Type As String
        Public Property Code As String
    End Class

    ''' <summary>
    ''' Result carrier returned by ParseResultByKeyAsync; the message stays Nothing until set, and
    ''' the record table stays Nothing unless table building succeeds.
    ''' </summary>
    Public NotInheritable Class OperationResult2
        Private _success As Boolean
        Private _message As String
        Private _recordTable As DataTable
        Private _rawJson As String

        ''' <summary>
        ''' Starts every result as unsuccessful with empty raw JSON, so any early return without
        ''' further setters still reports failure.
        ''' </summary>
        Public Sub New()
            SetSuccess(False)
            SetRawJson(String.Empty)
        End Sub

        Public Function GetSuccess() As Boolean
            Return _success
        End Function

        Public Sub SetSuccess(ByVal value As Boolean)
            _success = value
        End Sub

        Public Function GetMessage() As String
            Return _message
        End Function

        Public Sub SetMessage(ByVal value As String)
            _message = value
        End Sub

        Public Function GetRecordTable() As DataTable
            Return _recordTable
        End Function

        Public Sub SetRecordTable(ByVal value As DataTable)
            _recordTable = value
        End Sub

        Public Function GetRawJson() As String
            Return _rawJson
        End Function

        Public Sub SetRawJson(ByVal value As String)
            _rawJson = value
        End Sub
    End Class

    Public NotInheritable Class PaymentRequest
        Public Property TxnType As Integer
        Public Property Amount As Integer
        Public Property TipAmount As Integer?
        Public Property CashbackAmount As Integer?
        Public Property Instalments As Integer?
        Public Property IsTaxFree As Boolean?

        ''' <summary>
        ''' Constructor defaults for currency, timeout and payment type; the nullable properties
        ''' stay Nothing unless a caller sets them.
        ''' </summary>
        Public Sub New()
            Me.CurrencyCode = 978
            Me.Timeout = 0
            Me.PaymentType = 0
        End Sub

        Public Property CurrencyCode As Integer
        Public Property CustomerReference As String
        Public Property InitialTransaction As String
        Public Property Timeout As Integer
        Public Property PaymentType As Integer

        Public Property ProviderData As FiscalSignatureInfo
        Public Property EcrTokenData As AmountRequest

        Public Property PreloadTransaction As Boolean?
        Public Property PreloadExpiration As Integer?
    End Class

    Public NotInheritable Class ShippingInfo
        Public Property zipcode As String
        Public Property weightInGram As Integer
        Public Property isCod As Boolean
        Public Property codAmountInCents As Integer
        Public Property countryCode As String
        Public Property area As String

    End Class

    ''' <summary>
    ''' Returns the new access token, or Nothing on any failure; logMemo is optional and, when
    ''' given, shows the status code on error and then the raw response body.
    ''' </summary>
    Public Async Function RefreshNexiTokenAsync(ByVal refreshToken As String, ByVal logMemo As MemoEdit) As Threading.Tasks.Task(Of String)
        Try
            If CachedConfig.Nexi Is Nothing Then
                LoadConfig()
            End If
            ' A fresh HttpClient is created and disposed for each call.
            Using client As New HttpClient()

                ' The endpoint goes through TrimTrailingSeparator before the path suffix from
                ' CallerVerifier.GetString2 is appended.
                Dim request As New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144028827))
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                Dim tokenRequest As New RefreshRequest With {
                    .refresh = refreshToken
                }
                Dim body As String = JsonConvert.SerializeObject(tokenRequest, JsonSettings)
                ' The content type reuses the same decoded string that is sent as the header value
                ' above.
                Dim content As New StringContent(body, Nothing, CallerVerifier.GetString2(-1144069704))
                request.Content = content
                Using response = Await client.SendAsync(request)

                    Dim responseError As Exception

                    ' A non-success status is only recorded and shown, not returned on; the body
                    ' is still read and parsed, so an error reply reaches deserialization.
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        responseError = ex
                        If logMemo IsNot Nothing Then
                            logMemo.Text = response.StatusCode.ToString()

                        End If
                    End Try


                    Dim responseText = String.Empty

                    Try
                        Dim text = Await response.Content.ReadAsStringAsync()

                        responseText = text

                        If logMemo IsNot Nothing Then
                            logMemo.Text = responseText
                        End If

                        ' An empty or unparseable body leaves token as Nothing or throws, and
                        ' token.access then throws; either way the inner catch returns Nothing.
                        Dim token = JsonConvert.DeserializeObject(Of TokenResponse)(responseText, JsonSettings)
                        Return token.access
                    Catch ex As Exception
                        Return Nothing
                    End Try
                End Using
            End Using

        Catch ex As Exception
            ' Covers LoadConfig, request building and send failures, showing the exception message
            ' in a timed alert with a 10000 timeout value.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Logs in with the customer credentials from CachedConfig.Mellon; on a Nothing response the
    ''' cached tokens and timestamps stay as they were.
    ''' </summary>
    Public Async Function LoginMellonCustomerAsync() As Threading.Tasks.Task
        Try
            If CachedConfig.Mellon Is Nothing Then
                LoadConfig()
            End If


            Dim credentials As New Credentials With {
                .username = CachedConfig.Mellon.POS_UsernameCustomer,
                .password = CachedConfig.Mellon.POS_PasswordCustomer
            }

            ' This instance is discarded at once because the awaited call replaces it.
            Dim loginResponse As New PaymentResponse()

            loginResponse = Await ProcessRequestAsync(credentials, Nothing)

            If loginResponse IsNot Nothing Then
                CachedConfig.Mellon.POS_TokenAccessCustomer = loginResponse.access
                CachedConfig.Mellon.POS_TokenRefreshCustomer = loginResponse.refresh

                ' Both timestamps take the same local time, marking when the new token pair was
                ' received.
                CachedConfig.Mellon.POS_TokenAccessCustomerTime = Now
                CachedConfig.Mellon.POS_TokenRefreshCustomerTime = Now

                ' Persists only after the in-memory config holds the new tokens, so the saved and
                ' cached values match.
                PersistPosConfig()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) & ex.Message.ToString(), 10000)
        End Try

    End Function

    ''' <summary>
    ''' Collects every page of results for merchantId into a keyed DataTable; success is set only
    ''' after the table is built without error.
    ''' </summary>
    Public Async Function ParseResultByKeyAsync(ByVal merchantId As String) As Threading.Tasks.Task(Of OperationResult2)
        Dim result As New OperationResult2()

        ' VB string equality treats Nothing as equal to String.Empty, so a Nothing merchantId also
        ' takes this early exit.
        If merchantId = String.Empty Then
            result.SetSuccess(False)
            result.SetMessage(String.Empty)

            XtraMessageBox.Show(CallerVerifier.GetString2(-1144014673), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return result
        End If

        Try

            If CachedConfig.Mellon Is Nothing Then
                LoadConfig()
            End If

            ' Called before any request is sent; this method never resets it.
            Await SetEnabledAsync(True)

            Dim dataError As Exception = Nothing
            Dim responseJson As String = String.Empty

            Dim results As New List(Of ResultItem2)()

            Dim requestUrl As String = TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144017801)

            Dim page As TerminalPage = Nothing

            ' Follows page.next from page to page; requestUrl starts as the configured endpoint
            ' and is replaced by each page's next link.
            Do
                Using client As New HttpClient()

                    Dim request As New HttpRequestMessage(HttpMethod.Get, requestUrl)
                    request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    request.Headers.Add(CallerVerifier.GetString2(-1144017834), merchantId)
                    ' The authorization value is a fixed prefix plus the cached customer access
                    ' token, so a stale token yields a non-success status.
                    request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Mellon.POS_TokenAccessCustomer)

                    Using response = Await client.SendAsync(request)

                        Dim requestError As Exception

                        ' Status, read and deserialization failures all land in the catch, which
                        ' clears page and stores the status code as the message.
                        Try
                            response.EnsureSuccessStatusCode()

                            Dim text = Await response.Content.ReadAsStringAsync()

                            responseJson = text

                            page = JsonConvert.DeserializeObject(Of TerminalPage)(responseJson, JsonSettings)

                            If page IsNot Nothing Then
                                ' A page whose results list is Nothing makes AddRange throw, which
                                ' is handled as a failed page.
                                results.AddRange(page.results)
                                requestUrl = page.next
                            End If

                        Catch ex As Exception
                            requestError = ex

                            page = Nothing

                            result.SetSuccess(False)
                            result.SetMessage(response.StatusCode.ToString())

                        End Try

                        ' A Nothing page, from an error or from a body that deserialized to
                        ' Nothing, ends the whole call; in the latter case the message is still
                        ' Nothing.
                        If page Is Nothing Then
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144009426) & result.GetMessage(), 10000)
                            Return result
                        End If
                        ' Also true when next is Nothing, since VB string comparison treats
                        ' Nothing as empty, so the last page ends the loop either way.
                        If page.next = String.Empty Then
                            Exit Do
                        End If
                    End Using
                End Using
            Loop

            Try
                ' Both columns get their type from Type.GetType with decoded names; the id column
                ' becomes the primary key.
                Dim table As New DataTable(CallerVerifier.GetString2(-1144099859))
                Dim idColumn As New DataColumn(CallerVerifier.GetString2(-1144101327))
                idColumn.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
                Dim terminalColumn As New DataColumn(CallerVerifier.GetString2(-1144009377))
                terminalColumn.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))

                table.Columns.Add(idColumn)
                table.Columns.Add(terminalColumn)

                ' Duplicate ids across pages make Rows.Add throw ConstraintException, which the
                ' catch below turns into a failed result.
                table.PrimaryKey = {table.Columns(CallerVerifier.GetString2(-1144101327))}

                ' Index walk over every collected item: with 3 results lastIndex is 2 and rows 0
                ' to 2 are added; with none lastIndex is -1, the loop is skipped and an empty
                ' table still counts as success.
                Dim lastIndex = results.Count - 1
                Dim index = 0

                While index <= lastIndex
                    Dim row = table.NewRow()

                    row(CallerVerifier.GetString2(-1144101327)) = results(index).Id
                    row(CallerVerifier.GetString2(-1144009377)) = results(index).TerminalID

                    table.Rows.Add(row)

                    index = index + 1

                End While

                result.SetRecordTable(table)

                result.SetSuccess(True)

                ' Only the last fetched page is reserialized here, so the raw JSON does not hold
                ' results from earlier pages.
                responseJson = JsonConvert.SerializeObject(page, JsonSettings)

                result.SetRawJson(responseJson)

                Return result

            Catch ex As Exception
                ' Table-building errors return an unsuccessful result carrying the exception
                ' message rather than showing an alert here.
                dataError = ex

                result.SetSuccess(False)
                result.SetMessage(ex.Message.ToString())

            End Try

            If responseJson Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) & dataError.ToString(), 5000)

                result.SetSuccess(False)
                result.SetMessage(CallerVerifier.GetString2(-1144005634) & dataError.ToString())

            End If

            ' Reached only after table building failed; the earlier Return covers success.
            Return result
        Catch ex As Exception
            ' Catches LoadConfig, SetEnabledAsync and SendAsync failures, which sit outside the
            ' inner handlers, and reports them through a timed alert.
            result.SetSuccess(False)
            result.SetMessage(ex.Message.ToString())

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144009426) & ex.Message.ToString(), 10000)

            Return result
        End Try
    End Function

#Region "Send transaction"

#End Region

#Region "Autosaldo"

#End Region

End Module
