' Fetches paged transaction records from a POS web endpoint over HTTP and returns them either as a
' typed DataTable or as a list. It also merges two lookups of a single transaction into one
' combined result. ExportTableAsync and GetRecordListByIdAsync follow the same path: show a wait
' form, load the provider's cached config if it is missing, await a provider-specific async call,
' and then send GET requests. Each page's next URL drives the following request, and its results
' are appended until next is empty. Failures surface as timed alerts or memo text and end in a
' Nothing return, and each of these two methods closes the wait form in its outer Finally.
Imports System.Net.Http
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors

Partial Module PaymentGateway2

    ''' <summary>
    ''' PaymentType is compared with two fixed strings to choose which CachedConfig section supplies
    ''' the endpoint and token. The built table is returned, or Nothing if any exception is caught
    ''' at either level.
    ''' </summary>
    Public Async Function ExportTableAsync(ByVal PaymentType As String, ByVal Query As PosSettings2, ByVal ResultMemo As MemoEdit, ByVal ErrorMemo As MemoEdit) As Task(Of DataTable)

        Try

            ' The wait form is shown first and closed in the outer Finally, so it closes on every
            ' exit, including the returns inside the nested Try.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' The config load and the awaited call must finish before NextUrl is built below,
            ' because the URL and the token are both read from the CachedConfig section chosen
            ' here.
            If PaymentType = CallerVerifier.GetString2(-1144014419) Then
                If CachedConfig.Mellon Is Nothing Then LoadConfig()
                Await SetEnabledAsync(True)
            ElseIf PaymentType = CallerVerifier.GetString2(-1144014408) Then
                If CachedConfig.EPay Is Nothing Then LoadConfig()
                Await SetActiveAsync(True)
            End If

            Dim ResponseBody As String = String.Empty
            Dim Transactions As New List(Of TransactionResult)
            Dim NextUrl As String = String.Empty

            If PaymentType = CallerVerifier.GetString2(-1144014419) Then
                ' The endpoint passes through TrimTrailingSeparator before the version and the
                ' fixed path are appended. The other branch appends the same path without any
                ' version.
                NextUrl = TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144014411)
            ElseIf PaymentType = CallerVerifier.GetString2(-1144014408) Then
                NextUrl = TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144014411)
            End If

            Dim Filter As PagedResult

            ' Each pass requests NextUrl, which after the first page is the previous page's next
            ' value. Filter is reset to Nothing at the start of each pass so a parsed page never
            ' carries over into a failed one.
            Do
                Filter = Nothing
                ' A new HttpClient is created for each page and disposed by the Using block once
                ' that page is read.
                Using Client = New HttpClient()
                    Dim request = New HttpRequestMessage(HttpMethod.Get, NextUrl)
                    request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    ' This extra header is sent only for the second provider type.
                    If PaymentType = CallerVerifier.GetString2(-1144014408) Then request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                    request.Headers.Add(CallerVerifier.GetString2(-1144017834), Query.POS_1155_ApiKey)
                    ' This header is added through a late-bound CallByName call on
                    ' request.Headers. Its value is a fixed prefix followed by the access token of
                    ' the provider matching PaymentType. IIf evaluates both of its arguments
                    ' before choosing, so both config sections are read here.
                    CallByName(request.Headers, CallerVerifier.GetString2(-1144014439), CallType.Method, CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & IIf(PaymentType = CallerVerifier.GetString2(-1144014419), CachedConfig.Mellon.POS_TokenAccessCustomer, CachedConfig.EPay.POS_TokenAccessCustomer))

                    ' SendAsync sits outside the inner Try, so a network failure skips the
                    ' ErrorMemo handling and goes straight to the outer Catch.
                    Using Response = Await Client.SendAsync(request)

                        Try
                            ' A non-success status throws into the catch below. That catch only
                            ' writes the status code into ErrorMemo when a memo was supplied.
                            Response.EnsureSuccessStatusCode()

                            ResponseBody = Await Response.Content.ReadAsStringAsync()
                            ' JsonSettings is shared module state. When deserialization yields
                            ' Nothing, no results are added and NextUrl is left unchanged.
                            Filter = JsonConvert.DeserializeObject(Of PagedResult)(ResponseBody, JsonSettings)

                            If Filter IsNot Nothing Then
                                ' Results accumulate in page order, and that order later sets the
                                ' row numbers.
                                Transactions.AddRange(Filter.results)
                                NextUrl = Filter.next
                            End If

                        Catch LoadError As Exception
                            If ErrorMemo IsNot Nothing Then ErrorMemo.Text = Response.StatusCode.ToString()
                        End Try
                    End Using
                End Using

            Loop While Filter.next <> String.Empty

            Try

                If Transactions IsNot Nothing Then

                    ' Rows are filled by column name, so any column renamed here must also be
                    ' renamed in the row loop below.
                    Dim Table As New DataTable()
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014441), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014494), -1, False, 0, False)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014468), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014518), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014528), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014512), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014556), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014537), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014585), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014569), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014086), -1, False, 0, False)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014140), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014122), -1, False, 0, False)
                    DataAccess.AddBoolColumn(Table, CallerVerifier.GetString2(-1144014172), False, -1, False)
                    DataAccess.AddBoolColumn(Table, CallerVerifier.GetString2(-1144014155), False, -1, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014208), -1, False, 0, False)
                    DataAccess.AddIntColumn(Table, CallerVerifier.GetString2(-1144014179), -1, False, 0, False)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014237), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014212), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014262), False, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014245), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014295), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014286), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144014310), True, 0, String.Empty, String.Empty, -1)
                    DataAccess.AddStringColumn(Table, CallerVerifier.GetString2(-1144013844), True, 0, String.Empty, String.Empty, -1)

                    ' The first column holds Index + 1, so rows are numbered from 1. For example,
                    ' pages of 2 and 1 transactions give rows 1, 2 and 3.
                    For Index As Integer = 0 To Transactions.Count - 1
                        Dim item As TransactionResult = Transactions(Index)
                        Dim Row As DataRow = Table.NewRow()
                        Row(CallerVerifier.GetString2(-1144101327)) = Index + 1
                        Row(CallerVerifier.GetString2(-1144014441)) = item.id
                        Row(CallerVerifier.GetString2(-1144014494)) = item.TxnType
                        Row(CallerVerifier.GetString2(-1144014468)) = item.TID
                        Row(CallerVerifier.GetString2(-1144014518)) = item.MID
                        Row(CallerVerifier.GetString2(-1144014528)) = item.Timestamp
                        Row(CallerVerifier.GetString2(-1144014512)) = item.VoidTimestamp
                        ' Amount fields pass through AppHelper.ParseIntOrZero before being stored
                        ' in int columns, while the other fields are assigned as they come.
                        Row(CallerVerifier.GetString2(-1144014556)) = AppHelper.ParseIntOrZero(item.Amount)
                        Row(CallerVerifier.GetString2(-1144014537)) = AppHelper.ParseIntOrZero(item.DccAmount)
                        Row(CallerVerifier.GetString2(-1144014585)) = AppHelper.ParseIntOrZero(item.TipAmount)
                        Row(CallerVerifier.GetString2(-1144014569)) = AppHelper.ParseIntOrZero(item.CashbackAmount)
                        Row(CallerVerifier.GetString2(-1144014086)) = AppHelper.ParseIntOrZero(item.LoyaltyRedemptionAmount)
                        Row(CallerVerifier.GetString2(-1144014140)) = item.CardPAN
                        Row(CallerVerifier.GetString2(-1144014122)) = item.Instalments
                        Row(CallerVerifier.GetString2(-1144014172)) = item.Approved
                        Row(CallerVerifier.GetString2(-1144014155)) = item.Voided
                        Row(CallerVerifier.GetString2(-1144014208)) = item.STAN
                        Row(CallerVerifier.GetString2(-1144014179)) = item.BatchNumber
                        Row(CallerVerifier.GetString2(-1144014237)) = item.Acquirer
                        Row(CallerVerifier.GetString2(-1144014212)) = item.RRN
                        Row(CallerVerifier.GetString2(-1144014262)) = item.AuthCode
                        Row(CallerVerifier.GetString2(-1144014245)) = item.OriginalRRN
                        Row(CallerVerifier.GetString2(-1144014295)) = item.OriginalAuthCode
                        Row(CallerVerifier.GetString2(-1144014286)) = item.CustomerReference
                        Table.Rows.Add(Row)
                    Next

                    Return Table

                End If

                Return Nothing

            Catch PageError As Exception
                ' This catch covers only table building. It shows the message for the given
                ' duration and returns Nothing rather than a partially filled table.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & PageError.Message.ToString(), 10000)
                Return Nothing
            End Try

        Catch OuterError As Exception
            ' This catch receives failures from the wait form, the config loading, the awaited
            ' provider calls and SendAsync.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & OuterError.Message.ToString(), 10000)
            Return Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Two lookups run in sequence with the same id and key. The second runs only when the first
    ''' returns a value, and each missing result shows its own alert and returns Nothing.
    ''' </summary>
    Public Async Function GetTransactionByKeyAsync(ByVal TransactionId2 As String, ByVal AccessKey As String) As Task(Of TransactionResult2)

        Try

            Dim Transaction3 As TransactionResult = Nothing
            Transaction3 = Await GetRecordAsync2(TransactionId2, AccessKey)

            If Transaction3 Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014765), 10000)
                Return Nothing
            End If

            Dim Summary As ResultItem = Nothing
            Summary = Await GetRecordAsync3(TransactionId2, AccessKey)

            If Summary Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014828), 10000)
                Return Nothing
            End If

            ' Every scalar field is copied from Summary. Only the nested Transaction property
            ' comes from the first lookup.
            Dim result As New TransactionResult2()
            result.id = Summary.id
            result.Status = Summary.Status
            result.Result = Summary.Result
            result.TxnType = Summary.TxnType
            result.Void = Summary.Void
            result.Instalments = Summary.Instalments
            result.Amount = Summary.Amount
            result.TipAmount = Summary.TipAmount
            result.Terminal = Summary.Terminal
            result.CustomerReference = Summary.CustomerReference
            result.TransactionId = Summary.TransactionId
            result.Transaction = Transaction3

            Return result

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' This variant always uses the Nexi config section, takes the API key from the caller and
    ''' appends QueryString unchanged after a fixed path.
    ''' </summary>
    Public Async Function GetRecordListByIdAsync(ByVal PaymentType As String, ByVal ApiKey As String, ByVal QueryString As String) As Task(Of List(Of TransactionResult))

        Try

            ' In Visual Basic, comparing Nothing to String.Empty with = yields True, so a Nothing
            ' key is also rejected here, before any request is sent.
            If ApiKey = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014673), 10000)
                Return Nothing
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' The config is loaded only when the Nexi section is missing. It must be present
            ' before RefreshCustomerTokenAsync and the URL building below, which read it.
            If CachedConfig.Nexi Is Nothing Then LoadConfig()
            Await RefreshCustomerTokenAsync(True)

            Dim ResponseBody As String = String.Empty
            Dim Transactions As New List(Of TransactionResult)
            Dim NextUrl As String = String.Empty
            ' QueryString is concatenated as given, so any separators or encoding must already be
            ' part of the value passed in.
            NextUrl = TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144014690) & QueryString

            Dim Page As PagedResult

            Do
                ' Page is cleared on each pass so that a failed request leaves it Nothing, which
                ' the check after the Using blocks depends on.
                Page = Nothing
                Using Client = New HttpClient()
                    Dim request = New HttpRequestMessage(HttpMethod.Get, NextUrl)
                    request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    request.Headers.Add(CallerVerifier.GetString2(-1144017834), ApiKey)
                    ' The token header is added directly here, rather than through CallByName,
                    ' using the Nexi access token.
                    request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Nexi.POS_TokenAccessCustomer)

                    Using Response = Await Client.SendAsync(request)

                        Try
                            Response.EnsureSuccessStatusCode()

                            ResponseBody = Await Response.Content.ReadAsStringAsync()
                            Page = JsonConvert.DeserializeObject(Of PagedResult)(ResponseBody, JsonSettings)

                            If Page IsNot Nothing Then
                                Transactions.AddRange(Page.results)
                                NextUrl = Page.next
                            End If

                        Catch ex As Exception
                            ' Page is still Nothing, so the method returns Nothing below.
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144014751) & ex.Message.ToString(), 10000)
                        End Try
                    End Using
                End Using
                ' A single failed page discards every page already collected and returns Nothing,
                ' so callers never receive a partial list.
                If Page Is Nothing Then Return Nothing

            Loop While Page.next <> String.Empty

            ' The combined list spans all pages. For example, pages of 50, 50 and 12 results give
            ' 112 items in page order.
            Return Transactions

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' A plain data holder with an id string, two integer codes and a terminal string. It has no
    ''' behavior of its own.
    ''' </summary>
    Public Class ApiResponseData
        Public Property _id As String
        Public Property Status As Integer
        Public Property Result As Integer
        Public Property Terminal As String
    End Class

End Module
