' Runs one card payment on a terminal for the provider chosen by ByteOffset, and returns True only
' for a reply with Status 3 and Result 1 or a polled status marked success. It first checks module
' state and the amount, then reads the provider's JSON settings from the
' TableLoader.PaymentMethods row at AttemptIndex and validates them. It then awaits
' APIE_2_ESKAPE_Noncash_Create_Model for the ProvidersData that every later request carries.
' Timeout2 values 1, 4 and 6 send one JSON POST through HttpClient and parse the reply into
' LastResponse; value 5 posts through HttpWebRequest and, when the reply body is empty, polls
' GetSessionStatus. After an accepted payment with HasContent set, a statement is built in
' AppHelper.LastReportPath and run through DataAccess2.ExecuteWithStatus, while the module fields
' CurrentPaymentRequest, LastResponse and PollStartedAt are overwritten on each call.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Module PaymentGateway2

    ''' <summary>
    ''' The parameter names don't match their roles, so go by use. ByteOffset picks the provider,
    ''' AttemptIndex is the PaymentMethods row, ReadLength is the amount and StatusCode the tip.
    ''' BufferSize gives the instalments, LoopIndex the transaction type and Url the reference of an
    ''' earlier transaction. LineCount (1 to 4) picks the record template, HasContent allows
    ''' recording, and ItemIndex ends each record. Offset above zero asks for a preloaded
    ''' transaction, and IsSecure switches the payment type or method. Form, StatusLabel, Picture
    ''' and the three memos receive the results.
    ''' </summary>
    Public Async Function ProcessCardPaymentAsync(RetryCount As Integer, AttemptIndex As Integer, ByteOffset As Integer, LoopIndex As Integer, ReadLength As Integer, StatusCode As Integer, BufferSize As Integer, HasContent As Boolean, LineCount As Integer, ItemIndex As Integer, Url As String, Form As XtraForm, StatusLabel As LabelControl, Picture As PictureEdit, LogMemo As MemoEdit, ResponseMemo As MemoEdit, ErrorMemo As MemoEdit, Token As String, Offset As Integer, IsSecure As Boolean) As Task(Of Boolean)
        ' A PosModuleState of zero stops the call before anything is shown. The splash screen is
        ' closed first so the message box is not hidden behind it.
        If PosModuleState = 0 Then
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144019342) & PosModuleState.ToString(), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If

        ' Zero or negative amounts are refused here with the failure image, before the progress
        ' form or any provider call exists.
        If Not (ReadLength > 0) Then
            ResponseMemo.Text = CallerVerifier.GetString2(-1144018997)
            StatusLabel.Text = CallerVerifier.GetString2(-1144019012)
            Picture.Image = ImageResources.BitmapResource006()
            Form.Refresh()
            Return False
        End If

        ' The progress form belongs to AppHost, and later steps reach a progress form through
        ' ServiceRegistry.GetProgressForm2 to move the bar from 0 up to 95 in fixed steps.
        Dim Options As New ProgressForm2(CallerVerifier.GetString2(-1144019067))
        My.Forms.AppHost.AddOwnedForm(Options)
        Options.Show()
        ServiceRegistry.GetProgressForm2().WarningLabel.Text = CallerVerifier.GetString2(-1144019078)
        ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Step = 1
        ServiceRegistry.GetProgressForm2().ProgressBar.Properties.PercentView = False
        ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Maximum = 100
        ServiceRegistry.GetProgressForm2().ProgressBar.Properties.Minimum = 0
        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 0

        ' Timeout2 holds the provider code derived from ByteOffset, and UseProxy holds the success
        ' flag returned at the end. Result2 is filled by the awaited model call and read again
        ' after both provider branches.
        Dim Timeout2 As Integer = 0
        Dim UseProxy As Boolean = False
        Dim ProxyConfig As PosSettings2 = Nothing
        Dim Result2 As FetchResult = Nothing

        ' ByteOffset is mapped to a provider code: 1–2 give 1, 7–8 give 4, 9–10 give 5 (the Else
        ' case) and 11–12 give 6. For example, ByteOffset 10 fails the first three tests and
        ' becomes 5. Any other value, such as 0 or 3–6, drops to the Else branch further down and
        ' returns False.
        If (ByteOffset >= 1 And ByteOffset <= 2) Or (ByteOffset >= 7 And ByteOffset <= 12) Then
            If ByteOffset >= 1 And ByteOffset <= 2 Then
                Timeout2 = 1
            ElseIf ByteOffset >= 11 And ByteOffset <= 12 Then
                Timeout2 = 6
            ElseIf ByteOffset >= 7 And ByteOffset <= 8 Then
                Timeout2 = 4
            Else
                Timeout2 = 5
            End If

            ' Both reads use the same PaymentMethods row at AttemptIndex. Host is only shown in
            ' the progress text, while Path holds the JSON text of the terminal settings.
            Dim Host As String = SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethods, CallerVerifier.GetString2(-1144019105), AttemptIndex)
            Dim Path As String = SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethods, CallerVerifier.GetString2(-1144019153), AttemptIndex)
            ' When the stored text doesn't parse into a PosSettings2, the call stops here with a
            ' 5-second alert.
            ProxyConfig = JsonConvert.DeserializeObject(Of PosSettings2)(Path, JsonSettings)
            If ProxyConfig Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144019139), 5000)
                Return False
            End If
            ' The API key is required only for provider code 1. Codes 4 and 6 still send the key
            ' header below even when it is empty.
            If ProxyConfig.POS_1155_ApiKey = String.Empty And Timeout2 = 1 Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018778), 5000)
                Return False
            End If
            If ProxyConfig.POS_1155_txninit = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018859), 5000)
                Return False
            End If
            If ProxyConfig.POS_1155_TerminalId = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018470), 5000)
                Return False
            End If
            ' A zero NSP_SignatureId is treated the same as a missing setting.
            If ProxyConfig.POS_1155_NSP_SignatureId = 0 Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018617), 5000)
                Return False
            End If
            ' A LoopIndex of 1 needs a reference in Url, because Url is later sent as
            ' InitialTransaction or parentSessionId.
            If LoopIndex = 1 And Url = String.Empty Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144018214), 5000)
                Return False
            End If

            ' The waiting text names the Host and the terminal, so the operator can see which
            ' device is expected to react.
            ServiceRegistry.GetProgressForm2().WarningLabel.Text = CallerVerifier.GetString2(-1144018357) & Host & CallerVerifier.GetString2(-1144018388) & ProxyConfig.POS_1155_TerminalId & CallerVerifier.GetString2(-1144100262)
            ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144018374)
            ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 20
            ServiceRegistry.GetProgressForm2().ProgressBar.Update()
            ServiceRegistry.GetProgressForm2().Refresh()

            ' The model call receives the provider code, RetryCount, LineCount, the amount and the
            ' settings. Its ProvidersData (ids, Uid, Signature, TotalAmount) feeds every later
            ' request and record. On failure its JSON_Text and MessageBack are shown and no
            ' terminal request is sent.
            Result2 = Await APIE_2_ESKAPE_Noncash_Create_Model(Timeout2, RetryCount, LineCount, ReadLength, ProxyConfig)
            If Not Result2.Result Then
                If LogMemo IsNot Nothing Then LogMemo.Text = Result2.JSON_Text
                If ResponseMemo IsNot Nothing Then ResponseMemo.Text = Result2.MessageBack
                Options.Close()
                Return False
            End If

            ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017937)
            ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 30
            ServiceRegistry.GetProgressForm2().ProgressBar.Update()
            ServiceRegistry.GetProgressForm2().Refresh()

            ' When this registry value is 1, Result2 is written as JSON to a file in the app
            ' folder, named from the current time and ProvidersData.TotalAmount. The operator must
            ' then confirm before the terminal is contacted.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144017980), False) = 1 Then
                Dim Query As String = JsonConvert.SerializeObject(Result2, JsonSettings)
                Dim Body As String = AppHelper.GetOrCreateAppFolder()
                Dim Header As String = AppHelper.CombinePathSegments(Body, String.Format(CallerVerifier.GetString2(-1144018003), DateTime.Now.ToString(CallerVerifier.GetString2(-1144020386)), Result2.ProvidersData.TotalAmount))
                AppHelper.WriteTextFileWithEncodingName(Header, Query, CallerVerifier.GetString2(-1144098366))
                Options.Close()
                ' The question defaults to the second button, so pressing Enter, No or Cancel all
                ' end the call with False. Only Yes continues to the terminal request.
                If Not (XtraMessageBox.Show(CallerVerifier.GetString2(-1144018046), CallerVerifier.GetString2(-1144017681), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                    If LogMemo IsNot Nothing Then LogMemo.Text = Result2.JSON_Text
                    If ResponseMemo IsNot Nothing Then ResponseMemo.Text = Result2.MessageBack
                    Return False
                End If
            End If
        Else
            ' Provider codes outside the mapped ByteOffset ranges end here, so Result2 is always
            ' set on every path that reaches the code below.
            If ResponseMemo IsNot Nothing Then ResponseMemo.Text = CallerVerifier.GetString2(-1144017704)
            Options.Close()
            Return False
        End If

        ' Codes 1, 4 and 6 share one HttpClient flow and differ only in the settings block, the
        ' URL and the headers. Code 5 uses its own request and polling flow.
        If Timeout2 = 1 Or Timeout2 = 4 Or Timeout2 = 6 Then
            Try
                Dim Client As New HttpClient()
                Dim Request As HttpRequestMessage

                ' Each provider branch loads CachedConfig only when its own block is still
                ' Nothing. An empty endpoint ends the outer Try with UseProxy False, skipping the
                ' request.
                If Timeout2 = 1 Then
                    If CachedConfig.Mellon Is Nothing Then LoadConfig()
                    If CachedConfig.Mellon.POS_Endpoint = String.Empty Then
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144017759), 5000)
                        UseProxy = False
                        Exit Try
                    End If
                    ' The branch awaits a provider-specific call with POS_1155_NewToken before the
                    ' Authorization-style header reads POS_TokenAccessCustomer from the same
                    ' cached settings.
                    Await SetEnabledAsync(ProxyConfig.POS_1155_NewToken)
                    If StatusLabel IsNot Nothing Then
                        StatusLabel.Text = CallerVerifier.GetString2(-1144017810)
                        Picture.Image = ImageResources.GetBitmap1162()
                        Form.Refresh()
                    End If
                    ' Only the code 1 URL adds CachedConfig.Mellon.Version after the trimmed
                    ' endpoint. All three URLs embed POS_1155_txninit between two fixed path
                    ' pieces.
                    Request = New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Mellon.POS_Endpoint) & CachedConfig.Mellon.Version & CallerVerifier.GetString2(-1144017801) & ProxyConfig.POS_1155_txninit & CallerVerifier.GetString2(-1144017850))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144017834), ProxyConfig.POS_1155_ApiKey)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Mellon.POS_TokenAccessCustomer)
                ElseIf Timeout2 = 6 Then
                    If CachedConfig.Nexi Is Nothing Then LoadConfig()
                    If CachedConfig.Nexi.POS_Endpoint = String.Empty Then
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144017759), 5000)
                        UseProxy = False
                        Exit Try
                    End If
                    Await RefreshCustomerTokenAsync(ProxyConfig.POS_1155_NewToken)
                    If StatusLabel IsNot Nothing Then
                        StatusLabel.Text = CallerVerifier.GetString2(-1144017810)
                        Picture.Image = ImageResources.GetBitmap1162()
                        Form.Refresh()
                    End If
                    Request = New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & CallerVerifier.GetString2(-1144017801) & ProxyConfig.POS_1155_txninit & CallerVerifier.GetString2(-1144017850))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144017834), ProxyConfig.POS_1155_ApiKey)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.Nexi.POS_TokenAccessCustomer)
                Else
                    If CachedConfig.EPay Is Nothing Then LoadConfig()
                    If CachedConfig.EPay.POS_Endpoint = String.Empty Then
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144017759), 5000)
                        UseProxy = False
                        Exit Try
                    End If
                    Await SetActiveAsync(ProxyConfig.POS_1155_NewToken)
                    If StatusLabel IsNot Nothing Then
                        StatusLabel.Text = CallerVerifier.GetString2(-1144017810)
                        Picture.Image = ImageResources.GetBitmap1162()
                        Form.Refresh()
                    End If
                    Request = New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) & CallerVerifier.GetString2(-1144017801) & ProxyConfig.POS_1155_txninit & CallerVerifier.GetString2(-1144017850))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    ' The code 4 request carries one header more than codes 1 and 6. The remaining
                    ' three headers follow the same pattern in all branches.
                    Request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))
                    Request.Headers.Add(CallerVerifier.GetString2(-1144017834), ProxyConfig.POS_1155_ApiKey)
                    Request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & CachedConfig.EPay.POS_TokenAccessCustomer)
                End If

                Dim RequestText As String = String.Empty
                ' CurrentPaymentRequest is a module field, so it still holds this request after
                ' the method returns.
                CurrentPaymentRequest = New PaymentRequest()
                CurrentPaymentRequest.TxnType = LoopIndex
                CurrentPaymentRequest.Amount = ReadLength
                CurrentPaymentRequest.TipAmount = StatusCode
                ' IsSecure becomes PaymentType 1, otherwise 0. Instalments is set only for a
                ' positive BufferSize, so zero leaves the property at its default.
                CurrentPaymentRequest.PaymentType = CInt(IIf(IsSecure, 1, 0))
                If BufferSize > 0 Then CurrentPaymentRequest.Instalments = BufferSize
                ' A reference in Url is sent as InitialTransaction only when LoopIndex is not 0.
                ' With LoopIndex 0 it is ignored even when Url is filled.
                If LoopIndex = 0 Then
                ElseIf Url.Length > 0 Then
                    CurrentPaymentRequest.InitialTransaction = Url
                End If
                ' CustomerReference is the formatted current time, a fixed separator and
                ' RetryCount. The Status 1/2 record below stores this value, and the code 5 branch
                ' builds its sessionId the same way.
                CurrentPaymentRequest.CustomerReference = AppHelper.GetNowFormatted() & CallerVerifier.GetString2(-1144076964) & RetryCount
                ' The timeout comes from the same provider block used for the endpoint. Codes 1
                ' and 6 use their own blocks, and code 4 falls to the EPay block.
                If Timeout2 = 1 Then
                    CurrentPaymentRequest.Timeout = CachedConfig.Mellon.POS_Timeout
                ElseIf Timeout2 = 6 Then
                    CurrentPaymentRequest.Timeout = CachedConfig.Nexi.POS_Timeout
                Else
                    CurrentPaymentRequest.Timeout = CachedConfig.EPay.POS_Timeout
                End If
                ' The limit is checked on the configured timeout before the preload override. A
                ' POS_Timeout of 200 is refused even when Offset would later lower it to 5.
                If CurrentPaymentRequest.Timeout > 180 Then
                    ResponseMemo.Text = CallerVerifier.GetString2(-1144017911)
                    StatusLabel.Text = CallerVerifier.GetString2(-1144017484)
                    ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017484)
                    ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 90
                    ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                    Picture.Image = ImageResources.BitmapResource006()
                    Options.Close()
                    UseProxy = False
                    Exit Try
                End If
                ' The ProvidersData from the model call goes into the request unchanged, linking
                ' the terminal transaction to that model.
                CurrentPaymentRequest.ProviderData = Result2.ProvidersData
                ' A positive Offset marks the request as preloaded, uses Offset as its expiration,
                ' and fixes the request timeout at 5.
                If Offset > 0 Then
                    CurrentPaymentRequest.PreloadTransaction = True
                    CurrentPaymentRequest.PreloadExpiration = Offset
                    CurrentPaymentRequest.Timeout = 5
                End If
                ' The serialized request is also shown in LogMemo, so the operator sees the exact
                ' body that was posted.
                RequestText = JsonConvert.SerializeObject(CurrentPaymentRequest, JsonSettings)
                ' With a Nothing encoding, StringContent encodes the body as UTF-8. The third
                ' argument sets the media type.
                Dim PostBody As New StringContent(RequestText, Nothing, CallerVerifier.GetString2(-1144069704))
                Request.Content = PostBody
                If LogMemo IsNot Nothing Then LogMemo.Text = RequestText

                Dim ContentType As String = String.Empty
                Dim Payload As Object = Nothing

                Try
                    Try
                        ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017810)
                        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 50
                        ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                        ServiceRegistry.GetProgressForm2().Refresh()

                        ' The response is kept in an Object, so its members are reached through
                        ' late-bound CallByName with names looked up at run time.
                        Payload = Await Client.SendAsync(Request)
                        ' A method is invoked on the response before its body is read. An
                        ' exception from it skips straight to the inner Catch and leaves
                        ' ContentType empty.
                        CallByName(Payload, CallerVerifier.GetString2(-1144017511), CallType.Method)
                        ' ContentType receives the awaited value of a property read from a
                        ' property of the response. Below it is treated as the JSON reply body,
                        ' not a media type.
                        ContentType = Await CallByName(CallByName(Payload, CallerVerifier.GetString2(-1144017514), CallType.Get), CallerVerifier.GetString2(-1144017565), CallType.Get)

                        ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017627)
                        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 80
                        ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                        ServiceRegistry.GetProgressForm2().Refresh()

                        ' With an empty reply body, the memo shows a fixed text and another
                        ' property of the response instead.
                        If ResponseMemo IsNot Nothing Then
                            If ContentType <> String.Empty Then
                                ResponseMemo.Text = ContentType
                            Else
                                ResponseMemo.Text = CallerVerifier.GetString2(-1144017646) & CallByName(Payload, CallerVerifier.GetString2(-1144017163), CallType.Get).ToString()
                            End If
                        End If
                    Catch FirstError As Exception
                        ' A failed send or read is shown in ResponseMemo, and the code still goes
                        ' on to parse ContentType. If the text gives no object, the status checks
                        ' are skipped and UseProxy stays False.
                        If ResponseMemo IsNot Nothing Then ResponseMemo.Text = FirstError.Message.ToString() & CallerVerifier.GetString2(-1144118488) & CallByName(Payload, CallerVerifier.GetString2(-1144017214), CallType.Get).ToString()
                    End Try

                    ' LastResponse is a module field and keeps the parsed reply for code outside
                    ' this method.
                    LastResponse = JsonConvert.DeserializeObject(Of TransactionResult2)(ContentType, JsonSettings)
                    If LastResponse IsNot Nothing Then
                        ' The memo is rewritten with the object serialized again using
                        ' JsonSettings, replacing the raw reply shown above.
                        If ResponseMemo IsNot Nothing Then ResponseMemo.Text = JsonConvert.SerializeObject(LastResponse, JsonSettings)
                        If ErrorMemo IsNot Nothing Then
                            Try
                                ' A failure inside DescribeTransaction only changes ErrorMemo to a
                                ' fixed text and does not stop the payment result from being
                                ' checked.
                                ErrorMemo.Text = DescribeTransaction(LastResponse)
                            Catch SecondError As Exception
                                ErrorMemo.Text = CallerVerifier.GetString2(-1144017185)
                            End Try
                        End If

                        ' Only Status 3 with Result 1 sets UseProxy True. Status 1 or 2 with
                        ' Result 5 is recorded by CustomerReference but still returns False. Every
                        ' other combination only appends GetShipmentLabel to the reply.
                        If LastResponse.Status = 3 Then
                            ' Status 3 with Result 1 is the only reply in this flow that sets
                            ' UseProxy True. Status 3 with any other Result only appends
                            ' GetShipmentLabel text.
                            If LastResponse.Result = 1 Then
                                ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017223)
                                ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 90
                                ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                ServiceRegistry.GetProgressForm2().Refresh()
                                UseProxy = True
                                If StatusLabel IsNot Nothing Then
                                    StatusLabel.Text = CallerVerifier.GetString2(-1144017258)
                                    Picture.Image = ImageResources.GetBitmap1153()
                                    Form.Refresh()
                                End If
                                ' Recording needs HasContent and a positive LineCount. Otherwise
                                ' the payment still counts as accepted but nothing is written.
                                If HasContent And LineCount > 0 Then
                                    ' This serialization uses default settings, not JsonSettings,
                                    ' so its text can differ from what ResponseMemo showed a
                                    ' moment earlier.
                                    Dim EncodingName As String = JsonConvert.SerializeObject(LastResponse)
                                    If ResponseMemo IsNot Nothing Then
                                        ResponseMemo.Text = EncodingName
                                        If ResponseMemo.Text = String.Empty Then ResponseMemo.Text = CallerVerifier.GetString2(-1144017281)
                                    End If
                                    Dim Charset As String = String.Empty
                                    ' The extra fragment is built only for provider code 4 or for
                                    ' AADE_Paroxos 5. LineCount 1 and 4 share one template, 2 and
                                    ' 3 each have their own, and any other case leaves it empty.
                                    If Timeout2 = 4 Or Result2.AADE_Paroxos = 5 Then
                                        If LineCount = 1 Or LineCount = 4 Then
                                            Charset = CallerVerifier.GetString2(-1144017314) & AppHelper.EscapeQuotes(CStr(Result2.ProvidersData.ProviderId)) & CallerVerifier.GetString2(-1144017358) & AppHelper.EscapeQuotes(Result2.ProvidersData.Signature) & CallerVerifier.GetString2(-1144101247)
                                        ElseIf LineCount = 2 Then
                                            Charset = CallerVerifier.GetString2(-1144017401) & AppHelper.EscapeQuotes(CStr(Result2.ProvidersData.ProviderId)) & CallerVerifier.GetString2(-1144016901) & AppHelper.EscapeQuotes(Result2.ProvidersData.Signature) & CallerVerifier.GetString2(-1144101247)
                                        ElseIf LineCount = 3 Then
                                            Charset = CallerVerifier.GetString2(-1144017314) & AppHelper.EscapeQuotes(CStr(Result2.ProvidersData.ProviderId)) & CallerVerifier.GetString2(-1144016952) & AppHelper.EscapeQuotes(Result2.ProvidersData.Signature) & CallerVerifier.GetString2(-1144101247)
                                        End If
                                    End If
                                    ' LineCount 1 and 4 build the same text, and 2 and 3 use other
                                    ' fixed pieces. Each embeds the provider code, TransactionId,
                                    ' the reply JSON, the extra fragment and ItemIndex, with the
                                    ' values passed through AppHelper.EscapeQuotes.
                                    If LineCount = 1 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(LastResponse.TransactionId)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(EncodingName) & CallerVerifier.GetString2(-1144101247) & Charset & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 2 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017043) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017060) & AppHelper.EscapeQuotes(CStr(LastResponse.TransactionId)) & CallerVerifier.GetString2(-1144077124) & AppHelper.EscapeQuotes(EncodingName) & CallerVerifier.GetString2(-1144101247) & Charset & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 3 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017095) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(LastResponse.TransactionId)) & CallerVerifier.GetString2(-1144016658) & AppHelper.EscapeQuotes(EncodingName) & CallerVerifier.GetString2(-1144101247) & Charset & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 4 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(LastResponse.TransactionId)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(EncodingName) & CallerVerifier.GetString2(-1144101247) & Charset & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    End If
                                    ' The text is run with 30 as the second argument. A positive
                                    ' result shows a notice and moves the bar to 95, and anything
                                    ' else shows a warning box, with UseProxy left True in both
                                    ' cases.
                                    If DataAccess2.ExecuteWithStatus(AppHelper.LastReportPath, 30, False, False, False) > 0 Then
                                        ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144016696)
                                        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 95
                                        ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                        ServiceRegistry.GetProgressForm2().Refresh()
                                        GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144016755))
                                    Else
                                        XtraMessageBox.Show(CallerVerifier.GetString2(-1144016770), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End If
                                End If
                            ElseIf ResponseMemo IsNot Nothing Then
                                ResponseMemo.Text &= GetShipmentLabel(LastResponse.Result)
                            End If
                        ElseIf LastResponse.Status = 1 Or LastResponse.Status = 2 Then
                            ' Status 1 or 2 with Result 5 is recorded like a success but keeps
                            ' UseProxy False, so the method still returns False.
                            If LastResponse.Result = 5 Then
                                ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144016399)
                                ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 90
                                ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                ServiceRegistry.GetProgressForm2().Refresh()
                                UseProxy = False
                                ' Because UseProxy is False here, the block after the status
                                ' checks replaces this label and image right away whenever
                                ' StatusLabel is set.
                                If StatusLabel IsNot Nothing Then
                                    StatusLabel.Text = CallerVerifier.GetString2(-1144016444)
                                    Picture.Image = ImageResources.GetBitmap1153()
                                    Form.Refresh()
                                End If
                                If HasContent And LineCount > 0 Then
                                    ' The record for this case is keyed by CustomerReference
                                    ' instead of a TransactionId, uses JsonSettings, and ends with
                                    ' a different fixed piece before ItemIndex.
                                    Dim Separator As String = JsonConvert.SerializeObject(LastResponse, JsonSettings)
                                    If LineCount = 1 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144016459) & AppHelper.EscapeQuotes(CStr(LastResponse.CustomerReference)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(Separator) & CallerVerifier.GetString2(-1144064406) & ItemIndex.ToString()
                                    ElseIf LineCount = 2 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017043) & Timeout2.ToString() & CallerVerifier.GetString2(-1144016522) & AppHelper.EscapeQuotes(CStr(LastResponse.CustomerReference)) & CallerVerifier.GetString2(-1144077124) & AppHelper.EscapeQuotes(Separator) & CallerVerifier.GetString2(-1144064406) & ItemIndex.ToString()
                                    ElseIf LineCount = 3 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017095) & Timeout2.ToString() & CallerVerifier.GetString2(-1144016459) & AppHelper.EscapeQuotes(CStr(LastResponse.CustomerReference)) & CallerVerifier.GetString2(-1144016658) & AppHelper.EscapeQuotes(Separator) & CallerVerifier.GetString2(-1144064406) & ItemIndex.ToString()
                                    ElseIf LineCount = 4 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144016459) & AppHelper.EscapeQuotes(CStr(LastResponse.CustomerReference)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(Separator) & CallerVerifier.GetString2(-1144064406) & ItemIndex.ToString()
                                    End If
                                    If DataAccess2.ExecuteWithStatus(AppHelper.LastReportPath, 30, False, False, False) > 0 Then
                                        ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144016696)
                                        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 95
                                        ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                        ServiceRegistry.GetProgressForm2().Refresh()
                                        GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144016755))
                                    Else
                                        XtraMessageBox.Show(CallerVerifier.GetString2(-1144016770), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End If
                                End If
                            ElseIf ResponseMemo IsNot Nothing Then
                                ResponseMemo.Text &= GetShipmentLabel(LastResponse.Result)
                            End If
                        ElseIf ResponseMemo IsNot Nothing Then
                            ' Any other Status only appends the GetShipmentLabel text for the
                            ' Result to the memo.
                            ResponseMemo.Text &= GetShipmentLabel(LastResponse.Result)
                        End If
                    End If

                    ' Every path that leaves UseProxy False ends with the failure text and image,
                    ' whatever it showed before.
                    If Not UseProxy Then
                        If StatusLabel IsNot Nothing Then
                            StatusLabel.Text = CallerVerifier.GetString2(-1144016585)
                            Picture.Image = ImageResources.BitmapResource006()
                            Form.Refresh()
                        End If
                    End If
                    Options.Close()
                Catch ThirdError As Exception
                    ' Errors that escape the inner handling are shown for 10 seconds. The Finally
                    ' disposes the HttpClient on both success and failure.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144016612) & ThirdError.Message.ToString(), 10000)
                    If StatusLabel IsNot Nothing Then
                        StatusLabel.Text = CallerVerifier.GetString2(-1144016585)
                        Picture.Image = ImageResources.BitmapResource006()
                        Form.Refresh()
                    End If
                    UseProxy = False
                Finally
                    Client.Dispose()
                End Try
            Catch FourthError As Exception
                ' This outer handler also catches errors raised while building the request, before
                ' the inner Try is entered.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & FourthError.Message.ToString(), 10000)
                UseProxy = False
            End Try
        ElseIf Timeout2 = 5 Then
            ' Code 5 talks to the terminal through HttpWebRequest. The payment counts as accepted
            ' only when a polled session status reports success.
            UseProxy = False
            Try
                If CachedConfig.Viva Is Nothing Then LoadConfig()
                ' This branch checks POS_Endpoint2, not POS_Endpoint. An empty value ends the Try
                ' before any request is made.
                If CachedConfig.Viva.POS_Endpoint2 = String.Empty Then
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144017759), 5000)
                    UseProxy = False
                    Exit Try
                End If
                ' The connection setup call comes before WebRequest.Create, so its effect is in
                ' place for the request built below.
                BootstrapHelper.ConfigureConnection(False)
                If StatusLabel IsNot Nothing Then
                    StatusLabel.Text = CallerVerifier.GetString2(-1144017810)
                    Picture.Image = ImageResources.GetBitmap1162()
                    Form.Refresh()
                End If

                ' The path suffix depends only on whether Url holds a reference, not on LoopIndex.
                Dim RedirectUrl As String = CallerVerifier.GetString2(-1144016152)
                If Url.Length > 0 Then RedirectUrl = CallerVerifier.GetString2(-1144016155)
                Dim WebRequest As HttpWebRequest = CType(System.Net.WebRequest.Create(TrimTrailingSeparator(CachedConfig.Viva.POS_Endpoint2) & CallerVerifier.GetString2(-1144016144) & RedirectUrl), HttpWebRequest)
                WebRequest.Method = CallerVerifier.GetString2(-1144034198)
                ' HttpWebRequest.Timeout is in milliseconds, so the synchronous request waits up
                ' to 100 seconds.
                WebRequest.Timeout = 100000
                WebRequest.ContentType = CallerVerifier.GetString2(-1144069704)
                ' The header value comes from a fixed template with a placeholder that is replaced
                ' by POS_AccessToken.
                WebRequest.Headers(CallerVerifier.GetString2(-1144034201)) = CallerVerifier.GetString2(-1144034229).Replace(CallerVerifier.GetString2(-1144034209), CachedConfig.Viva.POS_AccessToken)

                ' sessionId uses the same time-plus-RetryCount format as CustomerReference and
                ' later identifies the session to poll.
                Dim Connection As New BootstrapHelper.ConnectionProfile()
                Connection.sessionId = AppHelper.GetNowFormatted() & CallerVerifier.GetString2(-1144076964) & RetryCount
                ' As in the HttpClient flow, Url becomes parentSessionId only when LoopIndex is
                ' not 0 and Url is not empty.
                If LoopIndex = 0 Then
                ElseIf Url.Length > 0 Then
                    Connection.parentSessionId = Url
                End If
                Connection.terminalId = ProxyConfig.POS_1155_TerminalId
                Connection.currencyCode = 978
                Connection.showReceipt = True
                Connection.showTransactionResult = True
                ' cashRegisterId reads the same PaymentMethods column and row as Host above, and
                ' merchantReference copies it.
                Connection.cashRegisterId = SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethods, CallerVerifier.GetString2(-1144019105), AttemptIndex)
                Connection.merchantReference = Connection.cashRegisterId
                Connection.paymentMethod = CStr(IIf(IsSecure, CallerVerifier.GetString2(-1144016164), CallerVerifier.GetString2(-1144010014)))
                Connection.amount = ReadLength
                Connection.tipAmount = StatusCode
                ' maxInstalments is set from BufferSize even when it is 0, unlike Instalments in
                ' the other flow.
                Connection.maxInstalments = BufferSize

                ' ResolveProviderId turns the model's ProviderId into an entry whose flag tells if
                ' it resolved. On failure its label holds the text shown to the user, and on
                ' success it becomes aadeProviderId.
                Dim Cache As CacheEntry = ResolveProviderId(Result2.ProvidersData.ProviderId)
                If Not Cache.GetFlag() Then
                    If LogMemo IsNot Nothing Then LogMemo.Text = Cache.GetLabel()
                    If ResponseMemo IsNot Nothing Then ResponseMemo.Text = Cache.GetLabel()
                    UseProxy = False
                    Exit Try
                End If
                Connection.aadeProviderId = Cache.GetLabel()
                Connection.aadeProviderSignatureData = Result2.ProvidersData.Uid
                Connection.aadeProviderSignature = Result2.ProvidersData.Signature
                ' A positive Offset marks the session as preloaded and writes 5 into the shared
                ' CachedConfig.Viva.POS_Timeout. The polling loop below and later calls that reuse
                ' these cached settings then stop after about 5 seconds.
                If Offset > 0 Then
                    Connection.aadePreloaded = True
                    Connection.aadePreloadedDuration = Offset
                    CachedConfig.Viva.POS_Timeout = 5
                End If

                ' The serialized session goes to LogMemo and then into the request body as UTF-8
                ' bytes. ContentLength must be set before the request stream is opened.
                Dim Cookie As String = JsonConvert.SerializeObject(Connection, JsonSettings)
                If LogMemo IsNot Nothing Then LogMemo.Text = Cookie
                Dim Buffer As Byte() = Encoding.UTF8.GetBytes(Cookie)
                WebRequest.ContentLength = Buffer.Length
                Dim ResponseStream As Stream = WebRequest.GetRequestStream()
                ResponseStream.Write(Buffer, 0, Buffer.Length)
                ResponseStream.Close()

                Dim Boundary As String = String.Empty
                Try
                    ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017810)
                    ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 50
                    ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                    ServiceRegistry.GetProgressForm2().Refresh()

                    ' GetResponse blocks until the terminal service answers or the 100-second
                    ' timeout runs out. A non-success status raises a WebException, which is
                    ' handled below.
                    Dim WebResponse As HttpWebResponse = CType(WebRequest.GetResponse(), HttpWebResponse)
                    Using ResponseReader As New StreamReader(WebResponse.GetResponseStream())
                        Boundary = ResponseReader.ReadToEnd()
                        ' A non-empty body is shown as is and counts as a failure. Only an empty
                        ' body starts polling for the session status.
                        If Boundary = String.Empty Then
                            Dim Progress As New BootstrapHelper.ProgressReporter()
                            Dim IsRetry As Boolean = False
                            Dim Delay As TimeSpan
                            PollStartedAt = Now
                            ' Each pass sleeps 500 ms on the calling thread and asks
                            ' GetSessionStatus for the session. With POS_Timeout 60, the loop
                            ' makes about 120 passes or fewer, depending on how long each call
                            ' takes.
                            Do
                                Threading.Thread.Sleep(500)
                                Progress = CType(GetSessionStatus(Connection.sessionId), BootstrapHelper.ProgressReporter)
                                ' A 200 status always ends the loop. success maps to Success, and
                                ' either abort flag maps to Aborted, while a 200 with none of the
                                ' three flags still ends it and counts as failure below.
                                If Progress.statusCode = HttpStatusCode.OK Then
                                    If Progress.success Then
                                        Progress.Result = BootstrapHelper.ResultCode.Success
                                    ElseIf Progress.abortOperation Then
                                        Progress.Result = BootstrapHelper.ResultCode.Aborted
                                    ElseIf Progress.abortSuccess Then
                                        Progress.Result = BootstrapHelper.ResultCode.Aborted
                                    End If
                                    IsRetry = True
                                End If
                                ' A status of 300 or higher ends the loop as Failed. Codes below
                                ' 300 other than 200 keep it polling until the time limit.
                                If Not (Progress.statusCode < 300) Then
                                    IsRetry = True
                                    Progress.Result = BootstrapHelper.ResultCode.Failed
                                End If
                                ' The elapsed time is measured from PollStartedAt, a module field
                                ' set just before the loop.
                                Delay = Now.Subtract(PollStartedAt)
                            Loop Until IsRetry Or Delay.TotalSeconds > CachedConfig.Viva.POS_Timeout

                            ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017627)
                            ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 80
                            ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                            ServiceRegistry.GetProgressForm2().Refresh()

                            ' The final poll state is appended to the empty body, so ResponseMemo
                            ' shows it after the Using block.
                            Dim Reason As String = JsonConvert.SerializeObject(Progress)
                            Boundary &= Reason
                            ' Only the success flag decides acceptance here, whatever Result was
                            ' set in the loop or left from a timeout.
                            If Progress.success Then
                                ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144017223)
                                ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 90
                                ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                ServiceRegistry.GetProgressForm2().Refresh()
                                UseProxy = True
                                If StatusLabel IsNot Nothing Then
                                    StatusLabel.Text = CallerVerifier.GetString2(-1144017258)
                                    Picture.Image = ImageResources.GetBitmap1153()
                                    Form.Refresh()
                                End If
                                If HasContent And LineCount > 0 Then
                                    Dim Message As String = String.Empty
                                    ' The extra fragment is built only for AADE_Paroxos 5.
                                    ' LineCount 3 picks one middle piece, and all other counts
                                    ' pick the other.
                                    If Result2.AADE_Paroxos = 5 Then Message = CallerVerifier.GetString2(-1144017314) & AppHelper.EscapeQuotes(CStr(Result2.ProvidersData.ProviderId)) & CallerVerifier.GetString2(-1144016215) & IIf(LineCount = 3, CallerVerifier.GetString2(-1144016224), CallerVerifier.GetString2(-1144016202)) & CallerVerifier.GetString2(-1144074412) & AppHelper.EscapeQuotes(Result2.ProvidersData.Signature) & CallerVerifier.GetString2(-1144101247)
                                    If LineCount = 1 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(Progress.aadeTransactionId)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(Reason) & CallerVerifier.GetString2(-1144101247) & Message & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 2 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017043) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017060) & AppHelper.EscapeQuotes(CStr(Progress.aadeTransactionId)) & CallerVerifier.GetString2(-1144077124) & AppHelper.EscapeQuotes(Reason) & CallerVerifier.GetString2(-1144101247) & Message & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 3 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144017095) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(Progress.aadeTransactionId)) & CallerVerifier.GetString2(-1144016658) & AppHelper.EscapeQuotes(Reason) & CallerVerifier.GetString2(-1144101247) & Message & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    ElseIf LineCount = 4 Then
                                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1144016943) & Timeout2.ToString() & CallerVerifier.GetString2(-1144017024) & AppHelper.EscapeQuotes(CStr(Progress.aadeTransactionId)) & CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(Reason) & CallerVerifier.GetString2(-1144101247) & Message & CallerVerifier.GetString2(-1144077231) & ItemIndex.ToString()
                                    End If
                                    ' The record embeds aadeTransactionId and the poll JSON, using
                                    ' the same per-LineCount templates and result handling as the
                                    ' HttpClient success path.
                                    If DataAccess2.ExecuteWithStatus(AppHelper.LastReportPath, 30, False, False, False) > 0 Then
                                        ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144016696)
                                        ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 95
                                        ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                        ServiceRegistry.GetProgressForm2().Refresh()
                                        GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144016755))
                                    Else
                                        XtraMessageBox.Show(CallerVerifier.GetString2(-1144016770), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End If
                                End If
                            Else
                                ' As in the other flow, this label is replaced by the failure text
                                ' after the Using block because UseProxy is False.
                                ServiceRegistry.GetProgressForm2().TitleLabel.Text = CallerVerifier.GetString2(-1144016256)
                                ServiceRegistry.GetProgressForm2().ProgressBar.EditValue = 90
                                ServiceRegistry.GetProgressForm2().ProgressBar.Update()
                                ServiceRegistry.GetProgressForm2().Refresh()
                                UseProxy = False
                                If StatusLabel IsNot Nothing Then
                                    StatusLabel.Text = CallerVerifier.GetString2(-1144016444)
                                    Picture.Image = ImageResources.GetBitmap1153()
                                    Form.Refresh()
                                End If
                            End If
                        End If
                    End Using
                Catch WebFailure As WebException
                    Try
                        ' The error body is read from the response attached to the exception. When
                        ' there is none, that read throws and the secondary message is shown
                        ' instead.
                        Dim FailedResponse As HttpWebResponse = CType(WebFailure.Response, HttpWebResponse)
                        Dim FailedStream As Stream = FailedResponse.GetResponseStream()
                        Dim FailedReader As New StreamReader(FailedStream)
                        Boundary = FailedReader.ReadToEnd()
                    Catch ReadError As Exception
                        Boundary = ReadError.Message
                    End Try
                End Try

                ' The memo keeps its earlier text when Boundary is empty.
                If ResponseMemo IsNot Nothing And Boundary <> String.Empty Then ResponseMemo.Text = Boundary
                If Not UseProxy Then
                    If StatusLabel IsNot Nothing Then
                        StatusLabel.Text = CallerVerifier.GetString2(-1144016585)
                        Picture.Image = ImageResources.BitmapResource006()
                        Form.Refresh()
                    End If
                End If
                Options.Close()
            Catch WriteError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) & WriteError.Message.ToString(), 10000)
                If ResponseMemo IsNot Nothing Then ResponseMemo.Text = WriteError.Message.ToString()
                UseProxy = False
            End Try
        End If

        ' After a failed or refused payment with AADE_Paroxos 5, the model's Uid and Signature are
        ' checked again, and a 5-second alert appears when VerifySignature returns True.
        If Not UseProxy And Result2.AADE_Paroxos = 5 Then
            If InvoiceModels.VerifySignature(Result2.ProvidersData.Uid, Result2.ProvidersData.Signature) Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144014594), 5000)
            End If
        End If
        ' Returns True only for a Status 3, Result 1 reply or a polled session marked success.
        ' Every validation failure, exception, refusal or timeout returns False.
        Return UseProxy
    End Function

End Module
