' Builds an XML notice for one record, optionally archives it, and posts it to a remote service;
' SubmitXml_Click awaits SaveAsync, which does all of this. SaveAsync loads the record's DataSet
' and then the PaymentGateway2 session for the same id, and both sources feed the XML written into
' a memory stream. The finished text is shown in a memo and, when PostXML is set, sent with key
' and secret headers; the reply is then parsed for a result code. A success code leads to a
' database update and a screen refresh. Every early exit returns False, and the wait form opened
' near the start is closed in Finally.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Xml
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers

Partial Public Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the notice was posted, the service answered with the success code and
    ''' the database update touched at least one row. With PostXML False the result stays False even
    ''' when the XML was built and archived. The options argument is passed through by the caller.
    ''' </summary>
    Private Async Function SaveAsync(ReportId As Integer, ExportXmlEnabled As Boolean, ShowStatusMessages As Boolean, OutText As MemoEdit, OutText_Server_Risposta As MemoEdit, PostXML As Boolean, options As Integer) As Task(Of Boolean)
        ' DataImporter.LastResult is reset on every call, so a failed call never leaves the
        ' previous record's data there; its Data is filled in only once the DataSet has loaded.
        DataImporter.LastResult = New DataImporter.ReportOptions()
        Dim StatusMessage As String = String.Empty
        Try
            ' Both guard checks sit inside the Try, so the Finally that closes the wait form runs
            ' even though the form has not been shown yet.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099471), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099324), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Dim ReportData As DataSet

            ' The wait form stays up for the whole build-and-post sequence; every Return and every
            ' exception below passes through the Finally that closes it.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' Rejects zero and negative ids, for example 0 or -5, before any data access.
            If Not ReportId > 0 Then
                StatusMessage = CallerVerifier.GetString2(-1144109333)
                If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            'recupero i dati della comunicazione
            ReportData = LoadRecordDataSet(ReportId, True, 2)
            ' The message is assembled as prefix, then the id as text, then suffix.
            If ReportData Is Nothing Then
                StatusMessage = CallerVerifier.GetString2(-1144111025) & CStr(ReportId) & CallerVerifier.GetString2(-1144005850)
                If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            DataImporter.LastResult.Data = ReportData

            ' Or evaluates both operands, so the export happens when either the caller's flag or
            ' the AD_ExportXML setting is True. The raw DataSet is saved into the folder kept in
            ' _downloadFolder.
            If ExportXmlEnabled Or InvoiceModels.Status.AD_ExportXML Then
                _downloadFolder = AppHelper.GetOrCreateFolder()
                AppHelper.SaveDataSetAsXml(ReportData, AppHelper.CombinePathSegments(_downloadFolder, CallerVerifier.GetString2(-1144459726)), False)
            End If

            ' The session must be loaded here, before any PaymentGateway2.SessionState member is
            ' read below, and it is loaded for the same id as the DataSet.
            PaymentGateway2.LoadSession(ReportId)

            ' The first row of this table is the main record. If the table has no rows, Rows(0)
            ' throws and the outer Catch reports it. The same column later picks the nested block:
            ' 1, 2 and 3 write one, and 0 is refused here.
            If ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459760)) = 0 Then
                StatusMessage = CallerVerifier.GetString2(-1144459270)
                If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            If PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_notDefined Then
                StatusMessage = CallerVerifier.GetString2(-1144459337)
                If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            'inizio scrittura XML
            DataImporter.LoadConfiguration()

            Dim xmlStream As New System.IO.MemoryStream
            ' The document is written to memory in DataImporter.XmlEncoding and later read back
            ' with byte-order-mark detection, so the decoded text follows whatever preamble that
            ' encoding writes.
            Dim xmlTextWriter As New XmlTextWriter(xmlStream, DataImporter.XmlEncoding)

            xmlTextWriter.WriteStartDocument()
            ' Formatting is set after the declaration but before the first element, so every
            ' element below is indented by two spaces.
            xmlTextWriter.Formatting = System.Xml.Formatting.Indented
            xmlTextWriter.Indentation = 2
            ' The root element, with a namespace, receives three attributes; it and the element
            ' opened at 79 stay open until the two WriteEndElement calls at the end.
            xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144459406), CallerVerifier.GetString2(-1144459432))
            xmlTextWriter.WriteAttributeString(CallerVerifier.GetString2(-1144110570), CallerVerifier.GetString2(-1144459432))
            xmlTextWriter.WriteAttributeString(CallerVerifier.GetString2(-1144110135), CallerVerifier.GetString2(-1144110119))
            xmlTextWriter.WriteAttributeString(CallerVerifier.GetString2(-1144110110), CallerVerifier.GetString2(-1144459468))

            xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144459020))

            AppHelper.WriteIntXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098487), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459760)), String.Empty, String.Empty)

            If PaymentGateway2.SessionState.transmissionFailure Then
                ' Only when the session reports a transmission failure: a column value of the main
                ' row is read through a late-bound property get, and one character of its string
                ' is taken at the index parsed from a constant. A suffix is appended, and the
                ' result is formatted into an XML comment.
                xmlTextWriter.WriteComment(String.Format(CallerVerifier.GetString2(-1144459043), CStr(CallByName(ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459128)), CallerVerifier.GetString2(-1144459112), CallType.Get).ToString()(CInt(CallerVerifier.GetString2(-1144459166)))) & CallerVerifier.GetString2(-1144121859)))
            End If

            ' This value comes from the first row of a different table than the main record.
            AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098502), ReportData.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0).Item(CallerVerifier.GetString2(-1144106143)), String.Empty, String.Empty, False)

            ' The element name and the column name are the same string here.
            AppHelper.WriteIntXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098548), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144098548)), String.Empty, String.Empty)

            ' The service type chooses which of two constant values goes into each of the next two
            ' elements. For ST_TR both get the first value. ST_UR swaps the first element to the
            ' second value. ST_MO puts the second value in the second element and adds the agreed
            ' period start and end dates, both in the same format. Any other defined type writes
            ' neither element.
            If PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_ST_TR Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098529), CallerVerifier.GetString2(-1144116449), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098080), CallerVerifier.GetString2(-1144116449), String.Empty, String.Empty, False)
            ElseIf PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_ST_UR Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098529), CallerVerifier.GetString2(-1144116478), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098080), CallerVerifier.GetString2(-1144116449), String.Empty, String.Empty, False)
            ElseIf PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_ST_MO Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098529), CallerVerifier.GetString2(-1144116449), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098080), CallerVerifier.GetString2(-1144116478), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098104), Format(PaymentGateway2.SessionState.fromAgreedPeriodDate, CallerVerifier.GetString2(-1144098317)), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098091), Format(PaymentGateway2.SessionState.toAgreedPeriodDate, CallerVerifier.GetString2(-1144098317)), String.Empty, String.Empty, False)
            End If

            ' The same two constants are reused: mixedService True selects the second one, False
            ' the first.
            AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098116), IIf(PaymentGateway2.SessionState.mixedService, CallerVerifier.GetString2(-1144116478), CallerVerifier.GetString2(-1144116449)), String.Empty, String.Empty, False)

            ' Only ST_UR records carry these two extra columns of the main row.
            If PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_ST_UR Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098175), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459192)), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098199), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459169)), String.Empty, String.Empty, False)
            End If

            If PaymentGateway2.SessionState.transmissionFailure Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144103058), CallerVerifier.GetString2(-1144101506), String.Empty, String.Empty, False)
            End If

            ' The comments element is omitted entirely when the session comment is empty rather
            ' than written empty.
            If Not AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.comments) Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098189), PaymentGateway2.SessionState.comments, String.Empty, String.Empty, False)
            End If

            ' Categories 3, 2 and 1 each open the same wrapper element but a different child
            ' element, and each closes both, so nesting stays balanced for the final two
            ' WriteEndElement calls. Any other value writes no wrapper at all.
            If ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459760)) = 3 Then
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144049195))
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144049241))
                ' The same column is written under one of two element names, depending on whether
                ' the vehicle is foreign. In category 3 the vehicle category is written only for a
                ' foreign vehicle.
                If Not PaymentGateway2.SessionState.foreignVehicle Then
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098228), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                Else
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098260), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098299), PaymentGateway2.SessionState.vehicleCategory, String.Empty, String.Empty, False)
                End If
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144097809), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459214)), String.Empty, String.Empty, False)
                xmlTextWriter.WriteEndElement()
                xmlTextWriter.WriteEndElement()
            ElseIf ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459760)) = 2 Then
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144049195))
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144459252))
                If Not PaymentGateway2.SessionState.foreignVehicle Then
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098228), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                Else
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098260), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                End If
                ' Unlike category 3, category 2 writes the vehicle category whether or not the
                ' vehicle is foreign.
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098299), PaymentGateway2.SessionState.vehicleCategory, String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144097809), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459214)), String.Empty, String.Empty, False)
                xmlTextWriter.WriteEndElement()
                xmlTextWriter.WriteEndElement()
            ElseIf ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459760)) = 1 Then
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144049195))
                xmlTextWriter.WriteStartElement(CallerVerifier.GetString2(-1144459241))
                If Not PaymentGateway2.SessionState.foreignVehicle Then
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098228), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                Else
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098260), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459231)), String.Empty, String.Empty, False)
                End If
                ' Category 1 skips empty values instead of writing empty elements, then adds the
                ' movement purpose and a boolean return-location flag.
                If Not AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.vehicleCategory) Then
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144098299), PaymentGateway2.SessionState.vehicleCategory, String.Empty, String.Empty, False)
                End If
                If Not AppHelper.IsNullOrEmptyValue(ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459214))) Then
                    AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144097809), ReportData.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0).Item(CallerVerifier.GetString2(-1144459214)), String.Empty, String.Empty, False)
                End If
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144458782), PaymentGateway2.SessionState.MovementPurpose, String.Empty, String.Empty, False)
                AppHelper.WriteBooleanXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144458803), PaymentGateway2.SessionState.isDiffVehReturnLocation, String.Empty, String.Empty)
                ' The return location is written only when the flag is True and the location is
                ' not empty; the flag itself is always written.
                If PaymentGateway2.SessionState.isDiffVehReturnLocation Then
                    If Not AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.vehicleReturnLocation) Then
                        AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144458833), PaymentGateway2.SessionState.vehicleReturnLocation, String.Empty, String.Empty, False)
                    End If
                End If
                xmlTextWriter.WriteEndElement()
                xmlTextWriter.WriteEndElement()
            End If

            ' Periodicity applies only to ST_UR sessions that also have Isperiodicity set; And
            ' evaluates both sides.
            If PaymentGateway2.SessionState.ServiceType = PaymentGateway2.can_type.nws_can_ST_UR And PaymentGateway2.SessionState.Isperiodicity Then
                AppHelper.WriteOptionalXmlElement(xmlTextWriter, CallerVerifier.GetString2(-1144458869), PaymentGateway2.SessionState.periodicity, String.Empty, String.Empty, False)
            End If

            xmlTextWriter.WriteEndElement()
            xmlTextWriter.WriteEndElement()
            xmlTextWriter.WriteEndDocument()
            ' Flush pushes buffered bytes into the MemoryStream before it is read; without it the
            ' text read below could be incomplete.
            xmlTextWriter.Flush()

            ' The stream position sits at the end after writing, so it is rewound or ReadToEnd
            ' would return an empty string.
            xmlStream.Seek(0, System.IO.SeekOrigin.Begin)
            ' Use a stream reader 
            Dim xmlStreamReader As IO.StreamReader = New IO.StreamReader(xmlStream, System.Text.Encoding.UTF8, True)
            Dim XmlText As String = xmlStreamReader.ReadToEnd()
            xmlStreamReader.Close()
            xmlTextWriter.Close()

            ' An empty result stops the method before anything is shown, archived or posted.
            If XmlText.Length = 0 Then
                StatusMessage = CallerVerifier.GetString2(-1144096370)
                If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            If OutText IsNot Nothing Then
                OutText.Text = XmlText
            End If

            If ExportXmlEnabled Or InvoiceModels.Status.AD_ExportXML Then
                ' The archive file name is formatted with the record id, so each record keeps its
                ' own file and a later save of the same id overwrites it.
                Dim ArchivePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144458855), ReportId))
                If ArchivePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(ArchivePath, XmlText, CallerVerifier.GetString2(-1144098366))
                End If
            End If

            Dim Succeeded As Boolean = False

            If PostXML Then
                ' In Visual Basic, Nothing compared with String.Empty is equal, so an unset key or
                ' secret is refused here as well.
                If DataImporter.ApiKey = String.Empty Then
                    StatusMessage = CallerVerifier.GetString2(-1144098955)
                    If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If
                If DataImporter.ApiSecret = String.Empty Then
                    StatusMessage = CallerVerifier.GetString2(-1144098582)
                    If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                ' The URL check is skipped when InvoiceModels.Status is Nothing.
                If Not InvoiceModels.Status Is Nothing Then
                    If AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_DCL) Then
                        StatusMessage = CallerVerifier.GetString2(-1144098659)
                        If ShowStatusMessages Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        Return False
                    End If
                End If

                ' The response memo is cleared once, before the post, and everything below appends
                ' to it.
                If OutText_Server_Risposta IsNot Nothing Then
                    OutText_Server_Risposta.Text = String.Empty
                End If

                Dim CLIENT As New HttpClient()
                ' Key and secret travel as default request headers, so they go with every request
                ' from this client.
                CLIENT.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), DataImporter.ApiKey)
                CLIENT.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), DataImporter.ApiSecret)

                Dim apiUrl As String = InvoiceModels.Status.URL_DCL & CallerVerifier.GetString2(-1144458894)

                Dim Response As HttpResponseMessage = Nothing
                Dim ResponseBody As String = String.Empty

                ' The body is the UTF-8 encoding of the decoded text, sent as a byte array with an
                ' explicit content type.
                Dim RequestBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(XmlText)
                Using RequestContent As New ByteArrayContent(RequestBytes)
                    ' A network or timeout exception is only appended to the memo. Response then
                    ' stays Nothing, and the flow continues into the failure branch at 300.
                    Try
                        RequestContent.Headers.ContentType = New MediaTypeHeaderValue(CallerVerifier.GetString2(-1144102783))
                        Response = Await CLIENT.PostAsync(apiUrl, RequestContent)
                        If Response IsNot Nothing Then
                            ResponseBody = Await Response.Content.ReadAsStringAsync()
                        End If
                    Catch CaughtError As Exception
                        If OutText_Server_Risposta IsNot Nothing Then OutText_Server_Risposta.Text &= CaughtError.Message.ToString
                    End Try
                End Using
                ' Disposing is done after ResponseBody already holds the body, so the text stays
                ' usable below.
                CLIENT.Dispose()
                If Response IsNot Nothing Then Response.Dispose()

                If OutText_Server_Risposta IsNot Nothing Then OutText_Server_Risposta.Text &= ResponseBody

                ' Only HTTP 200 is parsed as XML. A body that is not valid XML makes
                ' XDocument.Parse throw, and the outer Catch handles it.
                If Response IsNot Nothing AndAlso Response.StatusCode = HttpStatusCode.OK Then
                    Dim ResponseDocument As XDocument = XDocument.Parse(ResponseBody)
                    ' The first descendant with the result name is used; if it or either child is
                    ' missing, the code or message is Nothing.
                    Dim ResultElement As XElement = ResponseDocument.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault
                    Dim ResultCode As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144096089))?.Value, Nothing)
                    Dim ResultMessage As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144458943))?.Value, Nothing)

                    ' A Nothing code compares like an empty string and falls into the error
                    ' branch.
                    If ResultCode = CallerVerifier.GetString2(-1144096100) Then
                        If ExportXmlEnabled Or InvoiceModels.Status.AD_ExportXML Then
                            ' A successful reply is archived under its own file-name pattern,
                            ' separate from the request file and the error file.
                            Dim SuccessArchivePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144458924), ReportId))
                            If ResponseBody.Length > 0 Then
                                AppHelper.WriteTextFileWithEncodingName(SuccessArchivePath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                            End If
                        End If

                        ' The statement text is built by formatting in the server message and the
                        ' id. Single quotes in the message are doubled, so O'Neil becomes O''Neil,
                        ' and a missing message becomes empty. The text is kept in the shared
                        ' DataAccess.ControlTypeName.
                        DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1144459003), If(ResultMessage, String.Empty).Replace("'", "''"), ReportId)
                        Dim UpdateCount As Integer
                        ' UpdateCount starts at 0 and counts as success only if the call sets it
                        ' above zero.
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, UpdateCount, 30)
                        If UpdateCount > 0 Then
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144458582), ReportId, ResultMessage)
                            GridHelper.ShowWarningNotice(StatusMessage)

                            ' The current record is redisplayed, and the other records form is
                            ' reloaded only when it exists; counters are refreshed only when a
                            ' grid view is present.
                            ShowRecord(_currentId)

                            If ServiceRegistry.GetRecordsForm9() IsNot Nothing Then
                                ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                                If (_gridView IsNot Nothing) Then UpdateCounters()
                            End If

                            Succeeded = True
                        Else
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144458659), ReportId, ResultMessage)
                            GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Succeeded = False
                        End If
                    Else
                        If ExportXmlEnabled Or InvoiceModels.Status.AD_ExportXML Then
                            ' A reply with a non-success code is archived under the error file
                            ' name, the same one used at 303, so either case overwrites the other
                            ' for this id.
                            Dim ErrorArchivePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144458300), ReportId))
                            If ResponseBody.Length > 0 Then
                                AppHelper.WriteTextFileWithEncodingName(ErrorArchivePath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                            End If
                        End If

                        StatusMessage = String.Format(CallerVerifier.GetString2(-1144458659), ReportId, ResultMessage)
                        GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        Succeeded = False
                    End If
                Else
                    ' Appends the response's status line and headers; when the post threw,
                    ' Response is Nothing and nothing is added here.
                    If OutText_Server_Risposta IsNot Nothing Then OutText_Server_Risposta.Text &= Response?.ToString

                    If ExportXmlEnabled Or InvoiceModels.Status.AD_ExportXML Then
                        Dim FailureArchivePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144458300), ReportId))
                        If ResponseBody.Length > 0 Then
                            AppHelper.WriteTextFileWithEncodingName(FailureArchivePath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                        End If
                    End If

                    ' This message carries only the id, since no result message was parsed.
                    StatusMessage = String.Format(CallerVerifier.GetString2(-1144097097), ReportId)
                    GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Succeeded = False
                End If
            End If

            Return Succeeded

        Catch FailureException As Exception
            StatusMessage = FailureException.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & FailureException.Message.ToString, 10000)

            If OutText_Server_Risposta IsNot Nothing Then
                OutText_Server_Risposta.Text &= FailureException.Message.ToString
            End If

            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' An Async Sub event handler, so its own Try is where exceptions from the awaited call are
    ''' caught. It saves the current record with export, messages and posting all on; the second
    ''' memo receives the XML and the first receives the server response.
    ''' </summary>
    Private Async Sub SubmitXml_Click(Sender As Object, Args As EventArgs)
        Try
            Dim Connected As Boolean = Await SaveAsync(_currentId, True, True, GetSecondMemo(), GetFirstMemo(), True, 1)

            If Connected Then
                ' Success uses the shorter 5000 ms display, failure the 10000 ms one.
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ConnectionError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ConnectionError.Message.ToString, 10000)
        End Try
    End Sub
End Class
