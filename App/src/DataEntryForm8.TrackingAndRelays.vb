' Adds to the form four async routines that talk to a remote shipping API, each building its URL
' from PaymentGateway2.CachedConfig.ASP_EndPoint plus a fixed path and sending the API token
' behind a fixed prefix in one header. LookupOrder fetches a record for the code typed in
' TextEdit16, shows the raw reply in MemoEdit2, opens its tracking link and switches to the
' tracking tab. The tracking button hands the same code to PaymentGateway2.ValidateCodeAsync. The
' relays routine sends a quote request built from the relay fields and shows the raw reply.
' btn_create_shipment builds a shipment from the form and the package grid, posts it, records the
' returned shipment uuid against _orderNumber and, when CheckEdit1 is checked, saves both the
' request and the reply JSON to disk.
Imports System.Net
Imports System.Net.Http
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports Newtonsoft.Json
Imports RestSharp

Partial Public NotInheritable Class DataEntryForm8
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Every step sits inside Try, because an exception that escapes an Async Sub has no caller to
    ''' catch it. The text of TextEdit16 is appended as typed after the endpoint and a fixed path.
    ''' </summary>
    Private Async Sub LookupOrder()

        Try
            ' The client is disposed after this single request, and the response is disposed by
            ' the inner Using.
            Using client As New HttpClient()

                Dim request As New HttpRequestMessage(HttpMethod.Get, PaymentGateway2.CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144006004) & TextEdit16.Text)
                request.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144006048), CallerVerifier.GetString2(-1144069704))
                request.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))

                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.ASP_APIToken)

                Using response As HttpResponseMessage = Await client.SendAsync(request)
                    Try
                        ' A non-success status puts only the status name into MemoEdit2 and
                        ' returns, so the body is never read or parsed in that case.
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        MemoEdit2.Text = response.StatusCode.ToString()
                        Return
                    End Try

                    ' readError tells a failed read apart from an empty body: a failed read shows
                    ' an error alert with the full exception, and an empty body does nothing at
                    ' all.
                    Dim readError As Exception = Nothing
                    Dim responseContent As String = String.Empty
                    Try
                        responseContent = Await response.Content.ReadAsStringAsync()
                    Catch ex As Exception
                        readError = ex
                    End Try

                    If readError IsNot Nothing Then
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) & readError.ToString(), 5000)
                    Else
                        If responseContent <> String.Empty Then

                            ' The raw JSON is shown before parsing, so it stays visible even if
                            ' deserializing or the steps below throw, which the outer handler then
                            ' reports.
                            MemoEdit2.Text = responseContent
                            Dim result As PaymentGateway2.ApiResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.ApiResponse)(responseContent)
                            Dim shipment = result.data.shipment
                            Dim trackingLink As String = shipment.tracking.trackingLink
                            Dim trackingUri As Uri = Nothing
                            ' Only an absolute http or https link is opened. A missing or
                            ' malformed link is skipped silently, because TryCreate returns False
                            ' for Nothing, and the tab is still switched.
                            If Uri.TryCreate(trackingLink, UriKind.Absolute, trackingUri) AndAlso (trackingUri.Scheme = Uri.UriSchemeHttp OrElse trackingUri.Scheme = Uri.UriSchemeHttps) Then
                                Process.Start(trackingUri.AbsoluteUri)
                            End If
                            XtraTabControl1.SelectedTabPage = btraking
                        End If

                    End If
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The button is disabled while the call runs and is always enabled again in Finally.
    ''' ValidateCodeAsync gets MemoEdit2 so that it can write its own output there.
    ''' </summary>
    Private Async Sub btn_tracking_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click

        Try
            SimpleButton3.Enabled = False

            ' Only an empty box is rejected here, so a code made only of spaces is still sent.
            If TextEdit16.Text.Length > 0 Then
                Dim trackok As Boolean = Await PaymentGateway2.ValidateCodeAsync(TextEdit16.Text, MemoEdit2)
            Else
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144172015), 5000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            SimpleButton3.Enabled = True
        End Try

    End Sub

    Private Async Sub btn_get_relays_Click()

        Try
            ' The configuration is loaded only when the endpoint is Nothing, so an endpoint that
            ' is set but empty is not reloaded.
            If PaymentGateway2.CachedConfig.ASP_EndPoint Is Nothing Then
                PaymentGateway2.LoadConfig()
            End If

            ' Or keeps the protocols that are already enabled and adds TLS 1.2. This setting is
            ' process-wide, so it affects every later connection.
            ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12

            Dim clientOptions As New RestClientOptions()

            Dim client = New RestClient(clientOptions)

            Dim request As New RestRequest(PaymentGateway2.CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144171558))

            request.AddHeader(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
            request.AddHeader(CallerVerifier.GetString2(-1144006048), CallerVerifier.GetString2(-1144069704))

            request.AddHeader(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1144069704))

            request.AddHeader(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.ASP_APIToken)
            request.AddHeader(CallerVerifier.GetString2(-1144063519), CallerVerifier.GetString2(-1144171603))

            Dim quoteRequest As New PaymentGateway2.ShippingInfo
            quoteRequest.zipcode = TextEdit20.Text
            ' CInt turns a Nothing EditValue into 0 and throws on text that is not numeric, which
            ' the outer handler reports. Halves round to the even number, so 1250.5 becomes 1250.
            quoteRequest.weightInGram = CInt(TextEdit17.EditValue)
            quoteRequest.area = TextEdit19.Text
            quoteRequest.countryCode = TextEdit18.Text


            quoteRequest.isCod = CheckEdit4.Checked
            ' The same CInt rules apply here, so 1999.5 cents becomes 2000.
            quoteRequest.codAmountInCents = CInt(TextEdit21.EditValue)

            Dim jsonBody As String = String.Empty

            jsonBody = JsonConvert.SerializeObject(quoteRequest, ApiClient.JsonSettings)

            request.AddStringBody(jsonBody, DataFormat.Json)

            Dim response As RestResponse = Await client.ExecuteAsync(request)

            ' Only the raw reply text is shown, and nothing is parsed here.
            MemoEdit2.Text = response.Content
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)

        End Try

    End Sub

    ''' <summary>
    ''' The splash form and the disabled button are both undone in Finally, so every exit restores
    ''' them, including a failed validation and the early Return after a grid error.
    ''' </summary>
    Private Async Sub btn_create_shipment()

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            SimpleButton1.Enabled = False

            If ValidateInput() Then
                Dim contact As New PaymentGateway2.CustomerContact()
                Dim address As New PaymentGateway2.PostalAddress()
                Dim notification As New PaymentGateway2.CustomerNotification()
                notification.sendSms = CheckEdit2.Checked

                contact.name = TextEdit1.Text
                contact.company = TextEdit15.Text
                contact.phone = TextEdit14.Text
                contact.mobile = TextEdit13.Text
                contact.email = TextEdit12.Text
                address.street = TextEdit11.Text
                address.number = TxtMotif_arret.Text
                address.area = TextEdit9.Text
                address.zipcode = TextEdit5.Text
                address.province = TextEdit7.Text
                address.countryIsoCode = TextEdit8.Text
                address.floor = TextEdit6.Text
                contact.address = address

                Dim svc As New PaymentGateway2.CashOnDeliveryTotal

                ' The cash-on-delivery total uses the same CInt rounding as the quote amounts.
                svc.codTotalInCents = CInt(TextEdit22.EditValue)

                Dim shipment As New PaymentGateway2.ShipmentRequest
                shipment.pdf_request = CheckEdit3.Checked
                shipment.integrationUuid = Txt_email2.Text
                shipment.carrierUuid = CStr(LookUpEdit1.EditValue)
                ' Only the date part is kept, and the time of day is dropped.
                shipment.pickUpDate = DateEdit1.DateTime.Date

                shipment.services = svc
                shipment.relatedId = TextEdit4.Text
                shipment.relatedId2 = TextEdit3.Text
                shipment.notes = MemoEdit1.Text
                shipment.customer_notification = notification
                shipment.recipient = contact


                'A recriptional zone for packages
                Try
                    GridView1.CloseEditor()
                    ' If the row commit fails, packages stays Nothing. An empty grid instead gives
                    ' an empty list.
                    If GridView1.UpdateCurrentRow() Then

                        shipment.packages = New List(Of PaymentGateway2.LineItem)
                        Dim RowCount As Integer = GridView1.DataRowCount() - 1
                        Dim count As Integer = 0
                        ' RowCount is the last row index. With 3 rows it is 2, so count takes the
                        ' values 0, 1 and 2. With no rows it is -1, and the loop never runs.
                        While (count <= RowCount)
                            Dim package As New PaymentGateway2.LineItem

                            package.weightInGram = GridView1.GetRowCellValue(count, CallerVerifier.GetString2(-1144172130))

                            package.dimensions = New PaymentGateway2.Dimensions

                            package.dimensions.widthInCm = GridView1.GetRowCellValue(count, CallerVerifier.GetString2(-1144172189))
                            package.dimensions.depthInCm = GridView1.GetRowCellValue(count, CallerVerifier.GetString2(-1144172173))
                            package.dimensions.heightInCm = GridView1.GetRowCellValue(count, CallerVerifier.GetString2(-1144172221))

                            shipment.packages.Add(package)
                            count = count + 1
                        End While
                    End If

                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144172206) & ex.Message.ToString(), 10000)
                    ' A grid error ends the routine here, so nothing is posted and no file is
                    ' written.
                    Return
                End Try

                Dim clientOptions As New RestClientOptions()

                Dim client = New RestClient(clientOptions)

                Dim request As New RestRequest(PaymentGateway2.CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144172253), Method.Post)

                request.AddHeader(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1144013257))
                request.AddHeader(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.ASP_APIToken)

                Dim jsonBody As String = String.Empty

                ' These local settings, not ApiClient.JsonSettings, give dates a fixed format
                ' string and indented output. The saved file and the posted body are the same
                ' string.
                Dim serializerSettings As New JsonSerializerSettings()
                serializerSettings.DateFormatString = CallerVerifier.GetString2(-1144098317)
                serializerSettings.Formatting = Formatting.Indented

                jsonBody = JsonConvert.SerializeObject(shipment, serializerSettings)
                If CheckEdit1.Checked Then

                    Dim nw As String = AppHelper.GetOrCreateFolder()
                    Dim pth As String = AppHelper.CombinePathSegments(nw, CallerVerifier.GetString2(-1144172237) & _orderNumber & CallerVerifier.GetString2(-1144120764))
                    AppHelper.WriteTextFileWithEncodingName(pth, jsonBody, CallerVerifier.GetString2(-1144098366))
                End If
                request.AddStringBody(jsonBody, DataFormat.Json)


                Dim json As String = String.Empty
                Dim postError As Exception = Nothing

                Try
                    Dim response As RestResponse = Await client.ExecutePostAsync(request)

                    json = response.Content
                    ' The reply is parsed whatever its status. If parsing throws, the outer catch
                    ' at exC handles it, and the reply file below is not written.
                    Dim returned As PaymentGateway2.Envelope = JsonConvert.DeserializeObject(Of PaymentGateway2.Envelope)(json)

                    Try
                        ' If the reply has no shipments or no Data, the indexing here throws. The
                        ' inner catch shows its own alert, and the code still goes on to save the
                        ' reply file.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144172281) & AppHelper.EscapeQuotes(returned.Data.Shipments(0).uuid) & CallerVerifier.GetString2(-1144064406) & _orderNumber
                        Dim pre As Integer
                        ' The statement text is stored in the shared DataAccess.ControlTypeName
                        ' first and is then passed for execution. It is built from a fixed prefix,
                        ' the escaped uuid of the first returned shipment, a fixed infix and
                        ' _orderNumber.
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, pre, 30)
                        ' A pre value above zero after the call shows one alert, and any other
                        ' value shows a different one.
                        If pre > 0 Then
                            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144171787), 5000)
                        Else

                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144171844), 10000)
                        End If
                    Catch exi As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144171905), 10000)
                    End Try
                    If CheckEdit1.Checked Then
                        Dim nw As String = AppHelper.GetOrCreateFolder()
                        ' The reply file goes in the same folder as the request file, with a
                        ' different name prefix but the same order number, suffix and encoding
                        ' name.
                        Dim pth As String = AppHelper.CombinePathSegments(nw, CallerVerifier.GetString2(-1144171978) & _orderNumber & CallerVerifier.GetString2(-1144120764))
                        AppHelper.WriteTextFileWithEncodingName(pth, json, CallerVerifier.GetString2(-1144098366))
                    End If

                Catch exC As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144016612) & exC.Message.ToString(), 10000)
                    ' A failure here raises two alerts: a timed one with just the message right
                    ' away, and then the error alert below with the full exception.
                    postError = exC
                End Try


                If postError IsNot Nothing Then
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144061013) & postError.ToString(), 5000)

                End If
            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            SimpleButton1.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

End Class
