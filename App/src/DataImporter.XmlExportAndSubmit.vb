' Builds a small XML document for one record, shows it in an optional preview box, optionally
' writes it to the export folder, and posts it to a configured web service. Each export method
' then reads a result code and message from the XML reply, saves the reply to a file, and reports
' through LastMessage, SetStatusMessage and GridHelper notices. SaveRecordAsync and
' SubmitFormAsync follow the same sequence, but they write different root elements and call
' different URL suffixes. ProcessAsync sends a record code as a query parameter instead and
' records an accepted send through a database script. The export methods share module state:
' ExportedXml, LastMessage, ExportFolder and the credentials that LoadConfiguration refreshes.
#Region "Imports"
Imports System.Xml
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports System.Text
Imports System.Net
Imports System.Web
Imports System.Collections.Specialized

#End Region
Partial Module DataImporter
#Region "Exportacion XML"

    ''' <summary>
    ''' Genera el XML del registro, opcionalmente lo guarda en la carpeta de exportacion y lo transfiere por POST.
    ''' </summary>
    ''' <param name="RecordId">Numero del registro, usado en los nombres de archivo y mensajes</param>
    ''' <param name="PrimaryKey">Valor principal a exportar; si esta vacio se usa FallbackKey</param>
    ''' <param name="FallbackKey">Valor alternativo a exportar</param>
    ''' <param name="ExportToFolder">Guardar el XML y la respuesta en la carpeta de exportacion</param>
    ''' <param name="ShowStatus">Mostrar avisos al usuario</param>
    ''' <param name="XmlPreviewBox">MemoEdit opcional donde se muestra el XML generado</param>
    ''' <param name="ResultBox">MemoEdit opcional donde se muestra la respuesta</param>
    ''' <param name="SendToServer">Transferir el XML al servidor</param>
    ''' <returns>True si la exportacion (y la transferencia, si se pidio) fue correcta</returns>
    Friend Async Function SaveRecordAsync(ByVal RecordId As Integer, ByVal PrimaryKey As String, ByVal FallbackKey As String, ByVal ExportToFolder As Boolean, ByVal ShowStatus As Boolean, ByVal XmlPreviewBox As MemoEdit, ByVal ResultBox As MemoEdit, ByVal SendToServer As Boolean) As Task(Of Boolean)
        Try
            ' When ConfirmAccess fails, the method returns before any state changes, so
            ' LastMessage keeps whatever the previous call left.
            If Not ConfirmAccess() Then Return False

            LastMessage = String.Empty
            ' Called before the export flag, credentials and transfer URL are read below, so every
            ' check in this method sees freshly loaded settings.
            Call LoadConfiguration()
            ' Either the caller's flag or the configured AD_ExportXML setting turns on folder
            ' export. The same combined condition decides below whether the XML and the server
            ' replies are saved.
            If ExportToFolder Or InvoiceModels.Status.AD_ExportXML Then
                ExportFolder = AppHelper.GetOrCreateFolder()

            End If


            'Generar el archivo
            Dim XmlBuffer As New System.IO.MemoryStream
            ' The XML is written into memory instead of straight to disk, because the same text is
            ' needed for the preview, the file and the POST body.
            Dim XmlOutput As New XmlTextWriter(XmlBuffer, ExportEncoding)
            With XmlOutput
                .WriteStartDocument()
                .Formatting = Formatting.Indented
                .Indentation = 2
                .WriteStartElement(CallerVerifier.GetString2(-1144095015))
                ' PrimaryKey wins when both values are given. The fallback is written only when
                ' PrimaryKey is blank or whitespace, and when both are blank the root element is
                ' written with no child.
                If Not String.IsNullOrWhiteSpace(PrimaryKey) Then
                    AppHelper.WriteOptionalXmlElement(XmlOutput, CallerVerifier.GetString2(-1144096320), PrimaryKey, String.Empty, String.Empty, False)
                ElseIf Not String.IsNullOrWhiteSpace(FallbackKey) Then
                    AppHelper.WriteOptionalXmlElement(XmlOutput, CallerVerifier.GetString2(-1144095047), FallbackKey, String.Empty, String.Empty, False)
                End If
                .WriteEndElement()
                .WriteEndDocument()
                ' Flush must come before the rewind, or the buffered text would not yet be in the
                ' MemoryStream and ReadToEnd would return too little.
                .Flush()
            End With
            XmlBuffer.Seek(0, SeekOrigin.Begin)
            ' Because byte-order-mark detection is on, the text is decoded according to any BOM
            ' that ExportEncoding wrote, and the mark itself does not end up in ExportedXml.
            Dim BufferReader As New StreamReader(XmlBuffer, Encoding.UTF8, True)
            ExportedXml = BufferReader.ReadToEnd()
            BufferReader.Close()
            XmlOutput.Close()

            'verificar si hay contenido valido para transferir
            If ExportedXml.Length = 0 Then
                LastMessage = CallerVerifier.GetString2(-1144096370)
                If ShowStatus Then
                    GridHelper.ShowTimedAlert(LastMessage, 10000)
                End If

                Return False
            End If

            'relfejar en TextEdit
            If XmlPreviewBox IsNot Nothing Then
                XmlPreviewBox.Text = ExportedXml
            End If

            If ExportToFolder Or InvoiceModels.Status.AD_ExportXML Then
                ' This is a local variable that hides the module-level ExportFolder assigned
                ' above. The file name is built from a format string with RecordId as its only
                ' argument.
                Dim ExportFolder As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144095089), RecordId))
                If ExportFolder.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(ExportFolder, ExportedXml, CallerVerifier.GetString2(-1144098366))

                End If
            End If

            'trasnferir a AppPath
            Dim ExportFailed As Boolean = False
            ' A caller that only wants the local export stops here with success, so the
            ' credentials and URL are not needed in that case.
            If Not SendToServer Then
                Return True
            End If

            ' Each missing setting returns the result of SetStatusMessage, so the Boolean this
            ' method reports comes from that helper.
            If String.IsNullOrWhiteSpace(ApiKey) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144098955), True)
            End If
            If String.IsNullOrWhiteSpace(ApiSecret) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144098582), True)
            End If

            If InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_transfer) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144097788), True)
            End If

            ' The box is cleared before the request, so the response or the error text below
            ' replaces the previous content instead of adding to it.
            If ResultBox IsNot Nothing Then
                ResultBox.Text = String.Empty
            End If

            Dim TransferUrl As String = InvoiceModels.Status.URL_transfer & CallerVerifier.GetString2(-1144095135)
            Dim ResponseBody = String.Empty
            Dim ResponseStatus As HttpStatusCode
            Try

                ' A new HttpClient is created and disposed for each call. The two default headers
                ' carry the API key and secret on this request only.
                Using Client = New HttpClient()

                    Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                    Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)

                    ' The body is always sent as UTF-8 text, whatever ExportEncoding was used for
                    ' the preview and the file.
                    Using RequestContent = New StringContent(ExportedXml, Encoding.UTF8, CallerVerifier.GetString2(-1144102783))
                        ' PostAsync does not throw on an HTTP error status. Only transport
                        ' failures reach the inner Catch. The Await calls have no ConfigureAwait,
                        ' so code after them resumes on the caller's context, which matters for
                        ' the MemoEdit updates when this runs from the UI thread.
                        Dim Response = Await Client.PostAsync(TransferUrl, RequestContent)
                        'Obtengo el estado y el mensaje
                        ResponseStatus = Response.StatusCode
                        ResponseBody = Await Response.Content.ReadAsStringAsync()

                    End Using
                End Using

            Catch CaughtError As Exception
                ' A network failure puts the exception text in the result box but keeps it out of
                ' LastMessage, which SetStatusMessage sets instead.
                If ResultBox IsNot Nothing Then
                    ResultBox.Text = CaughtError.Message
                End If
                Return SetStatusMessage(CallerVerifier.GetString2(-1144097529), True)
            End Try

            If ResultBox IsNot Nothing Then
                ResultBox.Text &= ResponseBody
            End If

            ' Only 200 counts as success here, so any other status, even another 2xx such as 201,
            ' takes the error path. The body is saved under the error file name.
            If ResponseStatus <> HttpStatusCode.OK Then

                Call SaveResponseToFile(ResponseBody, String.Format(CallerVerifier.GetString2(-1144095160), RecordId), ExportToFolder Or InvoiceModels.Status.AD_ExportXML)
                Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144097097), RecordId), True) 'el estado no es Exitoso


            Else

                ' If the reply is not well-formed XML, Parse throws and the outer Catch reports
                ' the failure.
                Dim ResponseDocument As XDocument = XDocument.Parse(ResponseBody)
                ' Only the first matching element anywhere in the reply is used. Missing child
                ' elements give Nothing through the null-conditional access, and VB string
                ' comparison treats Nothing like an empty string.
                Dim ResultElement As XElement = ResponseDocument.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()
                Dim ResultCode As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144096089))?.Value, Nothing)
                Dim ResultMessage As String = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144095176))?.Value, Nothing)

                ' A 200 reply whose code differs from the expected success value is still a
                ' failure. It is saved under the same error file name as an HTTP failure.
                If ResultCode <> CallerVerifier.GetString2(-1144096100) Then
                    Call SaveResponseToFile(ResponseBody, String.Format(CallerVerifier.GetString2(-1144095160), RecordId), ExportToFolder Or InvoiceModels.Status.AD_ExportXML)

                    Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144095217), RecordId, ResultMessage), True)  'Error!
                Else

                    ' The success reply is saved under a different file name format, so successful
                    ' and failed replies for the same RecordId do not overwrite each other.
                    Call SaveResponseToFile(ResponseBody, String.Format(CallerVerifier.GetString2(-1144094840), RecordId), ExportToFolder Or InvoiceModels.Status.AD_ExportXML)

                    ' Success counts only when the server also sent a message text. A success code
                    ' with an empty message goes to SetStatusMessage, and that call's result is
                    ' returned.
                    If Not String.IsNullOrEmpty(ResultMessage) Then
                        LastMessage = String.Format(CallerVerifier.GetString2(-1144094850), RecordId, ResultMessage)
                        GridHelper.ShowWarningNotice(LastMessage)

                        Return True
                    Else
                        Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144094975), RecordId, ResultMessage), True)  'Error!
                    End If
                End If
            End If
        Catch OuterError As Exception
            ' Catches failures from XML generation, file writing and reply parsing. It always
            ' returns False and shows the text whatever ShowStatus says.
            LastMessage = OuterError.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & OuterError.Message.ToString, 10000)
            If ResultBox IsNot Nothing Then
                ResultBox.Text &= OuterError.Message.ToString
            End If

            Return False
        Finally
            ' Runs on every return path, including the early ones. Passing False makes CloseForm
            ' skip the exception it would otherwise raise when no splash form is open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

