' Two asynchronous state machines drive the import's network work, and a small filter class sits
' beside them. SaveXmlStateMachine asks the user two yes/no questions and builds a small indented
' XML document in memory. It can save that document to the export folder, and unless IncludeHeader
' is off it POSTs the XML and then judges the reply by status code and by a result element.
' DataSetFetchState GETs pages from a configured address, follows a cursor until no next section
' remains, writes the combined text to a file and loads it into a DataSet. Each machine keeps its
' data in fields so work survives every await, and completes its builder exactly once at Finish.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Linq

Partial Module DataImporter

    Partial Private NotInheritable Class SaveXmlStateMachine
        Implements IAsyncStateMachine

        ''' <summary>
        ''' Left empty because the machine is a class, so the builder already holds this same
        ''' instance and there is nothing to store.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub SetStateMachine(stateMachine As IAsyncStateMachine) Implements IAsyncStateMachine.SetStateMachine
        End Sub

        ''' <summary>
        ''' Put into the saved file names and status messages through String.Format, so each index
        ''' gets its own output files.
        ''' </summary>
        Friend SelectedIndex As Integer

        ''' <summary>
        ''' Must not be blank, or MoveNext stops with False before any dialog; it becomes the first
        ''' child element of the generated XML.
        ''' </summary>
        Friend Title As String
        ''' <summary>
        ''' ORed with InvoiceModels.Status.AD_ExportXML wherever the code decides whether the XML
        ''' and the replies are also written to the export folder.
        ''' </summary>
        Friend IsValid As Boolean
        ''' <summary>
        ''' Controls only whether the timed alert appears when the generated XML comes out empty;
        ''' the result is False either way.
        ''' </summary>
        Friend HasXml As Boolean

        ''' <summary>
        ''' Optional; when set, it receives the generated XML text before any upload.
        ''' </summary>
        Friend InputMemo As DevExpress.XtraEditors.MemoEdit
        ''' <summary>
        ''' Optional; cleared before the POST, then the reply body or an exception message is
        ''' appended to it.
        ''' </summary>
        Friend ResultMemo As DevExpress.XtraEditors.MemoEdit
        ''' <summary>
        ''' When False, MoveNext returns True right after the XML is built and saved, and no HTTP
        ''' request is made.
        ''' </summary>
        Friend IncludeHeader As Boolean

        ''' <summary>
        ''' Holds one of two fixed strings chosen by the first dialog; the second dialog and the
        ''' boolean element are used only for the first string.
        ''' </summary>
        Friend Text As String
        ''' <summary>
        ''' Starts True and turns False only when the second dialog is shown and not answered Yes.
        ''' </summary>
        Friend IsSaved As Boolean

        Friend Buffer As MemoryStream
        Friend XmlWriter As XmlTextWriter
        Friend Reader As StreamReader
        Friend Path As String
        Friend IsEmpty As Boolean
        Friend ContentType As String
        Friend Reply As String
        ''' <summary>
        ''' Client and StringPayload are fields, not locals, so they stay alive while the machine is
        ''' suspended at an await; they are disposed only once it is no longer suspended.
        ''' </summary>
        Friend Client As Net.Http.HttpClient
        Friend StringPayload As Net.Http.StringContent
        Friend Response As Net.Http.HttpResponseMessage
        Friend StatusCode As Net.HttpStatusCode
        Friend Failure As Exception
        Friend PreviewMemo As DevExpress.XtraEditors.MemoEdit
        Friend Document As XDocument
        Friend ResultElement As XElement
        Friend ResultCode As String
        Friend Label As String
        Friend OuterError As Exception
        Friend ErrorMemo As DevExpress.XtraEditors.MemoEdit
        ''' <summary>
        ''' The two awaiter fields hold a pending awaiter only while suspended (state 0 or 1) and
        ''' are cleared as soon as execution resumes.
        ''' </summary>
        Friend ResponseAwaiter As TaskAwaiter(Of Net.Http.HttpResponseMessage)
        Friend BodyAwaiter As TaskAwaiter(Of String)

        ''' <summary>
        ''' Each call either starts the whole save or, when State is 0 or 1, jumps straight back to
        ''' the await it left. It stores a pending awaiter and returns whenever an HTTP step is not
        ''' yet complete. For example, a first call with State -1 builds the XML and starts the
        ''' POST; if the POST is still pending, State becomes 0 and the call returns. The
        ''' continuation then calls MoveNext again, which skips all setup and picks up at
        ''' ResumeResponse.
        ''' </summary>
        Friend Sub MoveNext() Implements IAsyncStateMachine.MoveNext
            Dim currentState As Integer = State

            Dim result As Boolean
            Dim postAwaiter As TaskAwaiter(Of Net.Http.HttpResponseMessage)
            Dim readAwaiter As TaskAwaiter(Of String)
            Dim machine As SaveXmlStateMachine

            Try
                Try
                    Try

                        ' Any resume value skips the checks, dialogs and XML building, which ran
                        ' on the first call, as well as the client creation further down.
                        Dim resuming As Boolean = (currentState = -3 OrElse currentState = 0 OrElse currentState = 1)

                        If Not resuming Then

                            ' When access is refused, MoveNext ends with False and shows no
                            ' message.
                            If Not DataImporter.ConfirmAccess() Then
                                result = False
                                GoTo Finish
                            End If

                            ' **************************************************************************************************

                            If String.IsNullOrWhiteSpace(Title) Then
                                ' The return value of SetStatusMessage is ignored here, and the
                                ' result is forced to False.
                                DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144096831), True)
                                result = False
                                GoTo Finish
                            End If

                            ' **************************************************************************************************

                            Text = CallerVerifier.GetString2(-1144096926)

                            ' The second question is asked only if this one is answered Yes; any
                            ' other answer switches Text to its alternative string.
                            If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144096897), CallerVerifier.GetString2(-1144096538), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                                Text = CallerVerifier.GetString2(-1144096553)
                            End If

                            IsSaved = True

                            If Text = CallerVerifier.GetString2(-1144096926) Then

                                If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144096596), CallerVerifier.GetString2(-1144096707), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                                    IsSaved = False
                                End If

                            End If

                            ' **************************************************************************************************

                            DataImporter.LastMessage = String.Empty

                            ' Runs before ApiKey, ApiSecret and Status are checked below, so those
                            ' checks see freshly loaded settings.
                            DataImporter.LoadConfiguration()

                            ' **************************************************************************************************

                            If IsValid Or InvoiceModels.Status.AD_ExportXML Then DataImporter.ExportFolder = AppHelper.GetOrCreateFolder()

                            ' The XML is built in memory and read back as one string, which
                            ' becomes DataImporter.XmlContent and the POST body.
                            Buffer = New MemoryStream

                            ' XmlEncoding decides the bytes written; the reader below detects a
                            ' byte order mark if one is present and otherwise decodes as UTF-8.
                            XmlWriter = New XmlTextWriter(Buffer, DataImporter.XmlEncoding)

                            ' The declaration is written first, and the formatting set next
                            ' applies to the elements that follow it.
                            XmlWriter.WriteStartDocument()

                            XmlWriter.Formatting = Formatting.Indented

                            XmlWriter.Indentation = 2

                            ' The root holds the title element, the Text element, and a boolean
                            ' element only when Text is the first choice.
                            XmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144096276))
                            AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144096320), Title, String.Empty, String.Empty, False)

                            AppHelper.WriteOptionalXmlElement(XmlWriter, CallerVerifier.GetString2(-1144096292), Text, String.Empty, String.Empty, False)

                            If Text = CallerVerifier.GetString2(-1144096926) Then
                                AppHelper.WriteBooleanXmlElement(XmlWriter, CallerVerifier.GetString2(-1144096338), IsSaved, String.Empty, String.Empty)
                            End If

                            XmlWriter.WriteEndElement()

                            XmlWriter.WriteEndDocument()

                            ' Flush pushes the buffered writer output into the MemoryStream, and
                            ' Seek rewinds it; without both, ReadToEnd would return missing or
                            ' empty text.
                            XmlWriter.Flush()
                            Buffer.Seek(0, SeekOrigin.Begin)

                            Reader = New StreamReader(Buffer, System.Text.Encoding.UTF8, True)
                            DataImporter.XmlContent = Reader.ReadToEnd()

                            ' Closing the reader also closes Buffer, so the writer is closed last.
                            Reader.Close()
                            XmlWriter.Close()

                            ' An empty result stores a message in LastMessage and returns False
                            ' before any file or network work.
                            If DataImporter.XmlContent.Length = 0 Then
                                DataImporter.LastMessage = CallerVerifier.GetString2(-1144096370)
                                If HasXml Then GridHelper.ShowTimedAlert(DataImporter.LastMessage, 10000)
                                result = False
                                GoTo Finish
                            End If

                            If InputMemo IsNot Nothing Then InputMemo.Text = DataImporter.XmlContent

                            If IsValid Or InvoiceModels.Status.AD_ExportXML Then
                                ' The file name comes from a format string with SelectedIndex, and
                                ' the file is written only when the combined path is not empty.
                                Path = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144096471), SelectedIndex))
                                If Path.Length > 0 Then
                                    AppHelper.WriteTextFileWithEncodingName(Path, DataImporter.XmlContent, CallerVerifier.GetString2(-1144098366))
                                End If
                            End If

                            IsEmpty = False

                            ' From here on, the code runs only when an upload is wanted.
                            If Not IncludeHeader Then
                                result = True
                                GoTo Finish
                            End If

                            ' *************************************************************************************

                            If String.IsNullOrWhiteSpace(DataImporter.ApiKey) Then
                                ' From these configuration checks on, the returned Boolean is
                                ' whatever SetStatusMessage returns, not a fixed False.
                                result = DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144098955), True)
                                GoTo Finish
                            End If

                            ' *************************************************************************************

                            If String.IsNullOrWhiteSpace(DataImporter.ApiSecret) Then
                                result = DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144098582), True)
                                GoTo Finish
                            End If

                            ' *************************************************************************************

                            If InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_transfer) Then
                                result = DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144097788), True)
                                GoTo Finish
                            End If

                            ' **************************************************************************************************

                            If ResultMemo IsNot Nothing Then ResultMemo.Text = String.Empty

                            ' Despite its name, this holds the request address: URL_transfer
                            ' followed by a fixed suffix, and it is the target passed to
                            ' PostAsync.
                            ContentType = String.Concat(InvoiceModels.Status.URL_transfer, CallerVerifier.GetString2(-1144096505))
                            Reply = String.Empty

                        End If

                        Try

                            If Not resuming Then
                                ' Created only on the first pass; on a resume the existing client
                                ' from the field is reused.
                                Client = New Net.Http.HttpClient()
                            End If

                            Try

                                If Not resuming Then
                                    ' The key and secret go into default headers, so they are sent
                                    ' with every request made by this client.
                                    Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), DataImporter.ApiKey)
                                    Client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), DataImporter.ApiSecret)
                                    ' The payload is the in-memory XML sent as UTF-8 with a fixed
                                    ' media type.
                                    StringPayload = New Net.Http.StringContent(DataImporter.XmlContent, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144102783))
                                End If

                                Try

                                    ' Dispatches on the saved state. Under -3 the state is reset
                                    ' to -1 and the call returns without completing the builder, 0
                                    ' resumes after the POST, and 1 resumes after reading the
                                    ' body.
                                    Select Case currentState
                                        Case -3
                                            currentState = -1
                                            State = currentState
                                            Return
                                        Case 0
                                            GoTo ResumeResponse
                                        Case 1
                                            GoTo ResumeBody
                                    End Select

                                    ' If the POST has already completed, the code goes straight to
                                    ' GetResult; otherwise it saves the awaiter, sets State 0,
                                    ' registers this machine as the continuation and returns.
                                    postAwaiter = Client.PostAsync(ContentType, StringPayload).GetAwaiter()
                                    If postAwaiter.IsCompleted Then GoTo ResponseReady
                                    currentState = 0
                                    State = currentState
                                    ResponseAwaiter = postAwaiter
                                    machine = Me
                                    Builder.AwaitUnsafeOnCompleted(postAwaiter, machine)
                                    Return

ResumeResponse:
                                    currentState = -1
                                    State = currentState
                                    postAwaiter = ResponseAwaiter
                                    ResponseAwaiter = Nothing

ResponseReady:
                                    ' GetResult rethrows any failure of the POST, which lands in
                                    ' the catch below and is shown in ResultMemo.
                                    Response = postAwaiter.GetResult()
                                    postAwaiter = Nothing
                                    StatusCode = Response.StatusCode

                                    ' Reading the body follows the same pattern under state 1, so
                                    ' a resume picks up at ResumeBody.
                                    readAwaiter = Response.Content.ReadAsStringAsync().GetAwaiter()
                                    If readAwaiter.IsCompleted Then GoTo BodyReady
                                    currentState = 1
                                    State = currentState
                                    BodyAwaiter = readAwaiter
                                    machine = Me
                                    Builder.AwaitUnsafeOnCompleted(readAwaiter, machine)
                                    Return

ResumeBody:
                                    currentState = -1
                                    State = currentState
                                    readAwaiter = BodyAwaiter
                                    BodyAwaiter = Nothing

BodyReady:
                                    Reply = readAwaiter.GetResult()
                                    readAwaiter = Nothing

                                Finally
                                    ' The guard skips disposal while suspended at state 0 or 1,
                                    ' because the pending request still needs the payload and the
                                    ' client; the objects are released once the machine finishes
                                    ' or fails.
                                    If currentState < 0 AndAlso StringPayload IsNot Nothing Then StringPayload.Dispose()
                                End Try

                            Finally
                                If currentState < 0 AndAlso Client IsNot Nothing Then Client.Dispose()
                            End Try

                        Catch ex As Exception
                            ' Covers failures of the request or of the body read; the message goes
                            ' to ResultMemo and the result comes from SetStatusMessage.
                            Failure = ex
                            If ResultMemo IsNot Nothing Then ResultMemo.Text = Failure.Message
                            result = DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144097529), True)
                            GoTo Finish
                        End Try

                        If ResultMemo IsNot Nothing Then
                            ' The reply is appended after any existing memo text rather than
                            ' replacing it.
                            PreviewMemo = ResultMemo
                            PreviewMemo.Text = PreviewMemo.Text & Reply
                        End If

                        ' A status other than 200 saves the reply under the failure file name, and
                        ' only when export is enabled, then reports the index through
                        ' SetStatusMessage.
                        If StatusCode <> Net.HttpStatusCode.OK Then
                            DataImporter.SaveResponseToFile(Reply, String.Format(CallerVerifier.GetString2(-1144096030), SelectedIndex), (IsValid Or InvoiceModels.Status.AD_ExportXML))
                            result = DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144097097), SelectedIndex), True)
                            GoTo Finish
                        End If

                        ' XDocument.Parse throws on a reply that is not XML, and that exception
                        ' goes to the outer catch with its timed alert.
                        Document = XDocument.Parse(Reply)
                        ' The first matching descendant is taken; when it or its child elements
                        ' are missing, the ?. chain leaves ResultCode or Label as Nothing instead
                        ' of throwing.
                        ResultElement = Document.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()
                        ResultCode = ResultElement?.Element(CallerVerifier.GetString2(-1144096089))?.Value
                        Label = ResultElement?.Element(CallerVerifier.GetString2(-1144096074))?.Value

                        ' VB string comparison treats a Nothing ResultCode like an empty string,
                        ' so a missing result element counts as a mismatch whenever the expected
                        ' code is not empty.
                        If ResultCode <> CallerVerifier.GetString2(-1144096100) Then
                            DataImporter.SaveResponseToFile(Reply, String.Format(CallerVerifier.GetString2(-1144096030), SelectedIndex), (IsValid Or InvoiceModels.Status.AD_ExportXML))
                            result = DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144096146), SelectedIndex, Label), True)
                            GoTo Finish
                        End If

                        ' Matching replies are saved under a different file name format from
                        ' failed ones.
                        DataImporter.SaveResponseToFile(Reply, String.Format(CallerVerifier.GetString2(-1144095755), SelectedIndex), (IsValid Or InvoiceModels.Status.AD_ExportXML))

                        ' A non-empty Label turns a success into a warning notice and returns
                        ' True; with no label, the result comes from SetStatusMessage.
                        If Not String.IsNullOrEmpty(Label) Then
                            DataImporter.LastMessage = String.Format(CallerVerifier.GetString2(-1144095809), SelectedIndex, Label)
                            GridHelper.ShowWarningNotice(DataImporter.LastMessage)
                            result = True
                            GoTo Finish
                        End If

                        result = DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144095920), SelectedIndex, Label), True)
                        GoTo Finish

                    Catch ex As Exception
                        OuterError = ex
                        DataImporter.LastMessage = OuterError.Message.ToString()
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & OuterError.Message.ToString(), 10000)
                        If ResultMemo IsNot Nothing Then
                            ErrorMemo = ResultMemo
                            ErrorMemo.Text = ErrorMemo.Text & OuterError.Message.ToString()
                        End If
                        result = False
                        GoTo Finish
                    End Try

                Finally
                    ' Closes any splash form only once the machine is no longer suspended at an
                    ' await.
                    If currentState < 0 Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                End Try

            Catch ex As Exception
                ' Reached only when an exception escapes the handlers themselves; the task faults
                ' instead of returning a Boolean.
                State = -2
                Builder.SetException(ex)
                Return
            End Try

Finish:
            ' -2 marks the machine finished, so State is never reused, and SetResult completes the
            ' awaited Task(Of Boolean).
            currentState = -2
            State = currentState
            Builder.SetResult(result)
        End Sub

        ''' <summary>
        ''' -1 means running or not yet started, 0 means waiting for the POST response, 1 means
        ''' waiting for the body, and -2 means finished.
        ''' </summary>
        Public State As Integer
        Public Builder As AsyncTaskMethodBuilder(Of Boolean)

    End Class

    ''' <summary>
    ''' Reads data from a paged service into a DataSet. Each response that contains a fixed marker
    ''' supplies a next section with a cursor id and token, and these are appended to the base
    ''' address for the next request. Pages are merged into _content, which is written to a file in
    ''' the export folder and loaded with DataSet.ReadXml. The result is Nothing on any
    ''' configuration or fetch failure.
    ''' </summary>
    Private NotInheritable Class DataSetFetchState
        Implements IAsyncStateMachine

        ''' <summary>
        ''' _state uses -1 for running, 0 for suspended on a page request and -2 for finished;
        ''' _builder completes the Task(Of DataSet).
        ''' </summary>
        Public _state As Integer
        Public _builder As AsyncTaskMethodBuilder(Of Data.DataSet)

        <DebuggerNonUserCode>
        Private Sub SetStateMachine(stateMachine As IAsyncStateMachine) Implements IAsyncStateMachine.SetStateMachine
        End Sub

        ''' <summary>
        ''' Decides only whether failure messages pop up as timed alerts; _message is set either
        ''' way.
        ''' </summary>
        Friend _showMessages As Boolean
        Friend _message As String
        Friend _outputMemo As DevExpress.XtraEditors.MemoEdit
        Friend _searchValue As String
        Friend _extraTerm As String
        Friend _filterTerm As String
        Friend _client As Net.Http.HttpClient
        Friend _query As Specialized.NameValueCollection
        Friend _baseRequestUrl As String
        Friend _requestUrl As String
        Friend _nextSection As String
        Friend _content As String
        Friend _responsePage As String
        Friend _lastError As Exception
        Friend _cursorId As String
        Friend _cursorToken As String
        Friend _pageCount As Integer
        Friend _fetchError As Exception
        Friend _tempFilePath As String
        Friend _tempWriter As StreamWriter
        Friend _resultDataSet As DataSet
        Friend _loadError As Exception
        Friend _stringAwaiter As TaskAwaiter(Of String)

        Friend Sub MoveNext() Implements IAsyncStateMachine.MoveNext
            Dim currentState As Integer = _state

            Dim result As Data.DataSet
            Dim pageAwaiter As TaskAwaiter(Of String)
            Dim machine As DataSetFetchState

            Try

                Try

                    ' Setup, including the splash form and the client, runs only on a fresh call,
                    ' not on a resume after a page await.
                    If Not (currentState = -3 OrElse currentState = 0) Then

                        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

                        ' ******************************************************************************************************

                        DataImporter.LoadConfiguration()

                        ' ******************************************************************************************************

                        If DataImporter.ApiKey = String.Empty Then
                            _message = CallerVerifier.GetString2(-1144098955)
                            If _showMessages Then GridHelper.ShowTimedAlert(_message, 10000)
                            result = Nothing
                            GoTo Finish
                        End If

                        ' ************************************************************************************************

                        If DataImporter.ApiSecret = String.Empty Then
                            _message = CallerVerifier.GetString2(-1144098582)
                            If _showMessages Then GridHelper.ShowTimedAlert(_message, 10000)
                            result = Nothing
                            GoTo Finish
                        End If

                        ' ************************************************************************************************

                        If DataImporter.SettingValue04 = String.Empty Then
                            _message = CallerVerifier.GetString2(-1144076366)
                            If _showMessages Then GridHelper.ShowTimedAlert(_message, 10000)
                            result = Nothing
                            GoTo Finish
                        End If

                        ' ************************************************************************************************

                        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

                        ' _client is a field so it survives the page awaits; the Finally block
                        ' disposes it once the machine is no longer suspended.
                        _client = New Net.Http.HttpClient
                        ' ParseQueryString on an empty string yields an empty collection whose
                        ' ToString produces an encoded key=value string with no leading separator,
                        ' so SettingValue04 must supply whatever precedes the query.
                        _query = System.Web.HttpUtility.ParseQueryString(String.Empty)

                        _client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), DataImporter.ApiKey)
                        _client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), DataImporter.ApiSecret)

                        ' Unless it equals one fixed value, the search value is replaced by
                        ' DecrementNumber's result before it goes into the query.
                        If _searchValue <> CallerVerifier.GetString2(-1144099316) Then _searchValue = DataImporter.DecrementNumber(_searchValue)
                        _query(CallerVerifier.GetString2(-1144102692)) = _searchValue
                        _baseRequestUrl = DataImporter.SettingValue04 & _query.ToString()

                        ' Extra and filter terms are appended only when not empty, which in VB
                        ' also skips Nothing.
                        If _extraTerm <> String.Empty Then _baseRequestUrl = _baseRequestUrl & CallerVerifier.GetString2(-1144076162) & _extraTerm
                        If _filterTerm <> String.Empty Then _baseRequestUrl = _baseRequestUrl & CallerVerifier.GetString2(-1144076211) & _filterTerm

                        ' Each request starts from the base address, and every later request
                        ' rebuilds from _baseRequestUrl, so cursor parameters never pile up.
                        _requestUrl = _baseRequestUrl
                        _nextSection = String.Empty
                        _content = Nothing
                        _responsePage = Nothing
                        _lastError = Nothing
                        _cursorId = String.Empty
                        _cursorToken = String.Empty

                    End If

                    Try

                        If currentState = -3 Then
                            currentState = -1
                            _state = currentState
                            Return
                        ElseIf currentState = 0 Then
                            GoTo ResumePage
                        End If

                        ' Reset only on a fresh run; a resume jumps past it, so the page count is
                        ' kept across awaits.
                        _pageCount = 0

