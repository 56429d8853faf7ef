' Builds an XML request for one invoice from its detail data set and its payment session. It can
' save that request to disk, and it can post it to a configured endpoint and apply the returned
' result to the form or the database. ExportAndUploadAsync runs the whole path: gating checks,
' loading the detail set, loading the payment session, choosing a reference source by ImportMode,
' writing the XML, posting it with key and secret headers, and parsing the reply. Most validation
' failures set StatusMessage, show a timed alert only when ShowErrors is True, and return False.
' The splash form is closed in Finally on every exit. The two click handlers make the same awaited
' call for the current record and report its Boolean result.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataBrowserForm
    Inherits XtraForm

    ''' <summary>
    ''' Returns True only when SendToDcl is True, the reply carries the success code and the
    ''' follow-up step for the mode gives a positive Outcome. ImportMode 1, 2 and 3 choose where the
    ''' reference data comes from. Any other value skips those reference checks.
    ''' </summary>
    Private Async Function ExportAndUploadAsync(InvoiceId As Integer, ExportXml As Boolean, ShowErrors As Boolean, XmlOutputBox As MemoEdit, LogBox As MemoEdit, SendToDcl As Boolean, ImportMode As Integer) As Task(Of Boolean)
        ' Reset first, so a failure anywhere below leaves a fresh result object and no data from
        ' an earlier invoice. Its Data is filled once the detail set has loaded.
        DataImporter.LastResult = New DataImporter.ReportOptions()
        Dim StatusMessage As String = String.Empty

        Try
            ' Gating check on shared state. On a match it shows an error box and returns before
            ' the splash form is shown.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show("Bản quyền phần mềm đã hết hạn. Liên hệ bộ phận kỹ thuật của công ty Contoso để kiểm tra.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Second gating check. CStr turns the selected element of FormLauncher.CodeChars into
            ' a string before the comparison.
            If CStr(FormLauncher.CodeChars(8)) = "65" Then
                XtraMessageBox.Show("Đây là bản mua – bạn không thể bỏ tiền vào túi riêng mà không thanh toán cho Fabrikam! Khi nào bạn mua bản hồng bên cạnh thì mới bỏ vô túi riêng của mình được nhé!", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Shown only after the gating checks. The Finally block closes it on every later
            ' return or exception.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' Zero and negative ids are rejected before any data access.
            If Not InvoiceId > 0 Then
                StatusMessage = CallerVerifier.GetString2(-1144109333)
                If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' A Nothing result ends the run with a message that embeds the invoice id.
            Dim DetailSet As DataSet = LoadRecordDataSet(InvoiceId, True, 2)

            If DetailSet Is Nothing Then
                StatusMessage = CallerVerifier.GetString2(-1144111025) & InvoiceId & CallerVerifier.GetString2(-1144005850)
                If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' Stored before the remaining checks, so the caller can inspect the loaded data even
            ' when a later check fails.
            DataImporter.LastResult.Data = DetailSet

            ' Row 0 of the header table is read directly, so the table must hold at least one row.
            ' An empty table throws, and the outer Catch reports it.
            If AppHelper.IsNullOrEmptyValue(DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144097806))) Then
                StatusMessage = CallerVerifier.GetString2(-1144111025) & InvoiceId & CallerVerifier.GetString2(-1144456911)
                If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' Or evaluates both operands, so the export runs when either the argument or the
            ' global setting asks for it. The folder goes into _downloadFolder, which OnFormLoad
            ' also sets.
            If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                _downloadFolder = AppHelper.GetOrCreateFolder()
                AppHelper.SaveDataSetAsXml(DetailSet, AppHelper.CombinePathSegments(_downloadFolder, "P8_ChiTietTOP"), False)
            End If

            ' Fills PaymentGateway2.SessionState for this invoice. The mode checks and the XML
            ' writing below read that shared state, so this call must come before them.
            PaymentGateway2.LoadSession(InvoiceId)

            ' A zero in this header column ends the run before any mode-specific lookup.
            If DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144459760)) = 0 Then
                StatusMessage = "Không tìm thấy phiếu TIMA : "
                If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' Filled by the mode branches. ArchivePath holds the type value read from tblFIMFIN,
            ' ReferenceText the matching number for type 4, FimRecord the fetched record, and
            ' FallbackText the number for any other type.
            Dim ArchivePath As String = String.Empty
            Dim ReferenceText As String = String.Empty
            Dim FimRecord As New PaymentGateway2.PaymentRecord()
            Dim FallbackText As String = String.Empty

            ' Mode 1 takes the reference number from the invoice header row.
            If ImportMode = 1 Then
                ' Fails only when the header number is zero and the session's FIMNumber is also
                ' empty. And evaluates both sides.
                If DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144279418)) = 0 And AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.FIMNumber) Then
                    StatusMessage = CallerVerifier.GetString2(-1144456532)
                    If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                ' With a positive header number, two other header columns are compared. A mismatch
                ' needs an explicit Yes, while No, Cancel or closing the box all stop the run.
                ' Button2 makes No the default.
                If DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144279418)) > 0 Then
                    If DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144456693)) <> DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144456678)) Then
                        If XtraMessageBox.Show(CallerVerifier.GetString2(-1144456214), CallerVerifier.GetString2(-1144455985), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            StatusMessage = CallerVerifier.GetString2(-1144456028)
                            If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Return False
                        End If
                    End If

                    ' Each query's text is stored in the shared AppHelper.LastReportPath before it
                    ' runs, and later queries overwrite it.
                    AppHelper.LastReportPath = String.Format("select CA_LOAI_GIAY_TO_PHAP_LY from tblFIMFIN where CA_SO={0}", DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144279418)))
                    ArchivePath = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)

                    ' CDbl converts the scalar string, so an empty or non-numeric result throws
                    ' and reaches the outer Catch. A value of 4 leads to a record fetch. Any other
                    ' value requires a type 6 row with the same number.
                    If CDbl(ArchivePath) = 4 Then
                        AppHelper.LastReportPath = String.Format("select CA_SO from tblFIMFIN where CA_LOAI_GIAY_TO_PHAP_LY=4 and CA_SO={0}", DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144279418)))
                        ReferenceText = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)

                        ' FetchRecord gets the number returned by the type 4 query. An empty
                        ' reference code on the result stops the run.
                        FimRecord = FetchRecord(ReferenceText)
                        If FimRecord.GetReferenceCode() = String.Empty Then
                            StatusMessage = CallerVerifier.GetString2(-1144455896)
                            If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Return False
                        End If
                    Else
                        ' The number is saved in FallbackText, which later fills the single
                        ' fallback element of the XML.
                        AppHelper.LastReportPath = String.Format("select CA_SO from tblFIMFIN where CA_LOAI_GIAY_TO_PHAP_LY=6 and CA_SO={0}", DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144279418)))
                        FallbackText = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)
                        If FallbackText.Length = 0 Then
                            StatusMessage = CallerVerifier.GetString2(-1144455545)
                            If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Return False
                        End If
                    End If
                End If

            ElseIf ImportMode = 2 Then
                ' Mode 2 takes the number from the session's TimId2 and not from the header. It
                ' fails only when TimId2 and FIMNumber are both missing.
                If Not PaymentGateway2.SessionState.TimId2.HasValue And AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.FIMNumber) Then
                    StatusMessage = CallerVerifier.GetString2(-1144455652)
                    If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                If PaymentGateway2.SessionState.TimId2.HasValue Then
                    ' Same type lookup as mode 1, formatted with TimId2, whose HasValue was just
                    ' confirmed.
                    AppHelper.LastReportPath = String.Format("select CA_LOAI_GIAY_TO_PHAP_LY from tblFIMFIN where CA_SO={0}", PaymentGateway2.SessionState.TimId2)
                    ArchivePath = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)

                    If CDbl(ArchivePath) = 4 Then
                        AppHelper.LastReportPath = String.Format("select CA_SO from tblFIMFIN where CA_LOAI_GIAY_TO_PHAP_LY=4 and CA_SO={0}", PaymentGateway2.SessionState.TimId2)
                        ReferenceText = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)

                        FimRecord = FetchRecord(ReferenceText)
                        If FimRecord.GetReferenceCode() = String.Empty Then
                            StatusMessage = CallerVerifier.GetString2(-1144455896)
                            If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Return False
                        End If
                    Else
                        AppHelper.LastReportPath = String.Format("select CA_SO from tblFIMFIN where CA_LOAI_GIAY_TO_PHAP_LY=6 and CA_SO={0}", PaymentGateway2.SessionState.TimId2)
                        FallbackText = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)
                        If FallbackText.Length = 0 Then
                            StatusMessage = CallerVerifier.GetString2(-1144455323)
                            If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Return False
                        End If
                    End If
                End If

            ElseIf ImportMode = 3 Then
                ' Mode 3 runs no database lookup. It only requires FIMAA in the session, and its
                ' XML block reads all four values straight from the session.
                If AppHelper.IsNullOrEmptyValue(PaymentGateway2.SessionState.FIMAA) Then
                    StatusMessage = CallerVerifier.GetString2(-1144471310)
                    If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If
            End If

            ' Loads the importer settings that supply XmlEncoding here and ApiKey and ApiSecret
            ' for the upload, so it must run before both.
            DataImporter.LoadConfiguration()

            ' The XML is built in memory and read back into a string, which is then shown, saved
            ' and uploaded.
            Dim XmlStream As New MemoryStream()
            Dim XmlWriter As New XmlTextWriter(XmlStream, DataImporter.XmlEncoding)
            XmlWriter.WriteStartDocument()
            XmlWriter.Formatting = Formatting.Indented
            XmlWriter.Indentation = 2
            ' The same GetString2 value serves as the root element's namespace and as the value of
            ' an attribute written on the root.
            XmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144471369), CallerVerifier.GetString2(-1144471396))
            XmlWriter.WriteAttributeString(CallerVerifier.GetString2(-1144110570), CallerVerifier.GetString2(-1144471396))
            XmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144471475))

            ' One of three shapes follows. Mode 3 writes a four-field block from the session, and
            ' a fetched record with a reference code writes the same block from that record.
            ' Otherwise a single element carries FallbackText. In the record case, both the date
            ' field and the time field come from GetCreatedAt, each with its own format string.
            If ImportMode = 3 Then
                XmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144471467))
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471517), PaymentGateway2.SessionState.FIMNumber, String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471501), PaymentGateway2.SessionState.FIMAA, String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471537), PaymentGateway2.SessionState.FIMIssueDate.ToString(CallerVerifier.GetString2(-1144098317)), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471524), PaymentGateway2.SessionState.FIMIssueTime.ToString(CallerVerifier.GetString2(-1144116035)), String.Empty, String.Empty, False)
                XmlWriter.WriteEndElement()
            ElseIf FimRecord.GetReferenceCode() <> String.Empty Then
                XmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144471467))
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471517), FimRecord.GetReferenceCode(), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471501), FimRecord.GetAuthCode(), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471537), FimRecord.GetCreatedAt().ToString(CallerVerifier.GetString2(-1144098317)), String.Empty, String.Empty, False)
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144471524), FimRecord.GetCreatedAt().ToString(CallerVerifier.GetString2(-1144116035)), String.Empty, String.Empty, False)
                XmlWriter.WriteEndElement()
            Else
                AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144102692), FallbackText, String.Empty, String.Empty, False)
            End If

            ' Appended after the reference part inside the inner element, from another column of
            ' header row 0.
            AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144074280), DetailSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144458943)), String.Empty, String.Empty, False)
            ' The two end calls close the inner element and then the root.
            XmlWriter.WriteEndElement()
            XmlWriter.WriteEndElement()
            XmlWriter.WriteEndDocument()
            XmlWriter.Flush()

            ' Flush above pushes all buffered text into the stream before this rewind. The reader
            ' honours a byte order mark if one is present, and otherwise reads UTF-8.
            XmlStream.Seek(0, SeekOrigin.Begin)
            Dim XmlReader As New StreamReader(XmlStream, Encoding.UTF8, True)
            Dim XmlContent As String = XmlReader.ReadToEnd()
            XmlReader.Close()
            XmlWriter.Close()

            ' An empty string here means nothing reached the stream.
            If XmlContent.Length = 0 Then
                StatusMessage = CallerVerifier.GetString2(-1144096370)
                If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' Shows the generated XML when a box is supplied. Nothing skips this step.
            If XmlOutputBox IsNot Nothing Then XmlOutputBox.Text = XmlContent

            ' Same Or condition as the earlier export. The file name is formatted from InvoiceId.
            If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                Dim ExportPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144471071), InvoiceId))
                If ExportPath.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ExportPath, XmlContent, CallerVerifier.GetString2(-1144098366))
            End If

            ' Stays False when SendToDcl is False, so a run without upload returns False even when
            ' the XML was produced and saved.
            Dim Flag As Boolean = False

            If SendToDcl Then
                ' Key and secret are both required before any network call. The URL is checked
                ' only when InvoiceModels.Status is not Nothing.
                If DataImporter.ApiKey = String.Empty Then
                    StatusMessage = CallerVerifier.GetString2(-1144098955)
                    If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                If DataImporter.ApiSecret = String.Empty Then
                    StatusMessage = CallerVerifier.GetString2(-1144098582)
                    If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                If InvoiceModels.Status IsNot Nothing Then
                    If AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_DCL) Then
                        StatusMessage = CallerVerifier.GetString2(-1144098659)
                        If ShowErrors Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        Return False
                    End If
                End If

                ' Cleared before the request, so the log holds only this run's reply and errors.
                If LogBox IsNot Nothing Then LogBox.Text = String.Empty

                ' Key and secret travel as default request headers on this client instance.
                Dim Client As New HttpClient()
                Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), DataImporter.ApiKey)
                Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), DataImporter.ApiSecret)

                Dim EndpointUrl As String = InvoiceModels.Status.URL_DCL & CallerVerifier.GetString2(-1144471074)
                Dim Response As HttpResponseMessage = Nothing
                Dim PostError As Exception = Nothing
                Dim ResponseBody As String = String.Empty
                ' The XML string is sent as UTF-8 bytes, and the content type is set on the
                ' content object.
                Dim RequestBytes As Byte() = Encoding.UTF8.GetBytes(XmlContent)

                ' Errors from the post or the body read are held in PostError, so the client and
                ' the response are disposed before the exception is rethrown.
                Using RequestContent As New ByteArrayContent(RequestBytes)
                    Try
                        RequestContent.Headers.ContentType = New MediaTypeHeaderValue(CallerVerifier.GetString2(-1144102783))
                        Response = Await Client.PostAsync(EndpointUrl, RequestContent)
                        If Response IsNot Nothing Then
                            ResponseBody = Await Response.Content.ReadAsStringAsync()
                        End If
                    Catch LastError As Exception
                        PostError = LastError
                    End Try
                End Using

                Client.Dispose()
                If Response IsNot Nothing Then Response.Dispose()
                ' Rethrowing passes the error to the outer Catch, which shows it and appends it to
                ' the log.
                If PostError IsNot Nothing Then Throw PostError

                ' The raw body is appended to the log whatever the status code.
                If LogBox IsNot Nothing Then LogBox.Text &= ResponseBody

                ' Only HTTP 200 is parsed. Any other status logs the response summary, saves the
                ' body when export is on, shows a failure alert and returns False.
                If Response.StatusCode = HttpStatusCode.OK Then
                    ' XDocument.Parse throws on a body that is not XML, and the outer Catch
                    ' reports it. The first matching descendant is used, and missing elements
                    ' leave the code and the message as Nothing.
                    Dim ResponseDocument As XDocument = XDocument.Parse(ResponseBody)
                    Dim ResultElement As XElement = ResponseDocument.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()
                    Dim ResultCode As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144096089))?.Value, Nothing)
                    Dim ResultMessage As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144471131))?.Value, Nothing)
                    Dim Outcome As Integer

                    ' Only one result code counts as success. Any other code, including Nothing,
                    ' saves the body under an error file name and shows the failure message.
                    If ResultCode = CallerVerifier.GetString2(-1144096100) Then
                        If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                            Dim ErrorPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144471165), InvoiceId))
                            If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorPath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                        End If

                        ' Mode 1 runs an update built from the message, with single quotes doubled
                        ' so they cannot end the SQL literal. The Outcome from that call decides
                        ' success. Modes 2 and 3 put the message into a form field, set the lookup
                        ' to 4, mark the form dirty, call ReloadForm and set Outcome to 1.
                        If ImportMode = 1 Then
                            DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1144471184), If(ResultMessage, String.Empty).Replace("'", "''"), InvoiceId)
                            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, Outcome, 30)
                        ElseIf ImportMode = 2 Then
                            PrimaryLookUp.EditValue = 4
                            NameEdit.Text = ResultMessage
                            _isDirty = True
                            ReloadForm(Nothing, Nothing)
                            Outcome = 1
                        ElseIf ImportMode = 3 Then
                            PrimaryLookUp.EditValue = 4
                            ReferenceEdit.Text = ResultMessage
                            _isDirty = True
                            ReloadForm(Nothing, Nothing)
                            Outcome = 1
                        End If

                        ' On success the current record is shown again. The records form is
                        ' reloaded only in mode 1 while it is open. And evaluates both operands
                        ' here, so GetRecordsForm9 is called even in other modes.
                        If Outcome > 0 Then
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144471296), InvoiceId, ResultMessage)
                            GridHelper.ShowWarningNotice(StatusMessage)
                            ShowRecord(_currentId)
                            If ServiceRegistry.GetRecordsForm9() IsNot Nothing And ImportMode = 1 Then
                                ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                                If _gridView IsNot Nothing Then UpdateCounters()
                            End If
                            Flag = True
                        Else
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144470863), InvoiceId, ResultMessage)
                            GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            Flag = False
                        End If
                    Else
                        If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                            Dim ErrorPath2 As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144471002), InvoiceId))
                            If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorPath2, ResponseBody, CallerVerifier.GetString2(-1144098366))
                        End If
                        StatusMessage = String.Format(CallerVerifier.GetString2(-1144470863), InvoiceId, ResultMessage)
                        GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        Flag = False
                    End If
                Else
                    If LogBox IsNot Nothing Then LogBox.Text &= Response.ToString()
                    If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                        Dim ErrorLogPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144471002), InvoiceId))
                        If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorLogPath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                    End If
                    StatusMessage = String.Format(CallerVerifier.GetString2(-1144097097), InvoiceId)
                    GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Flag = False
                End If
            End If

            ' Reached only after every check has passed. It returns the upload outcome held in
            ' Flag.
            Return Flag

        Catch CaughtError As Exception
            ' Any exception ends here, including rethrown post errors, failed conversions and
            ' missing rows. The alert appears regardless of ShowErrors, and the message is
            ' appended to the log.
            StatusMessage = CaughtError.Message.ToString()
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & CaughtError.Message.ToString(), 10000)
            If LogBox IsNot Nothing Then LogBox.Text &= CaughtError.Message.ToString()
            Return False
        Finally
            ' Runs on every exit path, including the gating returns that happen before the splash
            ' form is shown.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Async Sub suits an event handler, so exceptions are caught here because nothing awaits it.
    ''' It awaits the call for _currentId with both memo boxes and True flags. True shows a 5 second
    ''' alert, False a 10 second alert, and an exception a 10 second alert with its message.
    ''' </summary>
    Private Async Sub SendRecord_ItemClick(Sender As Object, ClickArgs As ItemClickEventArgs)
        Try
            Dim Result As Boolean = Await ArchiviaFattura(_currentId, True, True, GetSecondMemo(), GetFirstMemo(), True)
            If Result Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & [Error].Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the same call with the same arguments and messages as SendRecord_ItemClick, so the two
    ''' menu items behave identically.
    ''' </summary>
    Private Async Sub ResendRecord_ItemClick(Sender As Object, ClickArgs As ItemClickEventArgs)
        Try
            Dim Result As Boolean = Await ArchiviaFattura(_currentId, True, True, GetSecondMemo(), GetFirstMemo(), True)
            If Result Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & [Error].Message.ToString(), 10000)
        End Try
    End Sub

End Class