#Disable Warning BC42105 ' La función no devolverá un valor en todas las rutas de acceso de código. ¿Le falta alguna instrucción Return?
#Disable Warning BC42106 ' El resultado de la función no se ha establecido ni en ningún punto del cuerpo de la función. ¿Olvidó asignarlo?
    ''' <summary>
    ''' Works like SaveRecordAsync but needs PrimaryValue and has no fallback key. It uses its own
    ''' root element, file names and URL suffix, and reads the failure and success texts from
    ''' different reply elements. In an Async Function, Exit Function completes the task with the
    ''' default value False.
    ''' </summary>
    Public Async Function SubmitFormAsync(ByVal RecordNumber As Integer, ByVal PrimaryValue As String, ByVal SaveToFolder As Boolean, ByVal ShowProgress As Boolean, ByVal PreviewBox As MemoEdit, ByVal OutputBox As MemoEdit, ByVal SendToServer As Boolean) As Task(Of Boolean) ' XML Y FILE
        Try
            ' Both early exits return False without closing anything themselves; the Finally block
            ' still closes the splash form.
            If Not ConfirmAccess() Then Exit Function

            ' The empty-value check runs before LoadConfiguration, so an empty value is rejected
            ' without reading settings.
            If String.IsNullOrWhiteSpace(PrimaryValue) Then

                Call SetStatusMessage(CallerVerifier.GetString2(-1144096831), True)
                Exit Function
            End If
            LastMessage = String.Empty
            Call LoadConfiguration()

            If SaveToFolder Or InvoiceModels.Status.AD_ExportXML Then
                ExportFolder = AppHelper.GetOrCreateFolder()

            End If

            'Generar el archivo
            Dim SaveBuffer As New System.IO.MemoryStream
            Dim SaveWriter As New XmlTextWriter(SaveBuffer, ExportEncoding)
            With SaveWriter
                .WriteStartDocument()
                .Formatting = Formatting.Indented
                .Indentation = 2
                .WriteStartElement(CallerVerifier.GetString2(-1144095527))
                ' The value is written unconditionally here, since blank values were already
                ' rejected above.
                AppHelper.WriteOptionalXmlElement(SaveWriter, CallerVerifier.GetString2(-1144096320), PrimaryValue, String.Empty, String.Empty, False)
                .WriteEndElement()
                .WriteEndDocument()
                .Flush()
            End With
            SaveBuffer.Seek(0, SeekOrigin.Begin)
            Dim SaveReader As New StreamReader(SaveBuffer, Encoding.UTF8, True)
            ExportedXml = SaveReader.ReadToEnd()
            SaveReader.Close()
            SaveWriter.Close()

            'verificar si hay contenido valido para transferir
            If ExportedXml.Length = 0 Then
                LastMessage = CallerVerifier.GetString2(-1144096370)
                If ShowProgress Then
                    GridHelper.ShowTimedAlert(LastMessage, 10000)
                End If

                Return False
            End If

            'relfejar en TextEdit
            If PreviewBox IsNot Nothing Then
                PreviewBox.Text = ExportedXml
            End If

            If SaveToFolder Or InvoiceModels.Status.AD_ExportXML Then
                ' The file name format has RecordNumber as its only argument and is separate from
                ' the one SaveRecordAsync uses, so the two exports save to different files.
                Dim SaveFolder As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144095554), RecordNumber))
                If SaveFolder.Length > 0 Then
                    Call AppHelper.WriteTextFileWithEncodingName(SaveFolder, ExportedXml, CallerVerifier.GetString2(-1144098366))

                End If
            End If

            'trasnferir a AppPath
            Dim SaveFailed As Boolean = False
            If Not SendToServer Then
                Return True

            End If

            If String.IsNullOrWhiteSpace(ApiKey) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144098955), True)
            End If
            If String.IsNullOrWhiteSpace(ApiSecret) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144098582), True)
            End If

            If InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_transfer) Then
                Return SetStatusMessage(CallerVerifier.GetString2(-1144097788), True)
            End If

            If OutputBox IsNot Nothing Then
                OutputBox.Text = String.Empty
            End If

            ' The same base transfer URL gets a different suffix, so this method reaches a
            ' different endpoint with the same credentials.
            Dim SaveUrl As String = InvoiceModels.Status.URL_transfer & CallerVerifier.GetString2(-1144095634)
            Dim SaveResponse = String.Empty
            Dim SaveStatus As HttpStatusCode

            Try

                Using SaveClient = New HttpClient()
                    SaveClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                    SaveClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)

                    Using SaveContent = New StringContent(ExportedXml, Encoding.UTF8, CallerVerifier.GetString2(-1144102783))
                        Dim SaveReply = Await SaveClient.PostAsync(SaveUrl, SaveContent)

                        'Obtengo el estado y el mensaje
                        SaveStatus = SaveReply.StatusCode
                        SaveResponse = Await SaveReply.Content.ReadAsStringAsync()

                    End Using

                End Using
            Catch SaveError As Exception
                If OutputBox IsNot Nothing Then
                    OutputBox.Text = SaveError.Message
                End If

                Return SetStatusMessage(CallerVerifier.GetString2(-1144097529), True)

            End Try
            If OutputBox IsNot Nothing Then
                OutputBox.Text &= SaveResponse
            End If

            ' A status other than 200 saves the reply under this method's error file name and
            ' reports failure through SetStatusMessage.
            If SaveStatus <> HttpStatusCode.OK Then

                Call SaveResponseToFile(SaveResponse, String.Format(CallerVerifier.GetString2(-1144095670), RecordNumber), SaveToFolder Or InvoiceModels.Status.AD_ExportXML)
                Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144097097), RecordNumber), True) 'el estado no es Exitoso

            Else

                ' A reply that is not valid XML throws here and is handled by the outer Catch,
                ' which returns False.
                Dim SaveDocument As XDocument = XDocument.Parse(SaveResponse)
                Dim SaveElement As XElement = SaveDocument.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()
                Dim SaveResultCode As String = If(SaveElement IsNot Nothing, SaveElement.Element(CallerVerifier.GetString2(-1144096089))?.Value, Nothing)
                If SaveResultCode <> CallerVerifier.GetString2(-1144096100) Then
                    Call SaveResponseToFile(SaveResponse, String.Format(CallerVerifier.GetString2(-1144095670), RecordNumber), SaveToFolder Or InvoiceModels.Status.AD_ExportXML)
                    ' The failure text comes from a separate element than the success text.
                    ' Because of the null-conditional access, a reply without the result element
                    ' formats an empty value instead of throwing.
                    Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144095681), RecordNumber, SaveElement?.Element(CallerVerifier.GetString2(-1144095724))?.Value), True)  'Error!
                Else
                    ' The success text is read only in this branch. As in SaveRecordAsync, an
                    ' empty text turns a success code into a reported error.
                    Dim SaveResultText As String = If(SaveElement IsNot Nothing, SaveElement.Element(CallerVerifier.GetString2(-1144095257))?.Value, Nothing)
                    Call SaveResponseToFile(SaveResponse, String.Format(CallerVerifier.GetString2(-1144095282), RecordNumber), SaveToFolder Or InvoiceModels.Status.AD_ExportXML)
                    If Not String.IsNullOrEmpty(SaveResultText) Then
                        LastMessage = String.Format(CallerVerifier.GetString2(-1144095311), RecordNumber, SaveResultText)
                        GridHelper.ShowWarningNotice(LastMessage)

                        Return True
                    Else
                        Return SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144095404), RecordNumber, SaveResultText), True)  'Error!
                    End If
                End If
            End If
        Catch OuterSaveError As Exception
            LastMessage = OuterSaveError.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & OuterSaveError.Message.ToString, 10000)
            If OutputBox IsNot Nothing Then
                OutputBox.Text &= OuterSaveError.Message.ToString
            End If
            Return False
        Finally
            ' Closes any open splash form on every exit path, including the early Exit Function
            ' returns.
            SplashScreenManager.CloseForm(False)

        End Try

    End Function