NextPage:
                        ' Cleared before each request, so the loop stops unless the new page
                        ' supplies another next section.
                        _nextSection = String.Empty
                        ' GetStringAsync throws for a non-success status, which goes to the catch
                        ' below like any other request failure.
                        pageAwaiter = _client.GetStringAsync(_requestUrl).GetAwaiter()
                        If pageAwaiter.IsCompleted Then GoTo PageReady
                        currentState = 0
                        _state = currentState
                        _stringAwaiter = pageAwaiter
                        machine = Me
                        _builder.AwaitUnsafeOnCompleted(pageAwaiter, machine)
                        Return

ResumePage:
                        currentState = -1
                        _state = currentState
                        pageAwaiter = _stringAwaiter
                        _stringAwaiter = Nothing

PageReady:
                        _responsePage = pageAwaiter.GetResult()
                        pageAwaiter = Nothing

                        ' A page containing the marker counts as paged. For example, page one has
                        ' the marker and yields a cursor id and token, so _pageCount becomes 1 and
                        ' the loop repeats with the new address. Page two lacks the marker and is
                        ' merged through InjectTagValues, and the empty _nextSection ends the
                        ' loop.
                        If _responsePage.Contains(CallerVerifier.GetString2(-1144076194)) Then
                            _pageCount += 1
                            _nextSection = DataImporter.ExtractTagValue(_responsePage, CallerVerifier.GetString2(-1144076252))
                            _cursorId = DataImporter.ExtractTagValue(_nextSection, CallerVerifier.GetString2(-1144102743))
                            _cursorToken = DataImporter.ExtractTagValue(_nextSection, CallerVerifier.GetString2(-1144102734))

                            ' Both the cursor id and the token are required; if either is missing
                            ' the whole fetch fails with a Nothing result.
                            If _cursorId.Length > 0 And _cursorToken.Length > 0 Then
                                _requestUrl = _baseRequestUrl & CallerVerifier.GetString2(-1144076276) & _cursorId & CallerVerifier.GetString2(-1144075797) & _cursorToken
                                If _requestUrl Is Nothing Then _requestUrl = String.Empty
                            Else
                                _message = CallerVerifier.GetString2(-1144075784) & If(_lastError Is Nothing, String.Empty, _lastError.ToString())
                                If _outputMemo IsNot Nothing Then _outputMemo.Text = _message
                                If _showMessages Then GridHelper.ShowTimedAlert(_message, 10000)
                                result = Nothing
                                GoTo Finish
                            End If

                            ' The next section is stripped from the page before the page is merged
                            ' into _content, so cursor data does not reach the saved content.
                            _responsePage = DataImporter.RemoveTagSection(_responsePage, CallerVerifier.GetString2(-1144076252))
                            DataImporter.InjectTagValues(_content, _responsePage)
                        Else
                            ' A response without the marker is concatenated onto _content when no
                            ' paged response came before it (a Nothing _content concatenates as
                            ' empty); after paged responses it is merged through InjectTagValues.
                            If _pageCount > 0 Then DataImporter.InjectTagValues(_content, _responsePage) Else _content &= _responsePage
                        End If

                        If _nextSection <> String.Empty Then GoTo NextPage

                    Catch ex As Exception
                        ' Errors after the first page are rethrown to the handler below. A failed
                        ' first request ends the loop and is reported below.
                        _fetchError = ex
                        ' _lastError is kept so that the memo check below can print the failure
                        ' when no content was collected.
                        _lastError = _fetchError
                        If _pageCount > 0 Then Throw
                    End Try

                    ' ************************************************************************************************

                    If _outputMemo IsNot Nothing Then
                        ' The Nothing-content check sits inside the memo test, so without a memo,
                        ' a failed first request carries on to the file write and load.
                        If _content Is Nothing Then
                            _outputMemo.Text = CallerVerifier.GetString2(-1144076543) & _lastError.ToString()
                            _message = _outputMemo.Text
                            If _showMessages Then GridHelper.ShowTimedAlert(_message, 10000)
                            result = Nothing
                            GoTo Finish
                        End If

                        ' Content of 1,000,000 characters or more is not put into the memo; a
                        ' fixed text appears instead.
                        If _content.Length < 1000000 Then
                            _outputMemo.Text = _content
                        Else
                            _outputMemo.Text = CallerVerifier.GetString2(-1144075913)
                        End If
                    End If

                    DataImporter.ExportFolder = AppHelper.GetOrCreateFolder()

                    ' The file name is fixed, so each run overwrites the previous file in the
                    ' export folder.
                    _tempFilePath = AppHelper.CombinePathSegments(DataImporter.ExportFolder, CallerVerifier.GetString2(-1144075708))

                    ' StreamWriter with a path replaces any existing file and writes UTF-8; the
                    ' writer is closed before ReadXml opens the same file.
                    _tempWriter = New StreamWriter(_tempFilePath)
                    _tempWriter.Write(_content)
                    _tempWriter.Flush()
                    _tempWriter.Close()
                    ' Blocks the current thread for 500 ms between closing the file and reading it
                    ' back.
                    Threading.Thread.Sleep(500)

                    _resultDataSet = New DataSet()
                    ' ReadXml infers tables from the file's XML; malformed content throws and
                    ' lands in the catch below, which returns Nothing.
                    _resultDataSet.ReadXml(_tempFilePath)

                    result = _resultDataSet

                    GoTo Finish

                Catch ex As Exception
                    ' Any failure in setup, a later page, the file write or the load shows a 10000
                    ' ms alert and yields Nothing instead of faulting the task.
                    _loadError = ex
                    _message = _loadError.Message.ToString()
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075744) & _loadError.Message.ToString(), 10000)
                    result = Nothing
                    GoTo Finish
                Finally
                    ' Both cleanups are skipped while suspended at state 0, so the splash form and
                    ' the client stay in place until the fetch ends.
                    If currentState < 0 Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    If currentState < 0 AndAlso _client IsNot Nothing Then _client.Dispose()
                End Try

            Catch ex As Exception
                ' Reached only if the handlers themselves throw; the task then faults with that
                ' exception.
                _state = -2
                _builder.SetException(ex)
                Return
            End Try

