' Calls a POS cloud HTTP API to exchange a refresh token for an access token, post a payment
' request, page through a terminal list and fetch the first result for a reference. Each function
' first loads the relevant provider section of CachedConfig if it is missing. It then builds a
' request on that section's POS_Endpoint with the trailing separator trimmed, sends it on a new
' HttpClient and parses the JSON reply with Newtonsoft.Json. Failures do not propagate: callers
' get Nothing or a failed OperationResult2, and details go to a MemoEdit or a GridHelper alert.
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Module PaymentGateway2

#Region "POS cloud"

    ''' <summary>
    ''' Returns the access field of the parsed TokenResponse, or Nothing. A reply body that does not
    ''' parse, including a literal null, fails inside the inner Try and gives Nothing without an
    ''' alert.
    ''' </summary>
    Friend Async Function Mellon_S2S_Token(RefreshToken As String, ResultMemo As MemoEdit) As Task(Of String)
        Try
            ' If LoadConfig still leaves Mellon unset, reading POS_Endpoint throws and the outer
            ' Catch shows the alert.
            If CachedConfig.Mellon Is Nothing Then LoadConfig()

            Dim client As New System.Net.Http.HttpClient()

            Dim request As New System.Net.Http.HttpRequestMessage(System.Net.Http.HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & "/api/v1/authentication")

            request.Headers.Add("Accept", "application/json")
            request.Headers.Add("X-Api-Key", "YOUR_API_KEY")

            Dim json As New RefreshRequest
            json.refresh = RefreshToken

            Dim json_request As String = JsonConvert.SerializeObject(json, JsonSettings)

            ' A Nothing encoding makes StringContent fall back to UTF-8, so the body matches what
            ' ProcessRequestByKeyAsync sends.
            Dim content As New System.Net.Http.StringContent(json_request, Nothing, "application/json")
            request.Content = content
            Dim suasuersp As Net.Http.HttpResponseMessage = Await client.SendAsync(request)

            ' A non-success status is deliberately not fatal. The memo shows the status code
            ' briefly, then the body read below overwrites it, so error bodies from the server
            ' still reach the user.
            Try
                suasuersp.EnsureSuccessStatusCode()
            Catch ex As Exception
                If ResultMemo IsNot Nothing Then ResultMemo.Text = suasuersp.StatusCode.ToString()
            End Try

            Dim reponse As String = String.Empty
            Try
                reponse = Await suasuersp.Content.ReadAsStringAsync()
                If ResultMemo IsNot Nothing Then ResultMemo.Text = reponse

                Dim RefreshResult As TokenResponse = JsonConvert.DeserializeObject(Of TokenResponse)(reponse, JsonSettings)
                Return RefreshResult.access
            Catch ex As Exception
                Return Nothing
            End Try
        Catch ex As Exception
            ' Reached for configuration or transport failures such as an unreachable endpoint,
            ' before any response exists.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Posts the Credentials object serialized as-is and returns the parsed PaymentResponse, or
    ''' Nothing on any failure.
    ''' </summary>
    Friend Async Function ProcessRequestByKeyAsync(RequestData As Credentials, ResultMemo As MemoEdit) As Task(Of PaymentResponse)
        Try
            If CachedConfig.EPay Is Nothing Then LoadConfig()

            Dim client As New System.Net.Http.HttpClient()

            Dim request As New System.Net.Http.HttpRequestMessage(System.Net.Http.HttpMethod.Post, TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144028770))

            request.Headers.Add(CallerVerifier.GetString2(-1144006048), "application/json")
            request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))

            Dim json_request As String = JsonConvert.SerializeObject(RequestData, JsonSettings)

            Dim content As New System.Net.Http.StringContent(json_request, System.Text.Encoding.UTF8, "application/json")
            request.Content = content
            Dim suasuersp As Net.Http.HttpResponseMessage = Await client.SendAsync(request)

            Try
                suasuersp.EnsureSuccessStatusCode()
            Catch ex As Exception
                ' Same pattern as the token call: the status code is shown, then replaced by the
                ' body, which is still parsed.
                If ResultMemo IsNot Nothing Then ResultMemo.Text = suasuersp.StatusCode.ToString()
            End Try

            Dim reponse As String = String.Empty
            Try
                reponse = Await suasuersp.Content.ReadAsStringAsync()
                If ResultMemo IsNot Nothing Then ResultMemo.Text = reponse

                ' The module-level LastPaymentResponse is only overwritten when deserialization
                ' succeeds. If parsing throws, it keeps the previous call's value while this call
                ' returns Nothing.
                LastPaymentResponse = JsonConvert.DeserializeObject(Of PaymentResponse)(reponse, JsonSettings)
                Return LastPaymentResponse
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
                Return Nothing
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Collects every page of terminals into one DataTable with Id and TerminalID columns, keyed on
    ''' Id, and wraps it in an OperationResult2.
    ''' </summary>
    Friend Async Function EPay_Terminal_List(CustomerToken As String) As Task(Of OperationResult2)
        Dim result As New OperationResult2

        ' In Visual Basic a Nothing string also equals String.Empty, so a missing token takes this
        ' path too. No request is made and a failed result returns at once.
        If CustomerToken = String.Empty Then
            result.SetSuccess(False)
            result.SetMessage(String.Empty)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144014673), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return result
        End If

        Try
            If CachedConfig.EPay Is Nothing Then LoadConfig()

            ' Awaited before the first page request, so it completes before any paging starts.
            Await SetActiveAsync(True)

            Dim lastError As Exception = Nothing
            Dim reponse As String = String.Empty
            Dim results As New List(Of ResultItem2)
            Dim url As String = TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144017801)
            Dim page As TerminalPage

            ' Each pass appends one page's results and then requests the next link. Paging stops
            ' when the server returns an empty next link or a page cannot be read.
            Do
                ' Each page gets its own client, request and response, all disposed before the
                ' next pass.
                Using client As New System.Net.Http.HttpClient()

                    Using request As New System.Net.Http.HttpRequestMessage(System.Net.Http.HttpMethod.Get, url)

                        request.Headers.Add("Accept", "application/json")
                        request.Headers.Add(CallerVerifier.GetString2(-1144017834), CustomerToken)
                        request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                        request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)

                        Using suasuersp As Net.Http.HttpResponseMessage = Await client.SendAsync(request)

                            Try
                                suasuersp.EnsureSuccessStatusCode()
                                reponse = Await suasuersp.Content.ReadAsStringAsync()

                                ' A body that deserializes to Nothing records the status code as
                                ' the failure. Page is then Nothing, so the loop condition ends
                                ' paging.
                                page = JsonConvert.DeserializeObject(Of TerminalPage)(reponse, JsonSettings)
                                If page IsNot Nothing Then
                                    ' If a page has no results list, AddRange throws, the Catch
                                    ' sets page to Nothing and the whole listing fails. Items
                                    ' gathered from earlier pages are discarded.
                                    results.AddRange(page.results)
                                    url = page.next
                                Else
                                    result.SetSuccess(False)
                                    result.SetMessage(suasuersp.StatusCode.ToString())
                                End If
                            Catch ex As Exception
                                ' Clearing page here is what stops the Do loop after a non-success
                                ' status or a read failure.
                                page = Nothing
                                result.SetSuccess(False)
                                result.SetMessage(suasuersp.StatusCode.ToString())
                            End Try
                        End Using
                    End Using
                End Using
            Loop While page IsNot Nothing AndAlso page.next <> String.Empty

            ' The result already carries the failing page's status code as its message.
            If page Is Nothing Then Return result

            Try
                Dim table As New DataTable(CallerVerifier.GetString2(-1144099859))

                Dim idColumn As New DataColumn(CallerVerifier.GetString2(-1144101327))
                idColumn.DataType = Type.GetType(CallerVerifier.GetString2(-1144074090))
                Dim terminalColumn As New DataColumn(CallerVerifier.GetString2(-1144009377))
                terminalColumn.DataType = Type.GetType(CallerVerifier.GetString2(-1144074090))

                table.Columns.Add(idColumn)
                table.Columns.Add(terminalColumn)
                ' Because Id is the primary key, a duplicate Id across pages makes Rows.Add throw.
                ' For example, page one and page two both list Id 7. The Catch then turns the
                ' whole result into a failure carrying the constraint message.
                table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1144101327))}

                For i As Integer = 0 To results.Count - 1
                    Dim row As DataRow = table.NewRow()
                    row(CallerVerifier.GetString2(-1144101327)) = results(i).Id
                    row(CallerVerifier.GetString2(-1144009377)) = results(i).TerminalID
                    table.Rows.Add(row)
                Next

                result.SetRecordTable(table)
                result.SetSuccess(True)
                ' The raw JSON is the re-serialized last page only. With two pages, RawJson holds
                ' page two while the table holds rows from both.
                reponse = JsonConvert.SerializeObject(page, JsonSettings)
                result.SetRawJson(reponse)
                Return result
            Catch ex As Exception
                lastError = ex
                result.SetSuccess(False)
                result.SetMessage(ex.Message.ToString())
            End Try

            If reponse Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) & lastError.ToString(), 5000)
                result.SetSuccess(False)
                result.SetMessage(CallerVerifier.GetString2(-1144005634) & lastError.ToString())
            End If

            Return result
        Catch ex As Exception
            ' Covers config loading, SetActiveAsync and transport exceptions. The failure is
            ' reported both in the result and in a timed alert.
            result.SetSuccess(False)
            result.SetMessage(ex.Message.ToString())
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144009426) & ex.Message.ToString(), 10000)
            Return result
        End Try
    End Function

    ''' <summary>
    ''' Looks up a reference and returns the first ResultItem from a PagedResponse. It returns
    ''' Nothing when the token is empty, the count is zero or any step fails.
    ''' </summary>
    Friend Async Function Nexi_Get_First_Result(Reference As String, CustomerToken As String) As Task(Of ResultItem)
        Try
            If CustomerToken = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            If CachedConfig.Nexi Is Nothing Then LoadConfig()

            ' The wait form opens after the token check, and the Finally closes it on every exit
            ' path from here.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' Awaited before the request is built. The header below still uses the CustomerToken
            ' argument as it was passed in.
            Await RefreshCustomerTokenAsync(True)

            Dim client As New System.Net.Http.HttpClient()

            ' The Reference is concatenated directly onto the path, so it must already be in
            ' URL-safe form.
            Dim request As New System.Net.Http.HttpRequestMessage(System.Net.Http.HttpMethod.Get, TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144014728) & Reference)

            request.Headers.Add("Accept", "application/json")
            request.Headers.Add("X-Api-Key", "YOUR_API_KEY")
            request.Headers.Add(CallerVerifier.GetString2(-1144017834), CustomerToken)
            request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Nexi.POS_TokenAccessCustomer)

            Dim suasuersp As Net.Http.HttpResponseMessage = Await client.SendAsync(request)
            ' Unlike the other calls, a non-success status is not caught locally. The exception
            ' goes to the outer Catch, which shows its alert and returns Nothing.
            suasuersp.EnsureSuccessStatusCode()

            Dim reponse As String = String.Empty
            Try
                reponse = Await suasuersp.Content.ReadAsStringAsync()

                ' Parsed without JsonSettings. A Nothing page throws on count and is handled by
                ' the inner Catch with its own alert text.
                Dim page As PagedResponse = JsonConvert.DeserializeObject(Of PagedResponse)(reponse)
                ' When count is positive the first entry is returned, for example count 3 returns
                ' results(0). Count 0 returns Nothing without an alert.
                If page.count > 0 Then
                    Return page.results(0)
                End If
                Return Nothing
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString(), 10000)
                Return Nothing
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

#End Region

End Module