#Enable Warning BC42105 ' La función no devolverá un valor en todas las rutas de acceso de código. ¿Le falta alguna instrucción Return?
#Disable Warning BC42106 ' El resultado de la función no se ha establecido ni en ningún punto del cuerpo de la función. ¿Olvidó asignarlo?


#End Region
#Region "Envio de documento"

    ''' <summary>
    ''' Envia el codigo del documento al servicio configurado y, si la respuesta es correcta, lo registra en la base de datos.
    ''' </summary>
    ''' <param name="RecordCode">Codigo del documento a enviar</param>
    ''' <param name="ShowMessages">Mostrar avisos al usuario</param>
    ''' <param name="ConfirmFirst">Pedir confirmacion antes de enviar</param>
    ''' <returns>True si el envio y el registro fueron correctos</returns>
    Public Async Function ProcessAsync(ByVal RecordCode As String, ByVal ShowMessages As Boolean, ByVal ConfirmFirst As Boolean) As Task(Of Boolean)
        Try
            ' A Nothing RecordCode throws on .Length here. The Catch below handles it and returns
            ' False, showing its text only when ShowMessages is True.
            If RecordCode.Length = 0 Then
                If ShowMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075411), 10000)
                Return False
            End If

            If ConfirmFirst Then
                ' The dialog defaults to No, and both No and Cancel stop the send, so only an
                ' explicit Yes continues.
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1144075494), CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Return False
                End If
            End If

            Call LoadConfiguration()
            ' In VB, comparing with String.Empty is also True for Nothing, so both unset and empty
            ' settings stop here.
            If ApiKey = String.Empty Then
                If ShowMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144098955), 10000)
                Return False
            End If
            If ApiSecret = String.Empty Then
                If ShowMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144098582), 10000)
                Return False
            End If
            ' SettingValue08 is the base endpoint for this send. Without it, the method returns
            ' False before any network work.
            If SettingValue08 = String.Empty Then
                If ShowMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075180), 10000)
                Return False
            End If

            ' Assigning instead of combining limits later ServicePointManager-based connections in
            ' the whole process to TLS 1.2, not just this request.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Using UploadClient As New HttpClient()
                ' This collection URL-encodes on ToString. For example, a code A B&1 becomes
                ' A+B%261 after the parameter name and an equals sign. No separator is added, so
                ' SettingValue08 must supply everything that comes before the query.
                Dim query As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
                UploadClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                UploadClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
                query(CallerVerifier.GetString2(-1144102692)) = RecordCode
                Dim UploadUrl As String = SettingValue08 & query.ToString()
                ' The request body is a fixed string, encoded to UTF-8 bytes. The record itself
                ' travels only in the query string.
                Dim PayloadBytes As Byte() = Encoding.UTF8.GetBytes(CallerVerifier.GetString2(-1144076302))

                Dim UploadResponse As HttpResponseMessage
                Using PayloadContent As New ByteArrayContent(PayloadBytes)
                    ' The media type is set on the content headers because HttpClient does not
                    ' allow Content-Type among the default request headers.
                    PayloadContent.Headers.ContentType = New MediaTypeHeaderValue(CallerVerifier.GetString2(-1144102783))
                    UploadResponse = Await UploadClient.PostAsync(UploadUrl, PayloadContent)
                End Using

                ' Only 200 counts as accepted. Any other status falls through to the message box
                ' below without touching the database.
                If UploadResponse.StatusCode = HttpStatusCode.OK Then
                    'registrar el envio en la base de datos
                    Dim Messages As New List(Of String)
                    ' The statement is built by concatenation. EscapeQuotes is applied to
                    ' RecordCode, which sits between two fixed fragments.
                    Messages.Add(CallerVerifier.GetString2(-1144074787) & AppHelper.EscapeQuotes(RecordCode) & CallerVerifier.GetString2(-1144101247))
                    ' The send is reported as successful only when the script runner reports
                    ' success. An accepted HTTP send whose database step fails still returns
                    ' False.
                    If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), Messages, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                        Return True
                    End If
                    Return False
                End If

                ' The message shows the response ToString, which contains the status line and
                ' headers but not the body.
                If ShowMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144074914) & UploadResponse.ToString(), CallerVerifier.GetString2(-1144101147))
                Return False
            End Using
        Catch UploadError As Exception
            ' Any exception, including one from the database step or the Nothing check above, is
            ' reported only when ShowMessages is True.
            If ShowMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144074967) & UploadError.Message.ToString(), 10000)
            Return False
        End Try
    End Function

#End Region

End Module
