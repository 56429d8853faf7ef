Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports RestSharp

''' <summary>
''' Async Sub handlers give control back to the message loop at each Await, so the form stays
''' responsive and another handler can run and change shared PaymentGateway2 state before the first
''' one resumes.
''' </summary>
Public NotInheritable Class PosTestForm
    ''' <summary>
    ''' Scratch holder for JSON text: SendPostButton_Click stores the serialized request here, and
    ''' ParseResponseButton_Click stores the reserialized reply when its status is not 200; each
    ''' call overwrites it.
    ''' </summary>
    Dim strURL As String = String.Empty
    Dim strBasUrl As String = CallerVerifier.GetString2(-1142086421)
    Dim strContentType As String = CallerVerifier.GetString2(-1142086410)
    Dim strPGSQLSelectOne As String = CallerVerifier.GetString2(-1144135603)
    Dim strOptions As String = CallerVerifier.GetString2(-1142086410)
    ''' <summary>
    ''' Guard value for SendPostButton and RestPostButton: while it equals String.Empty, both show
    ''' an error alert and return before building a request; otherwise it is inserted into their URL
    ''' between two fixed strings.
    ''' </summary>
    Dim strContentToSendMust As String = String.Empty

    ''' <summary>
    ''' Both steps work on the same fixed content string and need no network or config.
    ''' </summary>
    Private Sub LoadTextButton_Click(sender As Object, e As EventArgs) Handles LoadTextButton.Click
        Dim content As String = CallerVerifier.GetString2(-1142085889)
        OutputMemo.Text = CStr(PaymentGateway2.ViewContent(content))
        ' This assignment replaces whatever ViewContent wrote, so the memo ends up showing the
        ' content decoded from Base64 as UTF-8 text.
        OutputMemo.Text = AppHelper.DecodeBase64Utf8(content)
    End Sub

    Private Sub SampleButton_Click(sender As Object, e As EventArgs) Handles SampleButton.Click
    End Sub

    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
    End Sub

    ''' <summary>
    ''' Fetches the terminal list with a GET to POS_Endpoint plus a fixed path, stores the parsed
    ''' page in PaymentGateway2.TerminalResponse and leaves SelectedTerminal on its last entry.
    ''' Unlike the other POS handlers, it does not put ApiPrefix in the URL.
    ''' </summary>
    Private Async Sub ResultsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResultsButton.Click
        Try
            ' Config is loaded only when it or Mellon is Nothing. Later clicks reuse CachedConfig.
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing Then PaymentGateway2.LoadConfig()
            ' A new HttpClient is created per click and disposed at the end of the Using block,
            ' after the response has been read.
            Using client As HttpClient = New HttpClient()
                Dim request = New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + CallerVerifier.GetString2(-1144017801))
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                ' A header with an empty value; the same header name is added to every POS request
                ' in this form.
                request.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
                request.Headers.Add(CallerVerifier.GetString2(-1144063519), CallerVerifier.GetString2(-1142087665))
                ' The token header is a fixed prefix followed by the cached
                ' POS_TokenAccessCustomer. Because CachedConfig is reused, a changed token is only
                ' picked up after LoadConfig runs again.
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                ' An empty body is attached so the GET still carries a content type from the third
                ' argument; passing Nothing as the encoding makes StringContent use UTF-8 and add
                ' it as the charset.
                Dim requestContent = New StringContent(String.Empty, Nothing, CallerVerifier.GetString2(-1144135655))
                request.Content = requestContent
                ' In a WinForms handler the Await resumes on the UI thread, so the later
                ' OutputMemo writes happen on the thread that owns the control.
                Using response = Await client.SendAsync(request)
                    Try
                        ' A failure status does not stop the handler: only the status enum name
                        ' (for example NotFound for 404) goes into OutputMemo. The body is still
                        ' read and parsed, and any exception from that reaches the alert below.
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        OutputMemo.Text = response.StatusCode.ToString()
                    End Try
                    ' Exceptions from reading or parsing are kept here and shown after the inner
                    ' Try with the full exception text. Failures in SendAsync skip this block and
                    ' go to the outer Catch.
                    Dim myException As Exception = Nothing
                    Dim myResponse As String = String.Empty
                    Try
                        myResponse = Await response.Content.ReadAsStringAsync()
                        PaymentGateway2.TerminalResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.TerminalPage)(myResponse)
                        ' After the loop, SelectedTerminal holds the last entry of results. An
                        ' empty list leaves it unchanged, and a results value of Nothing makes
                        ' Count throw into the local Catch.
                        For c = 0 To PaymentGateway2.TerminalResponse.results.Count - 1
                            PaymentGateway2.SelectedTerminal = PaymentGateway2.TerminalResponse.results(c)
                        Next
                    Catch ex As Exception
                        myException = ex
                    End Try
                    ' Uses myException.ToString(), so the alert includes the exception type and
                    ' stack trace, not just the message.
                    If myException IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) + myException.ToString(), 5000)
                End Using
            End Using
        Catch ex As Exception
            ' Reached for failures outside the parse block, such as LoadConfig, Headers.Add
            ' rejecting a name or value, or SendAsync failing; only ex.Message is shown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Posts a fixed test sale, built in PaymentGateway2.CurrentRequest, to POS_Endpoint +
    ''' ApiPrefix + a fixed path + strContentToSendMust + a fixed suffix. It shows the raw reply in
    ''' OutputMemo and keeps the parsed reply in PaymentGateway2.LastResponse.
    ''' </summary>
    Private Async Sub SendPostButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendPostButton.Click
        Try
            ' Unlike ResultsButton, config is also reloaded when POS_Endpoint alone is Nothing.
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            ' This is awaited before the guard below, so it runs even when the handler then exits
            ' because the content is empty.
            Await PaymentGateway2.SetEnabledAsync(False)
            If strContentToSendMust = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144013212), 5000)
                Exit Sub
            End If
            Using client As HttpClient = New HttpClient()
                ' The URL is plain concatenation, so each piece must carry its own slashes, and
                ' strContentToSendMust goes in without escaping.
                Dim request = New HttpRequestMessage(HttpMethod.Post, PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + PaymentGateway2.ApiPrefix + CallerVerifier.GetString2(-1144017801) + strContentToSendMust + CallerVerifier.GetString2(-1144017850))
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                request.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
                ' These assignments change the shared CurrentRequest object: TxnType 0, Amount
                ' 102, a fixed reference and Timeout 180. Any later serialization of it starts
                ' from these values until something overwrites them.
                PaymentGateway2.CurrentRequest.TxnType = 0
                PaymentGateway2.CurrentRequest.Amount = 102
                PaymentGateway2.CurrentRequest.CustomerReference = CallerVerifier.GetString2(-1142087324)
                PaymentGateway2.CurrentRequest.Timeout = 180
                ' Serialized with ApiClient.JsonSettings; the same text becomes the request body
                ' and stays in strURL.
                strURL = Newtonsoft.Json.JsonConvert.SerializeObject(PaymentGateway2.CurrentRequest, ApiClient.JsonSettings)
                ' The body's media type is the same fixed string used as the value of the first
                ' header above.
                Dim requestContent = New StringContent(strURL, Nothing, CallerVerifier.GetString2(-1144069704))
                request.Content = requestContent
                Using response = Await client.SendAsync(request)
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        OutputMemo.Text = response.StatusCode.ToString()
                    End Try
                    Dim myException As Exception = Nothing
                    Dim myResponse As String = String.Empty
                    Try
                        myResponse = Await response.Content.ReadAsStringAsync()
                        Dim resultText As String = String.Empty
                        ' The raw body is shown before parsing, so it stays visible even if
                        ' deserialization fails.
                        OutputMemo.Text = myResponse
                        PaymentGateway2.LastResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(myResponse)
                        ' GetShipmentLabel is called only when Status equals 3; for any other
                        ' status resultText stays empty.
                        If PaymentGateway2.LastResponse.Status = 3 Then
                            resultText = PaymentGateway2.GetShipmentLabel(PaymentGateway2.LastResponse.Result)
                        End If
                        ' An empty body deserializes to Nothing, so the Status check above throws,
                        ' and that exception is shown by the alert after the Try.
                        Console.WriteLine(PaymentGateway2.LastResponse.TransactionId)
                    Catch ex As Exception
                        myException = ex
                    End Try
                    If myException IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) + myException.ToString(), 5000)
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the given milliseconds to the base DateTime built on the next line: 86,400,000 moves it
    ''' forward exactly one day, and -1,000 moves it back one second. No time-zone conversion is
    ''' applied, the result's Kind is Unspecified, and a value outside DateTime's range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function UnixMillisToDateTime(ByVal unixTimeStamp As Double) As DateTime
        Dim result = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        result = result.AddMilliseconds(unixTimeStamp)
        Return result
    End Function

    ''' <summary>
    ''' Converts a fixed millisecond count through UnixMillisToDateTime and formats it with Visual
    ''' Basic's Format and a fixed format string. Any error, such as an invalid format, goes to the
    ''' timed alert.
    ''' </summary>
    Private Sub ServerTimeButton_Click(sender As Object, e As EventArgs) Handles ServerTimeButton.Click
        Try
            Dim dStartDate As Date = UnixMillisToDateTime(1722680387893)
            OutputMemo.Text = Format(dStartDate, CallerVerifier.GetString2(-1144020386))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the same kind of test sale as SendPostButton, but through RestSharp, with Amount 2,
    ''' Timeout 40 and a new random reference. The parsed reply is then shown as a labelled summary
    ''' in a text window.
    ''' </summary>
    Private Async Sub RestPostButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestPostButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            Await PaymentGateway2.SetEnabledAsync(False)
            If strContentToSendMust = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144013212), 5000)
                Exit Sub
            End If
            ' Default RestClientOptions set no base URL, so the RestRequest below carries the full
            ' absolute URL, built the same way as in SendPostButton.
            Dim options = New RestClientOptions()
            Dim client = New RestClient(options)
            Dim request = New RestRequest(PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + PaymentGateway2.ApiPrefix + CallerVerifier.GetString2(-1144017801) + strContentToSendMust + CallerVerifier.GetString2(-1144017850), RestSharp.Method.Post)
            request.AddHeader(CallerVerifier.GetString2(-1144017834), String.Empty)
            request.AddHeader(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1144013257))
            request.AddHeader(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
            Dim body As String = String.Empty
            PaymentGateway2.CurrentRequest.TxnType = 0
            PaymentGateway2.CurrentRequest.Amount = 2
            ' Each click gets a new value from GenerateRandomLetters(50, False), whereas
            ' SendPostButton uses a fixed reference string.
            PaymentGateway2.CurrentRequest.CustomerReference = AppHelper.GenerateRandomLetters(50, False)
            PaymentGateway2.CurrentRequest.Timeout = 40
            body = Newtonsoft.Json.JsonConvert.SerializeObject(PaymentGateway2.CurrentRequest, ApiClient.JsonSettings)
            ' AddStringBody with DataFormat.Json sends the already serialized text as is, with a
            ' JSON content type, so RestSharp does not serialize it again.
            request.AddStringBody(body, RestSharp.DataFormat.Json)
            Dim myResponse As String = String.Empty
            Try
                ' ExecutePostAsync reports HTTP errors through the response instead of throwing.
                ' If the transport fails, Content is Nothing, the memo is cleared and
                ' DeserializeObject throws ArgumentNullException, which the inner Catch reports.
                Dim response As RestResponse = Await client.ExecutePostAsync(request)
                OutputMemo.Text = response.Content
                PaymentGateway2.LastResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(response.Content)
                Dim resultText As String = PaymentGateway2.GetShipmentLabel(PaymentGateway2.LastResponse.Result)
                ' The summary has nine entries, each made of a fixed label, a value and the same
                ' separator string. Status and Result are shown through GetPaymentLabel and
                ' GetShipmentLabel rather than as raw numbers.
                Dim summary As String = CallerVerifier.GetString2(-1144028733) & PaymentGateway2.LastResponse.id & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144028714) & PaymentGateway2.GetPaymentLabel(PaymentGateway2.LastResponse.Status) & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144028749) & PaymentGateway2.GetShipmentLabel(PaymentGateway2.LastResponse.Result) & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1142087356) & PaymentGateway2.LastResponse.TxnType & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144010728) & CStr(PaymentGateway2.LastResponse.Amount) & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1142087415) & PaymentGateway2.LastResponse.Terminal & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144025728) & PaymentGateway2.LastResponse.CustomerReference & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144025357) & PaymentGateway2.LastResponse.Instalments & CallerVerifier.GetString2(-1144028711)
                summary = summary & CallerVerifier.GetString2(-1144025627) & PaymentGateway2.LastResponse.TransactionId & CallerVerifier.GetString2(-1144028711)
                FormLauncher.ShowTextWindow(summary, False, 890, 700, String.Empty)
            Catch ex As Exception
                ' This inner Catch uses a different alert prefix from the outer one, so a failure
                ' while handling the reply can be told apart from a setup failure.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144016612) + ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PosTestForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Fetches a page of transactions, copies each one into a row of a 25-column DataTable and
    ''' opens the table in a GridForm8.
    ''' </summary>
    Private Async Sub TransactionDetailButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TransactionDetailButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            ' The wait form is shown before the first Await and closed in the Finally, so it
            ' disappears on success and on every caught error alike.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' This handler passes True to SetEnabledAsync, where the POST handlers pass False.
            Await PaymentGateway2.SetEnabledAsync(True)
            Using client As HttpClient = New HttpClient()
                Dim restRequest = New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + PaymentGateway2.ApiPrefix + CallerVerifier.GetString2(-1144014411))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                Using response = Await client.SendAsync(restRequest)
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        OutputMemo.Text = response.StatusCode.ToString()
                    End Try
                    Dim myException As Exception = Nothing
                    Dim myResponse As String = String.Empty
                    Try
                        myResponse = Await response.Content.ReadAsStringAsync()
                        ' The body is parsed as PagedResult with TransactionResult items. A JSON
                        ' null body gives Nothing and skips the table, while a missing results
                        ' array makes Count throw into the Catch.
                        Dim devicesList = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PagedResult)(myResponse)
                        If Not devicesList Is Nothing Then
                            Dim strMark As String = CStr(devicesList.results.Count)
                            Dim dtTrans As DataTable = New DataTable
                            ' Columns are created by name, and every name used to fill rows below
                            ' must match one created here, because indexing a DataRow by an
                            ' unknown column name throws ArgumentException.
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014441), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014494), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014468), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014518), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014528), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014512), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014556), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014537), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014585), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014569), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014086), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014140), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014122), -1, False, 0, False)
                            DataAccess.AddBoolColumn(dtTrans, CallerVerifier.GetString2(-1144014172), False, -1, False)
                            DataAccess.AddBoolColumn(dtTrans, CallerVerifier.GetString2(-1144014155), False, -1, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014208), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014179), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014212), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014262), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014245), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014295), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014286), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014310), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144013844), True, 0, String.Empty, String.Empty, -1)
                            ' The row-number column gets i + 1, so the first result shows 1 and
                            ' the tenth shows 10; the other fields are copied one to one.
                            For i = 0 To devicesList.results.Count - 1
                                Dim rSarch As PaymentGateway2.TransactionResult = devicesList.results(i)
                                Dim dtRecord As DataRow = dtTrans.NewRow
                                dtRecord(CallerVerifier.GetString2(-1144101327)) = i + 1
                                dtRecord(CallerVerifier.GetString2(-1144014441)) = rSarch.id
                                dtRecord(CallerVerifier.GetString2(-1144014494)) = rSarch.TxnType
                                dtRecord(CallerVerifier.GetString2(-1144014468)) = rSarch.TID
                                dtRecord(CallerVerifier.GetString2(-1144014518)) = rSarch.MID
                                dtRecord(CallerVerifier.GetString2(-1144014528)) = rSarch.Timestamp
                                dtRecord(CallerVerifier.GetString2(-1144014512)) = rSarch.VoidTimestamp
                                ' Amount fields go through AppHelper.ParseIntOrZero before being
                                ' stored in the integer columns created above.
                                dtRecord(CallerVerifier.GetString2(-1144014556)) = AppHelper.ParseIntOrZero(rSarch.Amount)
                                dtRecord(CallerVerifier.GetString2(-1144014537)) = AppHelper.ParseIntOrZero(rSarch.DccAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014585)) = AppHelper.ParseIntOrZero(rSarch.TipAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014569)) = AppHelper.ParseIntOrZero(rSarch.CashbackAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014086)) = AppHelper.ParseIntOrZero(rSarch.LoyaltyRedemptionAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014140)) = rSarch.CardPAN
                                dtRecord(CallerVerifier.GetString2(-1144014122)) = rSarch.Instalments
                                dtRecord(CallerVerifier.GetString2(-1144014172)) = rSarch.Approved
                                dtRecord(CallerVerifier.GetString2(-1144014155)) = rSarch.Voided
                                dtRecord(CallerVerifier.GetString2(-1144014208)) = rSarch.STAN
                                dtRecord(CallerVerifier.GetString2(-1144014179)) = rSarch.BatchNumber
                                dtRecord(CallerVerifier.GetString2(-1144014212)) = rSarch.RRN
                                dtRecord(CallerVerifier.GetString2(-1144014262)) = rSarch.AuthCode
                                dtRecord(CallerVerifier.GetString2(-1144014245)) = rSarch.OriginalRRN
                                dtRecord(CallerVerifier.GetString2(-1144014295)) = rSarch.OriginalAuthCode
                                dtRecord(CallerVerifier.GetString2(-1144014286)) = rSarch.CustomerReference
                                dtTrans.Rows.Add(dtRecord)
                            Next
                            ' A new GridForm8 is built only when ActivateOwnedForm returns False
                            ' for this name; otherwise the table built above is not shown.
                            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) = False Then
                                ' The grid receives dtTrans as its last argument. Registering it
                                ' as an owned form means it is minimized and closed together with
                                ' this form.
                                Dim aid As GridForm8 = New GridForm8(String.Empty, CallerVerifier.GetString2(-1142076133), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, dtTrans)
                                Me.AddOwnedForm(aid)
                                aid.Show()
                            End If
                        End If
                    Catch ex As Exception
                        ' A failure here produces two alerts: this timed one with the message, and
                        ' after the Try an error alert with the full exception text.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
                        myException = ex
                    End Try
                    If myException IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) + myException.ToString, 5000)
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            ' CloseForm(False) runs whether the request succeeded or failed, matching the ShowForm
            ' call at the start.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as TransactionDetailButton, but for a report path: the reply is parsed as
    ''' PagedResponse with ResultItem entries into a 15-column table.
    ''' </summary>
    Private Async Sub SalesReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SalesReportButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Unlike TransactionDetailButton and HistoryButton, this handler passes False here.
            Await PaymentGateway2.SetEnabledAsync(False)
            Using client As HttpClient = New HttpClient()
                Dim restRequest = New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + PaymentGateway2.ApiPrefix + CallerVerifier.GetString2(-1144013834))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
                restRequest.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                Using response = Await client.SendAsync(restRequest)
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        OutputMemo.Text = response.StatusCode.ToString()
                    End Try
                    Dim myException As Exception = Nothing
                    Dim myResponse As String = String.Empty
                    Try
                        myResponse = Await response.Content.ReadAsStringAsync()
                        ' A JSON null body yields Nothing, and the table and grid are skipped
                        ' without any alert.
                        Dim reportList = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PagedResponse)(myResponse)
                        If Not reportList Is Nothing Then
                            Dim strMark As String = CStr(reportList.results.Count)
                            Dim dtTrans As DataTable = New DataTable
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014441), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144013860), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144013905), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014494), -1, False, 0, False)
                            DataAccess.AddBoolColumn(dtTrans, CallerVerifier.GetString2(-1144013894), False, -1, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014556), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014585), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144013897), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014122), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014286), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144013948), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1142087399), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1142086931), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144013931), True, 0, String.Empty, String.Empty, -1)
                            ' Status, Result, TxnType, CurrencyCode and Instalments are assigned
                            ' directly; the DataRow converts each value to its column type and
                            ' throws if it cannot.
                            For i = 0 To reportList.results.Count - 1
                                Dim rSarch As PaymentGateway2.ResultItem = reportList.results(i)
                                Dim dtRecord As DataRow = dtTrans.NewRow
                                dtRecord(CallerVerifier.GetString2(-1144101327)) = i + 1
                                dtRecord(CallerVerifier.GetString2(-1144014441)) = rSarch.id
                                dtRecord(CallerVerifier.GetString2(-1144013860)) = rSarch.Status
                                dtRecord(CallerVerifier.GetString2(-1144013905)) = rSarch.Result
                                dtRecord(CallerVerifier.GetString2(-1144014494)) = rSarch.TxnType
                                dtRecord(CallerVerifier.GetString2(-1144013894)) = rSarch.Void
                                dtRecord(CallerVerifier.GetString2(-1144014556)) = AppHelper.ParseIntOrZero(rSarch.Amount)
                                dtRecord(CallerVerifier.GetString2(-1144014585)) = AppHelper.ParseIntOrZero(rSarch.TipAmount)
                                dtRecord(CallerVerifier.GetString2(-1144013897)) = rSarch.CurrencyCode
                                dtRecord(CallerVerifier.GetString2(-1144014122)) = rSarch.Instalments
                                dtRecord(CallerVerifier.GetString2(-1144014286)) = rSarch.CustomerReference
                                dtRecord(CallerVerifier.GetString2(-1144013948)) = rSarch.Terminal
                                dtRecord(CallerVerifier.GetString2(-1144013931)) = rSarch.TransactionId
                                dtTrans.Rows.Add(dtRecord)
                            Next
                            ' The same owned-form name is checked as in TransactionDetailButton
                            ' and HistoryButton, so an open grid from any of the three keeps a new
                            ' one from opening.
                            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) = False Then
                                Dim aid As GridForm8 = New GridForm8(String.Empty, CallerVerifier.GetString2(-1142076919), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, dtTrans)
                                Me.AddOwnedForm(aid)
                                aid.Show()
                            End If
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
                        myException = ex
                    End Try
                    If myException IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) + myException.ToString, 5000)
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Sends two XML files and four form fields as multipart data to
    ''' InvoiceModels.Settings.ESKAP_One_Call_Send through RestSharp, shows the raw reply in
    ''' OutputMemo and parses it as ApiResponse2.
    ''' </summary>
    Private Async Sub EskapSendButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EskapSendButton.Click
        Try
            ' Settings come from a scalar database query only while ESKAP_One_Call_Send is
            ' Nothing; once that setting is set, later clicks of this handler and UploadButton
            ' skip the query.
            If InvoiceModels.Settings.ESKAP_One_Call_Send Is Nothing Then
                Dim settingsText As String = DataAccess.QueryScalarString(CallerVerifier.GetString2(-1144044017))
                InvoiceModels.LoadSettings(settingsText)
            End If
            Dim options = New RestClientOptions()
            Dim client = New RestClient(options)
            Dim request = New RestRequest(InvoiceModels.Settings.ESKAP_One_Call_Send, RestSharp.Method.Post)
            request.AddHeader(CallerVerifier.GetString2(-1144063519), InvoiceModels.Settings.ESKAP_Cookie)
            request.AddHeader(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1142086927))
            ' Forces a multipart body even when a request has only plain parameters; the attached
            ' files would also make it multipart.
            request.AlwaysMultipartFormData = True
            ' The third argument True tells RestSharp to encode the value.
            request.AddParameter(CallerVerifier.GetString2(-1144063492), InvoiceModels.Settings.ESKAP_Username_MePartner, True)
            request.AddParameter(CallerVerifier.GetString2(-1144063543), InvoiceModels.Settings.ESKAP_Password_MePartner, True)
            Dim firstFile As String = CallerVerifier.GetString2(-1142086945)
            Dim secondFile As String = CallerVerifier.GetString2(-1142087061)
            ' Each file is attached under its own form field name, from a fixed path, with an XML
            ' content type.
            request.AddFile(CallerVerifier.GetString2(-1142087134), firstFile, RestSharp.ContentType.Xml)
            request.AddFile(CallerVerifier.GetString2(-1142087119), secondFile, RestSharp.ContentType.Xml)
            request.AddParameter(CallerVerifier.GetString2(-1144063526), InvoiceModels.Settings.ESKAP_customers_id, True)
            request.AddParameter(CallerVerifier.GetString2(-1144063569), InvoiceModels.Settings.ESKAP_recipient_email, True)
            Dim responseText As String = String.Empty
            Try
                ' The reply content, which may be Nothing after a transport error, goes to both
                ' the memo and the parser below.
                Dim response As RestResponse = Await client.ExecuteAsync(request)
                responseText = response.Content
                OutputMemo.Text = responseText
            Catch ex As Exception
                OutputMemo.Text = CallerVerifier.GetString2(-1142087168) + ex.Message.ToString
            End Try
            ' An empty reply makes DeserializeObject return Nothing, so the status read on the
            ' next line throws. A reply of Nothing makes DeserializeObject itself throw
            ' ArgumentNullException. Both cases end in the outer Catch.
            Dim result As InvoiceModels.ApiResponse2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.ApiResponse2)(responseText)
            Dim status = result.status
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the same four fields and two files as EskapSendButton, but through HttpClient, to a
    ''' fixed URL instead of the configured one, with both files read fully into memory first.
    ''' </summary>
    Private Async Sub UploadButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UploadButton.Click
        Try
            ' The inner Catch handles every exception with the same alert as the outer one, so the
            ' outer Catch is reached only if that inner alert call itself throws.
            Try
                If InvoiceModels.Settings.ESKAP_One_Call_Send Is Nothing Then
                    Dim settingsText As String = DataAccess.QueryScalarString(CallerVerifier.GetString2(-1144044017))
                    InvoiceModels.LoadSettings(settingsText)
                End If
                Using client As HttpClient = New HttpClient()
                    ' Only the cookie header is added here; the content type comes from the
                    ' multipart content and its boundary.
                    Dim request = New HttpRequestMessage(HttpMethod.Post, CallerVerifier.GetString2(-1142086713))
                    request.Headers.Add(CallerVerifier.GetString2(-1144063519), InvoiceModels.Settings.ESKAP_Cookie)
                    ' The multipart boundary is a fixed string instead of a generated one, and it
                    ' must not occur inside any part's content.
                    Dim formContent = New MultipartFormDataContent(CallerVerifier.GetString2(-1142086761))
                    Dim firstFile As String = CallerVerifier.GetString2(-1142086945)
                    Dim secondFile As String = CallerVerifier.GetString2(-1142087061)
                    formContent.Add(New StringContent(InvoiceModels.Settings.ESKAP_Username_MePartner), CallerVerifier.GetString2(-1144063492))
                    formContent.Add(New StringContent(InvoiceModels.Settings.ESKAP_Password_MePartner), CallerVerifier.GetString2(-1144063543))
                    formContent.Add(New StringContent(InvoiceModels.Settings.ESKAP_customers_id), CallerVerifier.GetString2(-1144063526))
                    formContent.Add(New StringContent(InvoiceModels.Settings.ESKAP_recipient_email), CallerVerifier.GetString2(-1144063569))
                    ' ReadAllBytes loads each whole file into memory, and a missing path throws
                    ' FileNotFoundException before anything is sent.
                    Dim firstBytes As Byte() = System.IO.File.ReadAllBytes(firstFile)
                    Dim secondBytes As Byte() = System.IO.File.ReadAllBytes(secondFile)
                    ' Each file part uses the same string as both its form field name and its file
                    ' name.
                    formContent.Add(New StreamContent(New System.IO.MemoryStream(firstBytes)), CallerVerifier.GetString2(-1142087134), CallerVerifier.GetString2(-1142087134))
                    formContent.Add(New StreamContent(New System.IO.MemoryStream(secondBytes)), CallerVerifier.GetString2(-1142087119), CallerVerifier.GetString2(-1142087119))
                    request.Content = formContent
                    Using response = Await client.SendAsync(request)
                        Try
                            response.EnsureSuccessStatusCode()
                        Catch ex As Exception
                            OutputMemo.Text = response.StatusCode.ToString()
                        End Try
                        ' A failed read is ignored and leaves myResponse empty, which clears the
                        ' memo and makes the status read below throw into the alert.
                        Dim myResponse As String = String.Empty
                        Try
                            myResponse = Await response.Content.ReadAsStringAsync()
                        Catch ex As Exception
                        End Try
                        OutputMemo.Text = myResponse
                        ' As in EskapSendButton, the parsed status is read only into a local
                        ' variable.
                        Dim result As InvoiceModels.ApiResponse2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.ApiResponse2)(myResponse)
                        Dim status = result.status
                    End Using
                End Using
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the OutputMemo text three ways: as TransactionResult2 into the shared LastResponse,
    ''' as PagedResponse, and as ApiResponse2, the first two with PaymentGateway2.JsonSettings. An
    ''' exception in any step stops the rest and shows the alert.
    ''' </summary>
    Private Sub ParseResponseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ParseResponseButton.Click
        Try
            PaymentGateway2.LastResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(OutputMemo.Text, PaymentGateway2.JsonSettings)
            Dim dtObjectNew As PaymentGateway2.PagedResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PagedResponse)(OutputMemo.Text, PaymentGateway2.JsonSettings)
            Dim dtObjectn As InvoiceModels.ApiResponse2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.ApiResponse2)(OutputMemo.Text)
            ' A status other than 200 reserializes the object into strURL with
            ' ApiClient.JsonSettings. Status 200 reads the length of mark on the first Data item,
            ' which throws when Data is empty or Nothing or that mark is Nothing. An empty memo
            ' gives Nothing here, and the status check throws.
            If Not dtObjectn.status = 200 Then
                strURL = Newtonsoft.Json.JsonConvert.SerializeObject(dtObjectn, ApiClient.JsonSettings)
            Else
                Dim aq As Integer = dtObjectn.Data.Item(0).mark.Length
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a JobRequest with a fixed type and fixed parameters, passes it to
    ''' ApiClient.SendRequest with pdq and strValidate, checks pdq.ResultCode, then runs
    ''' ApiClient.ParseResponse on pdq and shows ResultCode again.
    ''' </summary>
    Private Sub SubmitJobButton_Click(sender As Object, e As EventArgs) Handles SubmitJobButton.Click
        Try
            Dim pdq As JobRecord = New JobRecord
            Dim strValidate As String = String.Empty
            Dim obReqBind = New JobRequest
            obReqBind.JobType = CallerVerifier.GetString2(-1144015495)
            obReqBind.JobParams = CallerVerifier.GetString2(-1142085655)
            ApiClient.SendRequest(obReqBind, pdq, strValidate)
            ' When DataAccess.SettingsKey.GetValue returns 1 for the named value, ResultCode is
            ' replaced by a fixed string, so the later steps run on that text instead of the
            ' reply.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144015560), False) = 1 Then pdq.ResultCode = CallerVerifier.GetString2(-1144015607)
            ' The colon joins both statements to the single-line If, so Exit Sub runs only when
            ' ResultCode is Nothing.
            If pdq.ResultCode Is Nothing Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144077588), 10000) : Exit Sub
            OutputMemo.Text = pdq.ResultCode
            Dim strNewPurchase = String.Empty
            Dim strFinalPurchase = String.Empty
            Dim strNewPurchaseName = String.Empty
            Dim strNewPurchaseStock = String.Empty
            Dim strNewPurchaseStocks As List(Of LineItem) = Nothing
            Dim strNewPurchasePrice = String.Empty
            Dim strNewPurchaseSumQty = String.Empty
            ApiClient.ParseResponse(pdq, strNewPurchase, True, strFinalPurchase, strNewPurchaseName, strNewPurchaseStock, strNewPurchaseStocks, strNewPurchasePrice, strNewPurchaseSumQty)
            ' ResultCode is written again after ParseResponse, so any change that call makes to it
            ' becomes visible in the memo.
            OutputMemo.Text = pdq.ResultCode
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same send-and-parse path as SubmitJobButton, but the JobRequest comes from the JSON in
    ''' OutputMemo and there is no settings override.
    ''' </summary>
    Private Sub DeserializeJobButton_Click(sender As Object, e As EventArgs) Handles DeserializeJobButton.Click
        Try
            Dim pdq As JobRecord = New JobRecord
            Dim strValidate As String = String.Empty
            Dim obReqBind = New JobRequest
            ' The New JobRequest above is replaced by the deserialized one; an empty memo gives
            ' Nothing, which is then passed to SendRequest.
            obReqBind = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JobRequest)(OutputMemo.Text)
            ApiClient.SendRequest(obReqBind, pdq, strValidate)
            If pdq.ResultCode Is Nothing Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144077588), 10000) : Exit Sub
            OutputMemo.Text = pdq.ResultCode
            Dim strNewPurchase = String.Empty
            Dim strFinalPurchase = String.Empty
            Dim strNewPurchaseName = String.Empty
            Dim strNewPurchaseStock = String.Empty
            Dim strNewPurchaseStocks As List(Of LineItem) = Nothing
            Dim strNewPurchasePrice = String.Empty
            Dim strNewPurchaseSumQty = String.Empty
            ApiClient.ParseResponse(pdq, strNewPurchase, True, strFinalPurchase, strNewPurchaseName, strNewPurchaseStock, strNewPurchaseStocks, strNewPurchasePrice, strNewPurchaseSumQty)
            OutputMemo.Text = pdq.ResultCode
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a JobRecord from OutputMemo and passes it with locals to ApiClient.ParseResponse. It
    ''' then builds one long text in AppHelper.LastReportPath from the terminal, invoice and
    ''' merchant values and up to two card payment records, and shows it in the memo.
    ''' </summary>
    Private Sub CheckStatusButton_Click(sender As Object, e As EventArgs) Handles CheckStatusButton.Click
        Try
            Dim currentDeviceResponse As JobRecord = New JobRecord()
            currentDeviceResponse = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JobRecord)(OutputMemo.Text)
            Dim currentDeviceId As String = String.Empty
            Dim currentDeviceConfiguration As String = String.Empty
            Dim currentDeviceTerminalId As String = String.Empty
            Dim currentDeviceMerchantID As String = String.Empty
            Dim NewListTrasExplore As List(Of LineItem) = Nothing
            Dim newTerminalId As String = String.Empty
            Dim newMerchantId As String = String.Empty
            ' The same argument order as in SubmitJobButton, so the terminal and merchant values
            ' used below come from the fourth and fifth arguments, and the item list from the
            ' seventh.
            ApiClient.ParseResponse(currentDeviceResponse, currentDeviceId, True, currentDeviceTerminalId, currentDeviceMerchantID, currentDeviceConfiguration, NewListTrasExplore, newTerminalId, newMerchantId)
            OutputMemo.Text = currentDeviceResponse.ResultCode
            ' The numeric id comes from obExtractIdFromString, which returns 0 on any failure, so
            ' the text below then carries 0.
            Dim intTimeStamp As Integer = obExtractIdFromString(currentDeviceTerminalId)
            ' Every value inserted into this text goes through AppHelper.EscapeQuotes, and the
            ' pieces between the values are fixed strings. The text ends with the same closing
            ' string used after each card record.
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1144077744) + AppHelper.EscapeQuotes(currentDeviceTerminalId) + CallerVerifier.GetString2(-1144099657) + AppHelper.EscapeQuotes(currentDeviceResponse.InvoiceUID) + CallerVerifier.GetString2(-1144064317) + AppHelper.EscapeQuotes(currentDeviceMerchantID) + CallerVerifier.GetString2(-1144064303) + AppHelper.EscapeQuotes(CallerVerifier.GetString2(-1143673003)) + CallerVerifier.GetString2(-1144062958) + AppHelper.EscapeQuotes(currentDeviceTerminalId) + CallerVerifier.GetString2(-1144062467) + AppHelper.EscapeQuotes(intTimeStamp.ToString()) + CallerVerifier.GetString2(-1144101247)
            Dim i As Integer = 0
            ' If NewListTrasExplore is still Nothing after ParseResponse, Count throws and the
            ' Catch reports it; an empty list adds no records.
            For i = 0 To NewListTrasExplore.Count - 1
                Dim objRecovy As New PaymentGateway2.CardPaymentDetails
                ' The New instance from the previous line is replaced by the BuildCardDetails
                ' result, and an item that gives Nothing is skipped.
                objRecovy = PaymentGateway2.BuildCardDetails(NewListTrasExplore(i))
                If Not objRecovy Is Nothing Then
                    Dim w As String = Newtonsoft.Json.JsonConvert.SerializeObject(objRecovy)
                    ' Only items 0 and 1 add text, each with its own fixed pieces, and items from
                    ' index 2 on leave the text unchanged. The serialized record w is escaped, but
                    ' TransactionId, DeviceSerialNumber and SessionNumber are inserted as they
                    ' are.
                    If i = 0 Then
                        AppHelper.LastReportPath = AppHelper.LastReportPath + CallerVerifier.GetString2(-1144077489) + objRecovy.POS_Trans_TransactionId + CallerVerifier.GetString2(-1144077529) + AppHelper.EscapeQuotes(w) + CallerVerifier.GetString2(-1144077568) + objRecovy.DeviceSerialNumber + CallerVerifier.GetString2(-1144077084) + objRecovy.POS_Trans_SessionNumber + CallerVerifier.GetString2(-1144101247)
                    ElseIf i = 1 Then
                        AppHelper.LastReportPath = AppHelper.LastReportPath + CallerVerifier.GetString2(-1144077116) + objRecovy.POS_Trans_TransactionId + CallerVerifier.GetString2(-1144077124) + AppHelper.EscapeQuotes(w) + CallerVerifier.GetString2(-1144077155) + objRecovy.DeviceSerialNumber + CallerVerifier.GetString2(-1144077199) + objRecovy.POS_Trans_SessionNumber + CallerVerifier.GetString2(-1144101247)
                    End If
                End If
            Next

            ' A fixed closing string is appended whether zero, one or two records were added.
            AppHelper.LastReportPath = AppHelper.LastReportPath + CallerVerifier.GetString2(-1142085704)
            OutputMemo.Text = AppHelper.LastReportPath
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the text on spaces. When the second token equals a fixed string it converts the sixth
    ''' token, otherwise the second. For "A 17", the second token is "17", and unless that equals
    ''' the fixed string the result is 17. An empty string returns 0 without an alert.
    ''' </summary>
    Private Function obExtractIdFromString(strAssignedDeviceName As String) As Integer
        Try
            If strAssignedDeviceName.Length = 0 Then Return 0
            ' Splitting on single spaces keeps empty entries, so two spaces in a row shift every
            ' later token one position to the right.
            Dim strArray As String() = strAssignedDeviceName.Split(New Char() {Chr(32)})
            ' Index 1 is read before either branch, so input with no space throws
            ' IndexOutOfRangeException here and goes to the Catch.
            If strArray(1) = CallerVerifier.GetString2(-1144034256) Then
                Return Convert.ToInt32(strArray(5))
            Else
                Return Convert.ToInt32(strArray(1))
            End If
        Catch ex As Exception
            ' Any failure, such as Nothing input, too few tokens or a token that is not an Int32,
            ' shows this alert and returns 0, so callers cannot tell a failure from an id of 0.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144034275), 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Parses OutputMemo as a list of BootstrapHelper.TerminalInfo, leaves
    ''' DataAccess.ControlTypeName set to the last terminalId, then walks
    ''' PaymentGateway2.TerminalResponse so that SelectedTerminal ends on its last entry.
    ''' </summary>
    Private Sub LoadTerminalsButton_Click(sender As Object, e As EventArgs) Handles LoadTerminalsButton.Click
        Try
            Dim pdq As List(Of BootstrapHelper.TerminalInfo) = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of BootstrapHelper.TerminalInfo))(OutputMemo.Text, PaymentGateway2.JsonSettings)
            ' Each pass overwrites ControlTypeName. An empty list leaves it unchanged, and an
            ' empty memo gives Nothing, which makes Count throw into the Catch.
            For i = 0 To pdq.Count - 1
                DataAccess.ControlTypeName = pdq(i).terminalId
            Next
            ' If ResultsButton has not filled TerminalResponse, it is still Nothing here, and this
            ' loop throws into the alert after the first loop has already run.
            For u = 0 To PaymentGateway2.TerminalResponse.results.Count - 1
                PaymentGateway2.SelectedTerminal = PaymentGateway2.TerminalResponse.results(u)
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks only that the OutputMemo text parses as InvoiceHeader2 with
    ''' PaymentGateway2.JsonSettings.
    ''' </summary>
    Private Sub VerifyButton_Click(sender As Object, e As EventArgs) Handles VerifyButton.Click
        Try
            ' An empty memo parses to Nothing without an exception, so it also reaches the success
            ' alert.
            Dim contentToSendTest = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.InvoiceHeader2)(OutputMemo.Text, PaymentGateway2.JsonSettings)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142085757), 10000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same request headers, table layout and grid as TransactionDetailButton, differing only in
    ''' the path added after ApiPrefix.
    ''' </summary>
    Private Async Sub HistoryButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Await PaymentGateway2.SetEnabledAsync(True)
            Using client As HttpClient = New HttpClient()
                ' Apart from this path, the URL is built exactly as in TransactionDetailButton.
                Dim request = New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + PaymentGateway2.ApiPrefix + CallerVerifier.GetString2(-1142086822))
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                request.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                Using response = Await client.SendAsync(request)
                    Try
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        OutputMemo.Text = response.StatusCode.ToString()
                    End Try
                    Dim myException As Exception = Nothing
                    Dim myResponse As String = String.Empty
                    Try
                        myResponse = Await response.Content.ReadAsStringAsync()
                        ' As in TransactionDetailButton, a JSON null body skips the table
                        ' silently, and a missing results array throws into the Catch.
                        Dim devicesList = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PagedResult)(myResponse)
                        If Not devicesList Is Nothing Then
                            Dim strMark As String = CStr(devicesList.results.Count)
                            Dim dtTrans As DataTable = New DataTable
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014441), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014494), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014468), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014518), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014528), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014512), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014556), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014537), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014585), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014569), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014086), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014140), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014122), -1, False, 0, False)
                            DataAccess.AddBoolColumn(dtTrans, CallerVerifier.GetString2(-1144014172), False, -1, False)
                            DataAccess.AddBoolColumn(dtTrans, CallerVerifier.GetString2(-1144014155), False, -1, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014208), -1, False, 0, False)
                            DataAccess.AddIntColumn(dtTrans, CallerVerifier.GetString2(-1144014179), -1, False, 0, False)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014212), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014262), False, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014245), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014295), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014286), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144014310), True, 0, String.Empty, String.Empty, -1)
                            DataAccess.AddStringColumn(dtTrans, CallerVerifier.GetString2(-1144013844), True, 0, String.Empty, String.Empty, -1)
                            For i = 0 To devicesList.results.Count - 1
                                Dim rSarch As PaymentGateway2.TransactionResult = devicesList.results(i)
                                Dim dtRecord As DataRow = dtTrans.NewRow
                                dtRecord(CallerVerifier.GetString2(-1144101327)) = i + 1
                                dtRecord(CallerVerifier.GetString2(-1144014441)) = rSarch.id
                                dtRecord(CallerVerifier.GetString2(-1144014494)) = rSarch.TxnType
                                dtRecord(CallerVerifier.GetString2(-1144014468)) = rSarch.TID
                                dtRecord(CallerVerifier.GetString2(-1144014518)) = rSarch.MID
                                dtRecord(CallerVerifier.GetString2(-1144014528)) = rSarch.Timestamp
                                dtRecord(CallerVerifier.GetString2(-1144014512)) = rSarch.VoidTimestamp
                                dtRecord(CallerVerifier.GetString2(-1144014556)) = AppHelper.ParseIntOrZero(rSarch.Amount)
                                dtRecord(CallerVerifier.GetString2(-1144014537)) = AppHelper.ParseIntOrZero(rSarch.DccAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014585)) = AppHelper.ParseIntOrZero(rSarch.TipAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014569)) = AppHelper.ParseIntOrZero(rSarch.CashbackAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014086)) = AppHelper.ParseIntOrZero(rSarch.LoyaltyRedemptionAmount)
                                dtRecord(CallerVerifier.GetString2(-1144014140)) = rSarch.CardPAN
                                dtRecord(CallerVerifier.GetString2(-1144014122)) = rSarch.Instalments
                                dtRecord(CallerVerifier.GetString2(-1144014172)) = rSarch.Approved
                                dtRecord(CallerVerifier.GetString2(-1144014155)) = rSarch.Voided
                                dtRecord(CallerVerifier.GetString2(-1144014208)) = rSarch.STAN
                                dtRecord(CallerVerifier.GetString2(-1144014179)) = rSarch.BatchNumber
                                dtRecord(CallerVerifier.GetString2(-1144014212)) = rSarch.RRN
                                dtRecord(CallerVerifier.GetString2(-1144014262)) = rSarch.AuthCode
                                dtRecord(CallerVerifier.GetString2(-1144014245)) = rSarch.OriginalRRN
                                dtRecord(CallerVerifier.GetString2(-1144014295)) = rSarch.OriginalAuthCode
                                dtRecord(CallerVerifier.GetString2(-1144014286)) = rSarch.CustomerReference
                                dtTrans.Rows.Add(dtRecord)
                            Next
                            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) = False Then
                                ' Uses the same grid title string as TransactionDetailButton, so
                                ' the two grids cannot be told apart by title.
                                Dim aid As GridForm8 = New GridForm8(String.Empty, CallerVerifier.GetString2(-1142076133), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, dtTrans)
                                Me.AddOwnedForm(aid)
                                aid.Show()
                            End If
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
                        myException = ex
                    End Try
                    If myException IsNot Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) + myException.ToString, 5000)
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Any failure here, such as a workbook with no worksheet or table, is caught and shown in a timed alert.
    ''' </summary>
    Private Sub ExcelExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExcelExportButton.Click
        ' Reads the first table of a fixed workbook into a DataTable and prepares an exporter
        ' whose conversion errors stop at the first failing cell.
        Try
            ' The workbook path is a fixed string, and LoadDocument is told the file is Xlsx
            ' instead of detecting the format.
            Dim strPath As String = CallerVerifier.GetString2(-1142085774)
            Dim obDoc As DevExpress.Spreadsheet.Workbook = New DevExpress.Spreadsheet.Workbook()
            obDoc.LoadDocument(strPath, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            ' Only the first worksheet and its first table are read.
            Dim firstWorksheet As Worksheet = obDoc.Worksheets(0)
            Dim firstTable As Table = firstWorksheet.Tables(0)
            ' True marks the table's first row as headers, so the DataTable column names come from
            ' that row.
            Dim sheetData As DataTable = firstWorksheet.CreateDataTable(firstTable.Range, True)
            ' The column named on this line must exist among those headers; otherwise Columns(...)
            ' returns Nothing and setting DataType throws. The type itself comes from Type.GetType
            ' on a fixed name.
            sheetData.Columns(CallerVerifier.GetString2(-1142085795)).DataType = Type.GetType(CallerVerifier.GetString2(-1144074090))
            ' The exporter works over the same range with the header flag True and fills
            ' sheetData. The handler attached next decides what happens when a cell cannot be
            ' converted.
            Dim exporter As DataTableExporter = firstWorksheet.CreateDataTableExporter(firstTable.Range, sheetData, True)
            AddHandler exporter.CellValueConversionError, New CellValueConversionErrorEventHandler(AddressOf OnExportCellValueConversionError)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Called for a cell whose value cannot be converted to its column type. It shows the cell's A1
    ''' reference, stores Nothing for that value and sets Action to Stop, so the export ends at that
    ''' cell instead of continuing.
    ''' </summary>
    Private Sub OnExportCellValueConversionError(ByVal sender As Object, ByVal e As CellValueConversionErrorEventArgs)
        MessageBox.Show(CallerVerifier.GetString2(-1142085847) + e.Cell.GetReferenceA1())
        e.DataTableValue = Nothing
        e.Action = DataTableExporterAction.Stop
    End Sub

    ''' <summary>
    ''' Asks for a target path, fills a DataTable from a fixed query and writes it as XML inside a
    ''' new DataSet.
    ''' </summary>
    Private Sub SaveXmlButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveXmlButton.Click
        Try
            ' An empty path from the dialog ends the handler before any query runs.
            Dim strPath As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144010948), CallerVerifier.GetString2(-1142085828))
            If strPath.Length = 0 Then Exit Sub
            Dim exportSet As DataSet = New DataSet()
            Dim obMainVal As DataTable = New DataTable()
            ' The New DataTable above is replaced by the result of FillDataTable, called with two
            ' fixed strings.
            obMainVal = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142085887), CallerVerifier.GetString2(-1142085389))
            ' A copy is added because a DataTable can belong to only one DataSet, and adding one
            ' that already has a DataSet throws ArgumentException.
            exportSet.Tables.Add(obMainVal.Copy)
            AppHelper.SaveDataSetAsXml(exportSet, strPath, False)
            GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144788953))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a synchronous HttpWebRequest to POS_Endpoint plus the same fixed path that
    ''' ResultsButton uses, with the method, content type and accept values from fixed strings, and
    ''' reads the whole reply body.
    ''' </summary>
    Private Sub WebRequestButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebRequestButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing Then PaymentGateway2.LoadConfig()
            Dim strEndpoint As String = PaymentGateway2.CachedConfig.Mellon.POS_Endpoint + CallerVerifier.GetString2(-1144017801)
            ' WebRequest.Create returns the HTTP subtype for http and https URLs, which CType
            ' relies on; any other scheme makes the cast throw.
            Dim request As HttpWebRequest = CType(WebRequest.Create(strEndpoint), HttpWebRequest)
            request.Headers.Add(CallerVerifier.GetString2(-1144017834), String.Empty)
            request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) + PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
            request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
            request.Headers.Add(CallerVerifier.GetString2(-1143317117), CallerVerifier.GetString2(-1143317091))
            request.ContentType = CallerVerifier.GetString2(-1143317143)
            request.Accept = CallerVerifier.GetString2(-1144028183)
            request.Method = CallerVerifier.GetString2(-1144010026)
            ' Timeout is in milliseconds, so 100000 allows up to 100 seconds, and the UI thread is
            ' blocked that long.
            request.Timeout = 100000
            ' GetResponse throws WebException for error statuses, so only success bodies are read;
            ' the Catch shows that exception's message.
            Dim ss As System.Net.HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            Dim sr = New System.IO.StreamReader(ss.GetResponseStream())
            ' The Using block disposes the reader once the body has been read into a local.
            Using (sr)
                Dim myPostBody As String = sr.ReadToEnd()
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a blocking GET to a fixed base address and relative path, with default headers and the
    ''' cached token, and writes either the body or the status to the console.
    ''' </summary>
    Private Sub ClientGetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientGetButton.Click
        Try
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing Then PaymentGateway2.LoadConfig()
            Dim strEndpoint As String = PaymentGateway2.CachedConfig.Mellon.POS_Endpoint
            Using client As HttpClient = New HttpClient()
                ' BaseAddress is combined with the relative path passed to GetAsync, so the
                ' POS_Endpoint read above does not become part of this URL.
                client.BaseAddress = New Uri(CallerVerifier.GetString2(-1142085428))
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144017834), CallerVerifier.GetString2(-1142085448))
                ' AuthenticationHeaderValue pairs a fixed scheme string with the cached token, so
                ' the header value reads as the scheme, a space and the token.
                client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue(CallerVerifier.GetString2(-1144064894), PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer)
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144063519), CallerVerifier.GetString2(-1142085487))
                ' .Result blocks the UI thread until the response arrives. Failures surface as
                ' AggregateException and are reported by the Catch.
                Dim response As HttpResponseMessage = client.GetAsync(CallerVerifier.GetString2(-1142085170)).Result
                ' An error status does not throw here; it only prints the status name after a
                ' fixed prefix.
                If (response.IsSuccessStatusCode) Then
                    Dim responseBody As String = response.Content.ReadAsStringAsync().Result
                    Console.WriteLine(responseBody)
                Else
                    Console.WriteLine(CallerVerifier.GetString2(-1142024339) + response.StatusCode.ToString())
                End If
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs BootstrapHelper.Run directly, with no Try block in this handler.
    ''' </summary>
    Private Sub BootstrapButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BootstrapButton.Click
        BootstrapHelper.Run()
    End Sub

    ''' <summary>
    ''' Opens a ProgressForm2 and steps a progress bar from 0 to 100 on the UI thread, sleeping 100
    ''' ms per step, so the form is busy for about ten seconds before the window closes.
    ''' </summary>
    Private Sub ProgressButton_Click(sender As Object, e As EventArgs) Handles ProgressButton.Click
        Try
            Dim fm = New ProgressForm2(CallerVerifier.GetString2(-1144201643))
            Me.AddOwnedForm(fm)
            fm.Show()
            ' The bar settings are applied to the form returned by
            ' ServiceRegistry.GetProgressForm2(), fetched again for every statement, not through
            ' fm.
            ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Step = 1
            ServiceRegistry.GetProgressForm2().ProgressBar.Properties.PercentView = False
            ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Maximum = 100
            ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Minimum = 0
            ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 0
            Dim Position As Integer
            ' With Step 1, Minimum 0 and Maximum 100, each PerformStep adds 1, so the bar is full
            ' after pass 100. Update and Refresh force a repaint, because the blocked UI thread
            ' handles no paint messages during Sleep.
            For Position = 1 To 100
                ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1142085154) + Position.ToString
                ServiceRegistry.GetProgressForm2().ProgressBar.PerformStep()
                ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                ServiceRegistry.GetProgressForm2().Refresh()
                Threading.Thread.Sleep(100)
            Next Position
            ' The empty Catch below shows nothing for errors, and an exception thrown before this
            ' line leaves fm open.
            fm.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
