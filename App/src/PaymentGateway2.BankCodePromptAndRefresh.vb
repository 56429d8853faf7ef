' Three network calls that show failures as timed alerts instead of throwing. ReadMemoByIdAsync
' asks the user for a code, posts it with the CachedConfig.Mellon bearer token and returns the Id
' from the JSON reply. RunRefreshAsync logs in with the CachedConfig.EPay username and password,
' then stores and persists the new token pair. ReadTextByTagAsync2 reads the account balance for a
' market and returns the result Ids joined by commas. Each call loads CachedConfig through
' LoadConfig only when its section is Nothing, and parsed replies stay in the module fields
' LastAuthCodeResponse and execPayloadPage.
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Http
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraSpreadsheet.Model
Imports FluentFTP
Imports Newtonsoft.Json

Partial Module PaymentGateway2

    ''' <summary>
    ''' Returns the Id from the reply, or an empty string on every failure path. EditText is
    ''' optional and, when given, shows the status code and then the raw reply body.
    ''' </summary>
    Friend Async Function ReadMemoByIdAsync(EditText As MemoEdit) As Task(Of String)
        Try
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            Await SetEnabledAsync(True)

            ' An empty access token stops the call before the user is prompted and before any
            ' request is sent.
            If CachedConfig.Mellon.POS_TokenAccessCustomer = String.Empty Then
                GridHelper.ShowErrorAlert("Terdetksi mellon access customer belum di definisikan", 5000)
                Return String.Empty
            Else
                ' InputBox returns an empty string when the user cancels or leaves the box blank,
                ' so both cases are rejected the same way.
                Dim EnteredCode As String = InputBox("Masukan Kode Bank Grabpay/ OVO", "Kode Bank PLASA Valid", String.Empty, 300, 300)
                If EnteredCode = String.Empty Then
                    GridHelper.ShowErrorAlert("Anda Harus Memasukan Kode Bank GRABPAY/OVO?", 5000)
                    Return String.Empty
                End If
                Using Client As HttpClient = New HttpClient()
                    ' The Version value is appended straight after the trimmed endpoint, so any
                    ' separator before the path has to come from Version.
                    Using Request = New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & "/bank/update-bank-account/payment/kreditpintar")
                        Request.Headers.Add("Cache-Control", "no-cache")
                        Request.Headers.Add("Accept", "application/json")
                        Request.Headers.Add("Authorization", "Bearer " & CachedConfig.Mellon.POS_TokenAccessCustomer)

                        ' The entered code travels in the Code field of an ApiError object, which
                        ' is serialized as the JSON request body.
                        Dim paramDefine = New ApiError With {
                            .Type = "BolehkanVOID",
                            .Code = EnteredCode
                        }

                        Dim JsonBody As String = JsonConvert.SerializeObject(paramDefine, JsonSettings)
                        Dim Content As StringContent = New StringContent(JsonBody, Nothing, "application/json")
                        Request.Content = Content

                        Using Response As HttpResponseMessage = Await Client.SendAsync(Request)
                            ' A non-success status is caught and only written to the memo. The
                            ' body is still read, so a JSON error reply can still be parsed below.
                            Try
                                Response.EnsureSuccessStatusCode()
                            Catch ex As Exception
                                If Not EditText Is Nothing Then EditText.Text = Response.StatusCode.ToString()
                            End Try

                            Dim LastError As Exception = Nothing
                            Dim ResponseText As String = String.Empty
                            Try
                                ResponseText = Await Response.Content.ReadAsStringAsync()
                                If Not EditText Is Nothing Then EditText.Text = ResponseText

                                ' The parsed reply stays in LastAuthCodeResponse for other code.
                                ' An empty body deserializes to Nothing, so reading Id throws and
                                ' the error is handled by the catch below.
                                LastAuthCodeResponse = JsonConvert.DeserializeObject(Of AuthCodeResponse)(ResponseText, JsonSettings)
                                Return LastAuthCodeResponse.Id
                            Catch ReadError As Exception
                                LastError = ReadError
                            End Try
                            ' The successful path has already returned, so this alert appears only
                            ' when reading or parsing failed.
                            If LastError IsNot Nothing Then
                                GridHelper.ShowErrorAlert("Terdapat Kesalahan Response Server:" & LastError.ToString, 5000)
                            End If
                        End Using
                    End Using
                End Using
            End If
            Return String.Empty
        Catch OuterError As Exception
            GridHelper.ShowTimedAlert("Koneski Pihak Mellon POS Bermasalah:" & OuterError.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function

    Private Async Function RunRefreshAsync() As Task
        Try
            If CachedConfig.EPay Is Nothing Then LoadConfig()

            Dim Credentials = New Credentials With {
                .username = CachedConfig.EPay.POS_UsernameCustomer,
                .password = CachedConfig.EPay.POS_PasswordCustomer
            }
            Dim Tokens As PaymentResponse = New PaymentResponse()
            ' The credentials go to ProcessRequestByKeyAsync with Nothing as the second argument.
            ' A Nothing result leaves the cached tokens unchanged.
            Tokens = Await ProcessRequestByKeyAsync(Credentials, Nothing)

            If Tokens IsNot Nothing Then
                CachedConfig.EPay.POS_TokenAccessCustomer = Tokens.access
                CachedConfig.EPay.POS_TokenRefreshCustomer = Tokens.refresh
                ' Both timestamps take the same Now so that the two tokens age from the same
                ' moment.
                CachedConfig.EPay.POS_TokenAccessCustomerTime = Now
                CachedConfig.EPay.POS_TokenRefreshCustomerTime = Now
                ' The config is saved only after all four values are set, so the stored token pair
                ' and its times match.
                PersistPosConfig()
            End If
        Catch ex As Exception
            ' Errors are not rethrown, so a caller can detect a failed refresh only by the tokens
            ' staying unchanged.
            GridHelper.ShowTimedAlert("Terdapat Kesalahan [Token-Cust]:" & ex.Message.ToString(), 10000)
        End Try
    End Function

    Private Async Function ReadTextByTagAsync2(MarketId As String, StatusMemo As MemoEdit) As Task(Of String)
        ' An empty MarketId shows a message box and returns before any config load or network
        ' call.
        If MarketId = String.Empty Then
            XtraMessageBox.Show("Market Id belum di definisikan", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return String.Empty
        End If
        Try
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            Await SetEnabledAsync(True)

            Using Client As HttpClient = New HttpClient()
                Using Request = New HttpRequestMessage(HttpMethod.Get, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & "/outlet/account-balance")
                    Request.Headers.Add("Cache-Control", "no-cache")
                    Request.Headers.Add("Accept", "application/json")
                    ' The market id goes in a header rather than in the URL.
                    Request.Headers.Add("X-Market-Id", MarketId)
                    Request.Headers.Add("Authorization", "Bearer " & CachedConfig.Mellon.POS_TokenAccessCustomer)
                    Using Response As HttpResponseMessage = Await Client.SendAsync(Request)
                        Try
                            Response.EnsureSuccessStatusCode()
                        Catch StatusError As Exception
                            If Not StatusMemo Is Nothing Then StatusMemo.Text = Response.StatusCode.ToString()
                        End Try

                        Dim LastError As Exception = Nothing
                        Dim ResponseText As String = String.Empty
                        Try
                            ResponseText = Await Response.Content.ReadAsStringAsync()
                            If Not StatusMemo Is Nothing Then StatusMemo.Text = ResponseText
                            execPayloadPage = JsonConvert.DeserializeObject(Of TerminalPage)(ResponseText, JsonSettings)
                            Dim ResultIds As String = String.Empty
                            ' The loop adds a trailing comma after each Id, so Ids 5 and 9 build
                            ' "5,9,", and the next step trims this to "5,9". An empty results list
                            ' returns an empty string.
                            For n As Integer = 0 To execPayloadPage.results.Count - 1
                                ResultIds &= execPayloadPage.results(n).Id & ","
                            Next
                            ' Trims only the final comma.
                            If ResultIds.Length > 0 Then ResultIds = ResultIds.Substring(0, ResultIds.Length - 1)
                            Return ResultIds
                        Catch ReadError As Exception
                            LastError = ReadError
                        End Try
                        If LastError IsNot Nothing Then
                            GridHelper.ShowErrorAlert("Terdapat Kesalahan Response Server:" & LastError.ToString, 5000)
                        End If
                    End Using
                End Using
            End Using
            Return String.Empty
        Catch OuterError As Exception
            GridHelper.ShowTimedAlert("Koneski Pihak Mellon POS Bermasalah:" & OuterError.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function
End Module