Finish:
            ' Marks the machine finished and completes the task with the DataSet or Nothing.
            currentState = -2
            _state = currentState
            _builder.SetResult(result)
        End Sub

    End Class

    ''' <summary>
    ''' Holds one substring and tests candidate strings against it; both match methods apply the
    ''' same ordinal, case-sensitive Contains test.
    ''' </summary>
    Friend NotInheritable Class ContainsFilter

        Public _filterValue As String

        ''' <summary>
        ''' Copies the filter value from another instance; given Nothing, _filterValue stays
        ''' Nothing.
        ''' </summary>
        Public Sub New(other As ContainsFilter)
            If other IsNot Nothing Then _filterValue = other._filterValue
        End Sub

        Friend Function MatchesFilter(value As String) As Boolean
            ' Returns True when value contains _filterValue anywhere; an empty filter value
            ' matches every string.
            Return value.Contains(_filterValue)
        End Function

        Friend Function MatchesFallbackFilter(value As String) As Boolean
            ' Same test as MatchesFilter, so both give the same answer for any input.
            Return value.Contains(_filterValue)
        End Function

    End Class

    Partial Private NotInheritable Class ExportXmlAsync

        ''' <summary>
        ''' Builder completes a Task(Of Boolean), and State holds the point at which work resumes.
        ''' </summary>
        Public State As Integer
        Public Builder As AsyncTaskMethodBuilder(Of Boolean)

        Friend RecordId As Integer
        Friend PrimaryKey As String
        Friend FallbackKey As String
        Friend ExportToFolder As Boolean
        Friend ShowStatus As Boolean
        Friend XmlPreviewBox As DevExpress.XtraEditors.MemoEdit
        Friend ResultBox As DevExpress.XtraEditors.MemoEdit
        Friend SendToServer As Boolean
        ''' <summary>
        ''' The buffer, writer and reader fields are typed like the in-memory XML pipeline in
        ''' SaveXmlStateMachine: a MemoryStream written by an XmlTextWriter and read back with a
        ''' StreamReader.
        ''' </summary>
        Friend XmlBuffer As MemoryStream
        Friend XmlOutput As XmlTextWriter
        Friend BufferReader As StreamReader
        Friend ExportFolder As String
        Friend ExportFailed As Boolean
        Friend TransferUrl As String
        Friend ResponseBody As String
        ''' <summary>
        ''' Client, request content and response are fields, so they can outlive an await in the
        ''' machine.
        ''' </summary>
        Friend Client As Net.Http.HttpClient
        Friend RequestContent As Net.Http.StringContent
        Friend Response As Net.Http.HttpResponseMessage
        Friend ResponseStatus As Net.HttpStatusCode
        Friend CaughtError As Exception
        Friend ResultEdit As DevExpress.XtraEditors.MemoEdit
        Friend ResponseDocument As XDocument
        Friend ResultElement As XElement
        Friend ResultCode As String
        Friend ResultMessage As String
        Friend OuterError As Exception
        Friend ErrorEdit As DevExpress.XtraEditors.MemoEdit
        ''' <summary>
        ''' One awaiter is typed for an HTTP response and the other for a string body, matching the
        ''' two HTTP awaits of a send followed by a body read.
        ''' </summary>
        Friend PostAwaiter As TaskAwaiter(Of Net.Http.HttpResponseMessage)
        Friend ReadAwaiter As TaskAwaiter(Of String)
    End Class

End Module
