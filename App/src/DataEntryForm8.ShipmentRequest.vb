' Builds a shipment request from the form's editors and its package grid, posts it as JSON to the
' configured endpoint, and reads carrier entries from the reply. The send runs as an Async Sub
' that disables SimpleButton1 while it works and re-enables it in a Finally block, so a failed
' call cannot leave the button locked. Nothing is built or sent unless ValidateInput returns True.
' Each grid row becomes one package, and the request body can be saved to a file before sending.
' Failures at each stage are shown through GridHelper alerts and are not rethrown.
Imports DevExpress.XtraEditors
Imports InvoiceModels
Imports PaymentGateway2
Imports System.Net.Http
Imports Newtonsoft.Json

Partial Public NotInheritable Class DataEntryForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Disabling the button first stops a second click from starting another request while the
    ''' awaited send is still running.
    ''' </summary>
    Private Async Sub SendShipmentRequest()
        SimpleButton1.Enabled = False
        Try
            If ValidateInput() Then
                ' Three contract objects are filled from the text editors and nested: the address
                ' goes into the contact, and the contact and the SMS flag are then attached to the
                ' request.
                Dim CarrierIntegrationOrderContract As New CustomerContact
                Dim CarrierIntegrationAddressContract As New PaymentGateway2.PostalAddress
                Dim CarrierIntegrationCustomerNotificationContract As New CustomerNotification
                CarrierIntegrationCustomerNotificationContract.sendSms = CheckEdit2.Checked
                CarrierIntegrationOrderContract.name = TextEdit1.Text
                CarrierIntegrationOrderContract.company = TextEdit15.Text
                CarrierIntegrationOrderContract.phone = TextEdit14.Text
                CarrierIntegrationOrderContract.mobile = TextEdit13.Text
                CarrierIntegrationOrderContract.email = TextEdit12.Text
                CarrierIntegrationAddressContract.street = TextEdit11.Text
                CarrierIntegrationAddressContract.number = TextEdit10.Text
                CarrierIntegrationAddressContract.area = TextEdit9.Text
                CarrierIntegrationAddressContract.zipcode = TextEdit5.Text
                CarrierIntegrationAddressContract.province = TextEdit7.Text
                CarrierIntegrationAddressContract.countryIsoCode = TextEdit8.Text
                CarrierIntegrationAddressContract.floor = TextEdit6.Text
                CarrierIntegrationOrderContract.address = CarrierIntegrationAddressContract
                Dim CarrierIntegrationContract As New ShipmentRequest
                CarrierIntegrationContract.pdf_request = CheckEdit3.Checked
                CarrierIntegrationContract.integrationUuid = TextEdit2.Text
                CarrierIntegrationContract.carrierUuid = CStr(LookUpEdit1.EditValue)
                ' Taking .Date drops the time portion, so only the calendar day of the pick-up is
                ' sent.
                CarrierIntegrationContract.pickUpDate = DateEdit1.DateTime.Date
                CarrierIntegrationContract.relatedId = TextEdit4.Text
                CarrierIntegrationContract.relatedId2 = TextEdit3.Text
                CarrierIntegrationContract.notes = MemoEdit1.Text
                CarrierIntegrationContract.customer_notification = CarrierIntegrationCustomerNotificationContract
                CarrierIntegrationContract.recipient = CarrierIntegrationOrderContract

                Try
                    ' CloseEditor commits any cell value still being typed, and UpdateCurrentRow
                    ' posts that row to the data source; packages are collected only when the post
                    ' succeeds, otherwise packages is left unset.
                    GridView1.CloseEditor()
                    If GridView1.UpdateCurrentRow Then
                        'Add Boxes
                        CarrierIntegrationContract.packages = New List(Of PaymentGateway2.LineItem)

                        ' Each data row becomes one package, in row order: a grid with three rows
                        ' yields three packages, and an empty grid yields an empty list. Cell
                        ' values arrive as Object and are converted on assignment.
                        For i As Integer = 0 To GridView1.DataRowCount - 1
                            Dim CarrierIntegrationBoxContract As New PaymentGateway2.LineItem
                            CarrierIntegrationBoxContract.weightInGram = GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144172130))
                            CarrierIntegrationBoxContract.dimensions = New Dimensions
                            CarrierIntegrationBoxContract.dimensions.widthInCm = GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144172189))
                            CarrierIntegrationBoxContract.dimensions.depthInCm = GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144172173))
                            CarrierIntegrationBoxContract.dimensions.heightInCm = GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144172221))

                            CarrierIntegrationContract.packages.Add(CarrierIntegrationBoxContract)
                        Next


                    End If
                Catch ex As Exception
                    ' A failure while reading the grid is shown for ten seconds, but the send
                    ' still goes ahead with whatever packages were added before the failure.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144172206) & ex.Message.ToString, 10000)
                End Try
                Dim client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Post, PaymentGateway2.CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144172253))
                ' This header's value is a fixed prefix followed by the cached API token, and it
                ' applies to this request only; the next header is set on the client's defaults
                ' instead.
                request.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.ASP_APIToken)

                client.DefaultRequestHeaders.TryAddWithoutValidation(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1144013257))
                Dim output As String = String.Empty
                ' The body is serialized once with ApiClient.JsonSettings, so the optional saved
                ' file matches exactly what is sent.
                output = Newtonsoft.Json.JsonConvert.SerializeObject(CarrierIntegrationContract, ApiClient.JsonSettings)
                ' When CheckEdit1 is checked, the JSON is written to a folder from
                ' GetOrCreateFolder, with the order number between two fixed parts of the file
                ' name.
                If CheckEdit1.Checked Then
                    Dim pt1 As String = AppHelper.GetOrCreateFolder
                    Dim ff2 As String = AppHelper.CombinePathSegments(pt1, CallerVerifier.GetString2(-1144172237) & Me._orderNumber & CallerVerifier.GetString2(-1144120764))
                    AppHelper.WriteTextFileWithEncodingName(ff2, output, CallerVerifier.GetString2(-1144098366))
                End If
                Dim stringContent As New StringContent(output, Nothing, CallerVerifier.GetString2(-1144069704))
                stringContent.Headers.ContentType = New Headers.MediaTypeHeaderValue(CallerVerifier.GetString2(-1144069704))

                request.Content = stringContent


                request.Content.Headers.ContentType = New Headers.MediaTypeHeaderValue(CallerVerifier.GetString2(-1144069704))

                Dim responsecontent As HttpResponseMessage = Await client.SendAsync(request)
                Try
                    ' A non-success status only shows the status code name in an alert; the body
                    ' is still read and parsed afterwards.
                    responsecontent.EnsureSuccessStatusCode()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(responsecontent.StatusCode.ToString, 10000)
                End Try
                Dim _Exception As Exception = Nothing
                Dim responseText As String = String.Empty
                Try
                    ' The response content type is replaced with the same media type used for the
                    ' request before the body is read, because ReadAsStringAsync picks its text
                    ' decoding from that header.
                    responsecontent.Content.Headers.ContentType = New Headers.MediaTypeHeaderValue(CallerVerifier.GetString2(-1144069704))
                    responseText = Await responsecontent.Content.ReadAsStringAsync

                Catch ex As Exception
                    _Exception = ex
                End Try
                ' If the body could not be read, the saved exception is shown for five seconds; an
                ' empty body ends the method without any message.
                If responseText Is Nothing Then
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634) & _Exception.ToString, 5000)
                    Return
                End If

                If responseText = String.Empty Then Return


                Dim jsonformattedstring = responseText
                ' The reply is parsed twice: once into MarkingResponse through Newtonsoft, and
                ' once as a System.Text.Json node tree so the keyed carrier object can be walked.
                Dim responseModel As InvoiceModels.MarkingResponse = JsonConvert.DeserializeObject(Of InvoiceModels.MarkingResponse)(jsonformattedstring)

                Dim replyNode As System.Text.Json.Nodes.JsonNode = System.Text.Json.JsonSerializer.Deserialize(Of System.Text.Json.Nodes.JsonNode)(jsonformattedstring)
                ' If this property is missing or is not a JSON object, this line throws, and the
                ' outer handler shows the alert.
                Dim carrierNodes As System.Text.Json.Nodes.JsonObject = replyNode(CallerVerifier.GetString2(-1144005791)).AsObject
                Dim listuuid As New List(Of CarrierInfo)
                ' Each entry of the object becomes one CarrierInfo, whatever its key, with slug
                ' and uuid read from the entry's value; an object with two entries gives a list of
                ' two.
                For Each xxx As KeyValuePair(Of String, System.Text.Json.Nodes.JsonNode) In carrierNodes.AsEnumerable
                    Dim carrier As New CarrierInfo
                    carrier.slug = CStr(xxx.Value(CallerVerifier.GetString2(-1144005774)))
                    carrier.uuid = CStr(xxx.Value(CallerVerifier.GetString2(-1144005809)))
                    listuuid.Add(carrier)

                Next


            End If
        Catch ex As Exception
            ' Any failure not handled earlier, from building, sending or parsing, ends up here as
            ' a ten-second alert.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            SimpleButton1.Enabled = True
        End Try
    End Sub
End Class
