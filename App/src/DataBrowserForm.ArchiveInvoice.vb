' Archives a single invoice for a customer account by building an XML summary of it and, when
' asked, posting that XML to a remote preservation service over HTTP. ArchiviaFattura runs the
' whole pipeline: guard checks, loading the invoice DataSet, loading the payment session, writing
' the XML, optionally saving it to disk, then sending it and interpreting the XML reply. Shared
' state flows through DataImporter.LastResult, PaymentGateway2.SessionState and
' InvoiceModels.Status, which must be populated before the XML is written. ArchiviaFattureInDcl is
' the event-handler entry point that confirms old-dated documents and then starts the upload for
' the current record.
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Net.Http

Partial Public NotInheritable Class DataBrowserForm
    Inherits XtraForm

#Region "Archivia fatture per conto clienti"

    ''' <summary>
    ''' Procede al salvataggio della fattura e all'invio in conservazione a DCL
    ''' </summary>
    ''' <param name="InvoiceId">IdFW della fattura da archiviare</param>
    ''' <param name="ExportXml">impostare su True per esportare in una cartella interna al sistema</param>
    ''' <param name="IsValid">impostare su True per mostrare i messaggi di errore</param>
    ''' <param name="ReportMemo">riceve l'XML generato</param>
    ''' <param name="TestsMemo">riceve le risposte del servizio</param>
    ''' <param name="Flag">impostare su True se la fattura deve anche essere inviata per conto dell'utente a DCL</param>
    ''' <returns>Esito dell'operazione of boolean</returns>
    Public Async Function ArchiviaFattura(ByVal InvoiceId As Integer, ByVal ExportXml As Boolean, ByVal IsValid As Boolean, ByVal ReportMemo As MemoEdit, ByVal TestsMemo As MemoEdit, ByVal Flag As Boolean) As Task(Of Boolean)
        ' The result holder is reset at the start of every call, so callers never see the data of
        ' a previous invoice.
        DataImporter.LastResult = New DataImporter.ReportOptions()

        Dim StatusText As String = String.Empty

        Try

            ' When this sentinel value is set, the method stops before showing the wait form or
            ' touching the invoice.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show("Debug abilitata", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return False
            End If

            ' A demo code blocks archiving entirely, so no XML is built and nothing is sent.
            If CStr(FormLauncher.CodeChars(8)) = "Demo" Then
                XtraMessageBox.Show("Non è possibile sottoporre in conservazione i documenti in modalità demo, nessun file è stato consegnato", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return False
            End If

            ' The wait form opened here is closed in the Finally block, which runs on every exit
            ' from the Try, including each early Return.
            SplashScreenManager.ShowForm(AppHost.AppHost.MainForm(), GetType(WaitForm), True, True, False)

            If InvoiceId <= 0 Then
                StatusText = "Id Fattura non valido"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            Dim DataSet As DataSet

            ' A Nothing result is the only read-failure signal checked here; the DataSet is later
            ' expected to contain a TestataFattura table with at least one row.
            DataSet = LoadRecordDataSet(InvoiceId, True, 2)

            If DataSet Is Nothing Then
                StatusText = "Fattura Id # " & InvoiceId & " - errore durante la lettura"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            ' The DataSet is stored before the remaining checks, so it stays readable by callers
            ' even when a later step rejects the invoice.
            DataImporter.LastResult.Data = DataSet

            ' An empty or null Auto value is treated as meaning the invoice is already archived;
            ' Auto is also what the XML writes as ID_Archivio.
            If AppHelper.IsNullOrEmptyValue(DataSet.Tables("TestataFattura").Rows(0)("Auto")) Then
                StatusText = "Fattura Id # " & InvoiceId & " - già archiviata"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            ' Export happens when either the caller's flag or the global setting is on; the chosen
            ' folder is kept in _downloadFolder.
            If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                _downloadFolder = AppHelper.GetOrCreateFolder()

                AppHelper.SaveDataSetAsXml(DataSet, AppHelper.CombinePathSegments(_downloadFolder, "Fattura Completa"), False)
            End If

            ' Loading the session must come before the checks below, because they and several XML
            ' fields read PaymentGateway2.SessionState.
            PaymentGateway2.LoadSession(InvoiceId)

            ' Tipo_Documento 0 marks a document that is still being worked on, so it is rejected
            ' as read-only.
            If DataSet.Tables("TestataFattura").Rows(0)("Tipo_Documento") = 0 Then
                StatusText = "Documento in sola lettura: in lavorazione"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            ' Both conditions are always evaluated because VB And does not short-circuit; for
            ' example, Tipo_Documento 2 with a service category of 0 is rejected.
            If DataSet.Tables("TestataFattura").Rows(0)("Tipo_Documento") > 1 And PaymentGateway2.SessionState.providedServiceCategory = 0 Then
                StatusText = "Tipologia Errata: non fai parte del gruppo di archiviazione"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            ' A ServiceType of 0 means no service has been selected, and the XML is not built.
            If PaymentGateway2.SessionState.ServiceType = 0 Then
                StatusText = "Seleziona un tipo di servizio da offrire"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False

            End If

            ' Configuration is loaded here because OutputEncoding, ApiKey and ApiSecret are read
            ' after this point.
            DataImporter.LoadConfiguration()

            Dim Buffer As New MemoryStream()
            ' The XML is written into an in-memory buffer rather than a file, so it can be
            ' returned as a string, shown in a memo and posted.
            Dim XmlWriter As XmlTextWriter = New XmlTextWriter(Buffer, DataImporter.OutputEncoding)

            XmlWriter.WriteStartDocument()
            ' Formatting is set after WriteStartDocument but before any element is written, so the
            ' whole document is still indented by two spaces.
            XmlWriter.Formatting = Formatting.Indented
            XmlWriter.Indentation = 2

            'Dichiara l'inizio dell'esportazione (Intestazione dell'output file) ------------------------------------
            XmlWriter.WriteStartElement("root", "1.0")
            ' The element above is written as root in the namespace "1.0", and the version is
            ' repeated here as an attribute.
            XmlWriter.WriteAttributeString("versione", "1.0")

            'Inizio ArchivioFattura
            XmlWriter.WriteStartElement("ArchivioFattura")

            'Fields
            AppHelper.WriteOptionalXmlElement(XmlWriter, "ID_Archivio", DataSet.Tables("TestataFattura").Rows(0)("Auto"), String.Empty, String.Empty, False)
            ' The values written under ArchivioFattura come from both sources: the invoice header
            ' row and the payment session.
            AppHelper.WriteIntXmlElement(XmlWriter, "Tipo_Documento", DataSet.Tables("TestataFattura").Rows(0)("Tipo_Documento"), String.Empty, String.Empty)
            AppHelper.WriteBooleanXmlElement(XmlWriter, "Data_Immissione", PaymentGateway2.SessionState.entryCompletion, String.Empty, String.Empty)
            AppHelper.WriteBooleanXmlElement(XmlWriter, "Non_Codificato", PaymentGateway2.SessionState.nonIssueInvoice, String.Empty, String.Empty)

            ' Importo is written only when both invoiceKind and amount are positive; for example,
            ' invoiceKind 1 with amount 0 omits the element.
            If PaymentGateway2.SessionState.invoiceKind > 0 And PaymentGateway2.SessionState.amount > 0 Then AppHelper.WriteDecimalXmlElement(XmlWriter, "Importo", PaymentGateway2.SessionState.amount, String.Empty, String.Empty)

            ' Only document types 2 and 3 carry a Tipo_Prestazione element.
            If DataSet.Tables("TestataFattura").Rows(0)("Tipo_Documento") = 2 Or DataSet.Tables("TestataFattura").Rows(0)("Tipo_Documento") = 3 Then

                AppHelper.WriteIntXmlElement(XmlWriter, "Tipo_Prestazione", PaymentGateway2.SessionState.providedServiceCategory, String.Empty, String.Empty)
            End If

            ' Category 4 writes the non-billable reason instead of the billing kind, so each
            ' document has exactly one of these two elements.
            If PaymentGateway2.SessionState.providedServiceCategory = 4 Then
                AppHelper.WriteIntXmlElement(XmlWriter, "Motivo_Non_Fatturabile", PaymentGateway2.SessionState.reasonNonIssueType, String.Empty, String.Empty)
            Else
                AppHelper.WriteIntXmlElement(XmlWriter, "Tipo_Fatturazione", PaymentGateway2.SessionState.invoiceKind, String.Empty, String.Empty)
            End If

            AppHelper.WriteOptionalXmlElement(XmlWriter, "Note", PaymentGateway2.SessionState.commentsUpdate, String.Empty, String.Empty, False)

            XmlWriter.WriteEndElement()

            'Conclude il documento
            XmlWriter.WriteEndElement()

            ' Ending the document closes any elements that are still open, and Flush pushes the
            ' buffered text into the MemoryStream before it is read back.
            XmlWriter.WriteEndDocument()
            XmlWriter.Flush()

            ' The stream is rewound to the start, otherwise ReadToEnd would begin at the write
            ' position and return nothing.
            Buffer.Seek(0, SeekOrigin.Begin)

            ' The reader decodes as UTF-8 unless a byte order mark written by OutputEncoding
            ' indicates a different encoding.
            Dim Reader As StreamReader = New StreamReader(Buffer, System.Text.Encoding.UTF8, True)
            Dim xmlString As String = Reader.ReadToEnd()

            Reader.Close()
            XmlWriter.Close()


            ' An empty string here means no XML was produced, and the invoice is not sent.
            If xmlString.Length = 0 Then
                StatusText = "Nessun dati da elaborare"

                If IsValid Then
                    GridHelper.ShowTimedAlert(StatusText, 10000)
                End If

                Return False
            End If

            ' Esportazione XML (ES) ---------------------------------------------------------------------------------

            If Not ReportMemo Is Nothing Then ReportMemo.Text = xmlString

            'Esportazione XML su disco ------------------------------------------------------------------------------

            If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                ' The file name embeds the invoice id; for example, InvoiceId 57 gives
                ' "ArchivioFattura ID #[57]", and the "xml" argument is passed to the writer along
                ' with it.
                Dim ArchivePath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format("ArchivioFattura ID #[{0}]", InvoiceId))

                If ArchivePath.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ArchivePath, xmlString, "xml")
            End If

            Dim Succeeded As Boolean

            ' DCL ----------------------------------------------------------------------------------------------------

            Succeeded = False

            ' When Flag is False nothing is sent and Succeeded stays False, so the method returns
            ' False even though the XML was built and possibly saved.
            If Flag Then
                ' The username and password are both required because they are sent as request
                ' headers below.
                If DataImporter.ApiKey = String.Empty Then
                    StatusText = "Definire nome utente Entratel"

                    If IsValid Then
                        GridHelper.ShowTimedAlert(StatusText, 10000)
                    End If

                    Return False
                End If

                If DataImporter.ApiSecret = String.Empty Then
                    StatusText = "Definire password Entratel"

                    If IsValid Then
                        GridHelper.ShowTimedAlert(StatusText, 10000)
                    End If

                    Return False
                End If

                ' The URL check is skipped when Status is Nothing.
                If Not InvoiceModels.Status Is Nothing Then
                    If AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_DCL) Then
                        StatusText = "Non hai definito i canali di comunicazione con Dcl"

                        If IsValid Then
                            GridHelper.ShowTimedAlert(StatusText, 10000)

                        End If

                        Return False
                    End If
                End If

                ' The test memo is cleared before the call, so afterwards it holds only this
                ' request's reply or its error text.
                If Not TestsMemo Is Nothing Then TestsMemo.Text = String.Empty

                Dim HttpClient As New HttpClient()
                ' Definiamo le intestazioni HTTP appropriate
                HttpClient.DefaultRequestHeaders.Add("x-consumer-username", DataImporter.ApiKey)
                ' The configured key and secret go into every request from this client as custom
                ' headers.
                HttpClient.DefaultRequestHeaders.Add("x-consumer-custom-id", DataImporter.ApiSecret)

                ' The endpoint is a plain concatenation, so the configured base must already end
                ' with a separator; a base ending in "/" gives base plus "archiviafattura".
                Dim ApiEndpoint As String = InvoiceModels.Status.URL_DCL & "archiviafattura"

                Dim Response As HttpResponseMessage = Nothing
                Dim RequestError As Exception = Nothing
                Dim Content As String = String.Empty

                ' Creiamo il contenuto del corpo come una stringa XML

                Dim Bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(xmlString)
                ' The body is sent as UTF-8 bytes labelled text/xml.
                Using ByteContent As New ByteArrayContent(Bytes)

                    ' Any exception from the request or from reading the body is captured instead
                    ' of thrown, so the content, response and client are disposed before it is
                    ' raised again.
                    Try
                        ByteContent.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("text/xml")

                        Response = Await HttpClient.PostAsync(ApiEndpoint, ByteContent)
                        If Not Response Is Nothing Then
                            Content = Await Response.Content.ReadAsStringAsync()
                        End If
                    Catch ContentError As Exception
                        RequestError = ContentError
                    End Try
                End Using

                If Not Response Is Nothing Then Response.Dispose()
                HttpClient.Dispose()

                ' A captured error is rethrown here and reaches the outer Catch, which reports its
                ' message.
                If Not RequestError Is Nothing Then Throw RequestError

                If Not TestsMemo Is Nothing Then
                    TestsMemo.Text &= Content
                End If


                ' Only HTTP 200 leads to parsing the body; invalid XML makes Parse throw into the
                ' outer Catch.
                If Response.StatusCode = HttpStatusCode.OK Then
                    Dim Document As XDocument = XDocument.Parse(Content)
                    ' Only the first task element is read, and its status and taskId children give
                    ' the result code and the protocol number.
                    Dim ResultElement As XElement = Document.Descendants("task").FirstOrDefault()

                    Dim ResultCode As String = If(ResultElement IsNot Nothing, ResultElement.Element("status")?.Value, Nothing)
                    Dim Heading As String = If(ResultElement IsNot Nothing, ResultElement.Element("taskId")?.Value, Nothing)

                    ' Acceptance requires the literal status "OK"; a missing task or status
                    ' element gives Nothing and falls through to the failure branch.
                    If ResultCode = "OK" Then
                        If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                            ' The service's reply is saved next to the request XML, in a file
                            ' whose name carries the invoice id and a suffix; empty replies are
                            ' not written.
                            Dim ErrorPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), $"ArchivioFattura ID #[{InvoiceId}] - DCL")
                            If Content.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorPath, Content, "xml")
                        End If

                        ' The success message with the protocol number is stored in
                        ' ControlTypeName and then passed to the call below.
                        DataAccess.ControlTypeName = String.Format("Documento Id # [{0}] - inviato con successo in conservazione con protocollo: {1}", InvoiceId, Heading)

                        Dim Count As Integer

                        ' Success is judged afterwards by Count being positive, and 30 is passed
                        ' as the last argument.
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, Count, 30)

                        ' The invoice is reported as archived only when Count is positive;
                        ' otherwise the remote acceptance is shown as an error.
                        If Count > 0 Then
                            StatusText = String.Format("Fattura IDFw # [{0}] sottoposta a conservazione: protocollo # [{1}]", InvoiceId, Heading)
                            GridHelper.ShowWarningNotice(StatusText)

                            'Ricarica la griglia principale

                            ShowRecord(_currentId)

                            ' The second form is reloaded only when the registry returns one, and
                            ' the counters are refreshed only when the grid view exists.
                            If Not ServiceRegistry.GetRecordsForm9() Is Nothing Then
                                ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                                If Not _gridView Is Nothing Then UpdateCounters()
                            End If

                            Succeeded = True
                        Else
                            StatusText = String.Format("Documento Id # [{0}] - errore durante l'invio in conservazione: {1}", InvoiceId, Heading)
                            GridHelper.ShowTimedAlert(StatusText, 10000)

                            Succeeded = False

                        End If
                    Else
                        ' A reply whose status is not OK is saved under an error-suffixed file
                        ' name, still only when export is enabled and the reply is non-empty.
                        If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                            Dim FailurePath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), $"ArchivioFattura ID #[{InvoiceId}] - DCL Errore")
                            If Content.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(FailurePath, Content, "xml")
                        End If

                        StatusText = String.Format("Documento Id # [{0}] - errore durante l'invio in conservazione: {1}", InvoiceId, Heading)
                        GridHelper.ShowTimedAlert(StatusText, 10000)

                        Succeeded = False
                    End If

                Else

                    ' For a status other than 200 the test memo receives the response's ToString
                    ' text, which includes the status code.
                    If Not TestsMemo Is Nothing Then
                        TestsMemo.Text &= Response.ToString()
                    End If

                    If ExportXml Or InvoiceModels.Status.AD_ExportXML Then
                        Dim FailedPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), $"ArchivioFattura ID #[{InvoiceId}] - DCL Errore")
                        If Content.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(FailedPath, Content, "xml")
                    End If

                    StatusText = String.Format("Documento Id # [{0}] - errore durante invio a conservazione DCL sottoponendo un file corrotto, l'errore ha interessato il solo documento corrente", InvoiceId)
                    GridHelper.ShowTimedAlert(StatusText, 10000)

                    Succeeded = False
                End If

            End If

            Return Succeeded

        Catch CaughtError As Exception
            ' Every exception from the steps above ends here, including rethrown request errors
            ' and XML parse errors, and makes the method return False.
            StatusText = CaughtError.Message.ToString()
            GridHelper.ShowTimedAlert("Archivia documento - Errore: " & CaughtError.Message.ToString(), 10000)

            If Not TestsMemo Is Nothing Then
                TestsMemo.Text &= CaughtError.Message.ToString()
            End If

            Return False
        Finally
            ' Closing the wait form here keeps it from staying open after an error or an early
            ' Return.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Richiede la conservazione della fattura (o gruppo di fatture) visionata in Dcl
    ''' </summary>
    Private Async Sub ArchiviaFattureInDcl(ByVal Sender As Object, ByVal Args As EventArgs)

        Try
            ' DateDiff counts days from today to the document date, so only dates more than 40
            ' days in the future trigger the prompt.
            If DateDiff(DateInterval.Day, Now, FWDate.DateTime) > 40 Then
                'Fattura datata oltre 40 giorni. Chiedi se uscire

                If Not XtraMessageBox.Show("Attenzione hai appena lavorato una fattura con data datta oltre 30 gg da oggi!" & vbCrLf & " Desideri inviare ugualmente in conservazione a norma?", "Attenzione", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Any answer other than Yes, including Cancel and the default No button, stops
                    ' before anything is sent.
                    Exit Sub
                End If
            End If
            ' The current record is passed together with both memos, so the generated XML and the
            ' service replies appear in them.
            Dim Confirmed As Boolean = Await ExportAndUploadAsync(_currentId, True, True, GetSecondMemo(), GetFirstMemo(), True, 3)
            If Confirmed Then
                ' A successful send is shown for 5 seconds, and a failure for 10.
                GridHelper.ShowErrorAlert("Fatture inviate in Conservazione a Norma !!!", 5000)
            Else
                GridHelper.ShowTimedAlert("Fatture non inviate in Conservazione a Norma problemi ", 10000)
            End If
        Catch ex As Exception
            ' Any exception from the upload is shown as a timed alert instead of escaping this
            ' async event handler.
            GridHelper.ShowTimedAlert("Conservazione a Norma - Errore: " & ex.Message.ToString(), 10000)
        End Try

    End Sub

#End Region


End Class
