' Three asynchronous form routines send invoice data and report the outcome in the form's
' controls. BatchSend loops over _fileNames, awaiting DataImporter.RunFormWithOptionsAsync for one
' file at a time and logging each result to MainGridView. RetryAsync posts two XML files and
' account settings as a multipart request with RestSharp, and may record the returned mark and uid
' through DataAccess2. RefreshAsync posts the XML in SecondMemo either through the myData client
' or through a plain HttpClient, depending on FirstLookUp. SecondTextBox acts as a shared status
' channel: validation helpers write a message into it, and a non-empty text means stop. ThirdMemo
' and FifthMemo receive the raw or reserialized responses.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports System.Text.RegularExpressions
Imports System.Text
Imports Newtonsoft.Json

Imports RestSharp
Imports System.Net
Imports System.Xml

Partial Public NotInheritable Class MainForm
    Inherits XtraForm

    ''' <summary>
    ''' Runs only when the user answers Yes; No and Cancel leave the form untouched. Cancellation is
    ''' signalled only through FourthButton.Text: each pass compares it with a fixed translated
    ''' string, so whatever changes that text stops the loop before the next file starts.
    ''' </summary>
    Private Async Sub BatchSend()
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142727727)), _fileNames.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1142727446)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            FirstMemo.Text = ""
            ThirdMemo.Text = ""

            FourthButton.Visible = True
            FourthButton.Text = CallerVerifier.GetString2(-1143091698)
            Refresh()
            ' SecondButton is disabled so the batch cannot be started again while it runs. The
            ' Finally block re-enables it on both success and error.
            SecondButton.Enabled = False
            GridHelper.BindNoteColumn(MainGrid, MainGridView, False)

            Try
                Dim HasMultipleFiles As Boolean = False
                If _fileNames.Length > 1 Then
                    HasMultipleFiles = True
                End If
                ' The bar runs from 0 to the file count in steps of 1. Because PerformStep comes
                ' before each file is processed, with 3 files the bar shows 1 while the first file
                ' runs and 3 while the last runs.
                MainProgressBar.Properties.Step = 1
                MainProgressBar.Properties.PercentView = False
                MainProgressBar.Properties.Maximum = _fileNames.Length
                MainProgressBar.Properties.Minimum = 0
                MainProgressBar.EditValue = 0
                For Index = 0 To _fileNames.Length - 1
                    MainProgressBar.PerformStep()
                    MainProgressBar.Update()
                    ' Pumping messages here lets a click that changes FourthButton.Text be handled
                    ' before the check below.
                    Application.DoEvents()

                    If FourthButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143518128), MainGridView, Nothing, String.Empty, False)
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143518128), 5000)
                        Exit For
                    End If

                    ' The Await returns control to the UI between files, but files are still
                    ' processed one after another. HasMultipleFiles and the option checkboxes are
                    ' read once per file, so changing a checkbox mid-batch affects the remaining
                    ' files.
                    Dim LastResult As Boolean = Await DataImporter.RunFormWithOptionsAsync(Me, HasMultipleFiles, _fileNames(Index), OptionCheckOne.Checked, False, FirstMemo, ThirdMemo, Not OptionCheckTwo.Checked, SecondTextBox, 2, FourthMemo, False, False, 0)
                    ' With OptionCheckThree set, the first failed file logs a message and ends the
                    ' batch. Without it, failures are only reported through SecondTextBox's text,
                    ' which is logged below like any other result.
                    If OptionCheckThree.Checked Then
                        If Not (LastResult) Then
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142727209), MainGridView, Nothing, String.Empty, False)
                            Exit For
                        End If
                    End If
                    ' The importer leaves its per-file result text in SecondTextBox, and that text
                    ' becomes the log row.
                    GridHelper.AddTimestampedLogRow(SecondTextBox.Text, MainGridView, Nothing, String.Empty, False)
                    Application.DoEvents()
                Next

                ' The main grid form's filter is restored only if one is registered.
                If Not ServiceRegistry.GetMainGridForm Is Nothing Then
                    ServiceRegistry.GetMainGridForm.RestoreFilterState(Nothing, Nothing)
                End If
                Refresh()
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143715854)), 5000)

            Catch [Error] As Exception
                ' The wait form is closed first so the error alert is not hidden behind it.
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) + [Error].Message.ToString, 10000)
            Finally
                ' The button is hidden and its text reset whether the loop finished, stopped early
                ' or threw.
                FourthButton.Visible = False

                FourthButton.Text = CallerVerifier.GetString2(-1144793485)
                SecondButton.Enabled = True

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Does anything only when SecondLookUp.EditValue is 3. Each ValidateFieldValue call returns an
    ''' empty string when the setting is acceptable, or a message otherwise. That message is stored
    ''' in SecondTextBox, so the first failing setting of the six stops the method with its message
    ''' shown.
    ''' </summary>
    Private Async Sub RetryAsync(Sender As Object, e As EventArgs)
        Try
            If SecondLookUp.EditValue = 3 Then

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_One_Call_Send, CallerVerifier.GetString2(-1144063909), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_Username_MePartner, CallerVerifier.GetString2(-1144067068), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_Password_MePartner, CallerVerifier.GetString2(-1144066577), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_Token, CallerVerifier.GetString2(-1142090466), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_customers_id, CallerVerifier.GetString2(-1144066574), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                SecondTextBox.Text = DataImporter.ValidateFieldValue(InvoiceModels.Settings.ESKAP_recipient_email, CallerVerifier.GetString2(-1142090337), SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                ' A new client with default options is created on each call, so no state carries
                ' over between retries.
                Dim _myOptions As RestClientOptions = New RestClientOptions()
                Dim _myClient As RestClient = New RestClient(_myOptions)

                Dim Request = New RestRequest(InvoiceModels.Settings.ESKAP_One_Call_Send, Method.Post)

                Request.AddHeader(CallerVerifier.GetString2(-1144063519), InvoiceModels.Settings.ESKAP_Cookie)
                Request.AddHeader(CallerVerifier.GetString2(-1144063661), CallerVerifier.GetString2(-1142086927))

                ' Forces multipart/form-data even for plain parameters. The two files and four
                ' settings therefore travel as separate form parts in a single POST.
                Request.AlwaysMultipartFormData = True
                Request.AddParameter(CallerVerifier.GetString2(-1144063492), InvoiceModels.Settings.ESKAP_Username_MePartner, True)
                Request.AddParameter(CallerVerifier.GetString2(-1144063543), InvoiceModels.Settings.ESKAP_Password_MePartner, True)

                ' CheckFileExists follows the same empty-means-ok convention. A missing file in
                ' FourthTextBox or ThirdTextBox aborts before anything is sent.
                SecondTextBox.Text = DataImporter.CheckFileExists(FourthTextBox.Text, SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                Request.AddFile(CallerVerifier.GetString2(-1142087134), FourthTextBox.Text, RestSharp.ContentType.Xml, Nothing)

                SecondTextBox.Text = DataImporter.CheckFileExists(ThirdTextBox.Text, SecondTextBox, False, True)
                If SecondTextBox.Text.Length > 0 Then : Exit Sub : End If

                Request.AddFile(CallerVerifier.GetString2(-1142087119), ThirdTextBox.Text, RestSharp.ContentType.Xml, Nothing)
                Request.AddParameter(CallerVerifier.GetString2(-1144063526), InvoiceModels.Settings.ESKAP_customers_id, True)

                Request.AddParameter(CallerVerifier.GetString2(-1144063569), InvoiceModels.Settings.ESKAP_recipient_email, True)

                Dim ResponseText As String = String.Empty

                ' Only the network call is caught here. A transport failure writes its message to
                ' SecondTextBox and ends the method without touching the memos.
                Try
                    Dim _myResponse = Await _myClient.ExecuteAsync(Request)
                    ResponseText = Regex.Unescape(_myResponse.Content)
                Catch SendError As Exception
                    SecondTextBox.Text = CallerVerifier.GetString2(-1142087168) + SendError.Message.ToString

                    Exit Sub
                End Try

                ThirdMemo.Text = ResponseText

                ' The response is deserialized as ApiResponse2. Any status other than 200 puts the
                ' reserialized object in FifthMemo and ends the method.
                Dim ApiResult As InvoiceModels.ApiResponse2 = JsonConvert.DeserializeObject(Of InvoiceModels.ApiResponse2)(ResponseText)
                If Not (ApiResult.status = 200) Then
                    Dim SerializedResult As String = JsonConvert.SerializeObject(ApiResult, ApiClient.JsonSettings)
                    FifthMemo.Text = SerializedResult
                    Exit Sub
                Else

                    ' Only the first element of Data is inspected. An empty mark there produces a
                    ' message in SecondTextBox and no database write.
                    If ApiResult.Data(0).mark.Length > 0 Then
                        Dim SerializedResult As String = JsonConvert.SerializeObject(ApiResult, ApiClient.JsonSettings)
                        ThirdMemo.Text = SerializedResult
                        ' The database write happens only when exactly one file is loaded and
                        ' OptionCheckFive is checked. This is why _fileNames(0) can stand for the
                        ' sent file.
                        If _fileNames.Length = 1 And OptionCheckFive.Checked Then

                            Dim RecordUid As String = CallerVerifier.GetString2(-1142742988) + ApiResult.Data(0).uid

                            ' The statement text is built by concatenation, with each API value
                            ' and text box value passed through EscapeQuotes. It is stored in
                            ' DataAccess.BaseUrl, which is then passed as the statement to
                            ' execute.
                            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144062882) + AppHelper.EscapeQuotes(ApiResult.Data(0).mark) + CallerVerifier.GetString2(-1144099657) + AppHelper.EscapeQuotes(ApiResult.Data(0).uid) + CallerVerifier.GetString2(-1144064317) + AppHelper.EscapeQuotes(RecordUid) + CallerVerifier.GetString2(-1144064303) + AppHelper.EscapeQuotes(SixthTextBox.Text) + CallerVerifier.GetString2(-1144062958) + AppHelper.EscapeQuotes(ApiResult.Data(0).authentication_code) + CallerVerifier.GetString2(-1144062467) + AppHelper.EscapeQuotes(FifthTextBox.Text) + CallerVerifier.GetString2(-1144064406) + _fileNames(0)

                            ' ErrorCode starts at 0. A value above 0 after the call selects the
                            ' first status message, otherwise the second. Both end with the mark
                            ' and the uid.
                            Dim ErrorCode As Integer = 0

                            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.BaseUrl, String.Empty, ErrorCode, 30)

                            If (ErrorCode > 0) Then
                                SecondTextBox.Text = _fileNames(0) + CallerVerifier.GetString2(-1142742536) + ApiResult.Data(0).mark + CallerVerifier.GetString2(-1144120042) + ApiResult.Data(0).uid
                            Else
                                SecondTextBox.Text = _fileNames(0) + CallerVerifier.GetString2(-1142742629) + ApiResult.Data(0).mark + CallerVerifier.GetString2(-1144120042) + ApiResult.Data(0).uid
                            End If

                        End If
                    Else

                        SecondTextBox.Text = _fileNames(0) + CallerVerifier.GetString2(-1142742726)

                    End If

                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076684) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' FirstLookUp.EditValue picks the route: 1 uses the myData client and 2 uses a direct HTTP
    ''' POST. Any other value only loads the configuration and returns.
    ''' </summary>
    Private Async Sub RefreshAsync(sender As Object, e As EventArgs)
        Try
            Dim _myoInvoice As AlnoLin.AADE.myDATA.myData

            Dim InvoiceXml As String = SecondMemo.Text
            If InvoiceXml.Length = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142727298), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Loading the configuration first makes the ApiKey, ApiSecret and ceip checks below
            ' see current values. Each empty one shows its own message and stops the method.
            DataImporter.LoadConfiguration()
            If FirstLookUp.EditValue = 1 Then
                If DataImporter.ApiKey = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144098955))
                    Exit Sub
                End If
                If DataImporter.ApiSecret = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144098582))
                    Exit Sub
                End If

                If DataImporter.ceip = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142727421))
                    Exit Sub
                End If

                _myoInvoice = New AlnoLin.AADE.myDATA.myData(DataImporter.ApiKey, DataImporter.ApiSecret)
                _myoInvoice.SendInvoicesURL = DataImporter.ceip
                ' SendInvoices is not awaited. The loop pumps UI messages until the client sets
                ' either a response or an exception.
                _myoInvoice.SendInvoices(InvoiceXml)

                While _myoInvoice.SendInvoicesResponse Is Nothing AndAlso _myoInvoice.SendInvoicesException Is Nothing
                    Application.DoEvents()
                End While

                SplashScreenManager.CloseForm(False)

                ' The status text and the response content are joined with a fixed separator. The
                ' three characters starting at index 12 of that combined text are compared with a
                ' fixed code.
                Dim ResponseText As String = _myoInvoice.SendInvoicesResponse + String.Format(CallerVerifier.GetString2(-1142726992)) + _myoInvoice.SendInvoicesResponseContent

                If Not (ThirdMemo Is Nothing) Then
                    ThirdMemo.Text = ResponseText
                End If
                Dim ResponseCode As String = ResponseText.Substring(12, 3)
                ' Only on a matching code is the content parsed as XML. Any other code shows the
                ' combined text as it is.
                If (ResponseCode = CallerVerifier.GetString2(-1142727012)) Then
                    Dim XmlContent = _myoInvoice.SendInvoicesResponseContent
                    ThirdMemo.Text = XmlContent
                    Dim XmlDocument As System.Xml.XmlDocument = New System.Xml.XmlDocument()
                    XmlDocument.LoadXml(XmlContent)

                    ' When the content holds a fixed marker, two nodes are read by XPath. Both
                    ' non-empty selects one message, otherwise the other message is shown. Content
                    ' without the marker is shown raw.
                    If XmlContent.Contains(CallerVerifier.GetString2(-1142727062)) Then
                        Dim ErrorCodeText As String = XmlDocument.SelectSingleNode(CallerVerifier.GetString2(-1142727047)).InnerText
                        Dim ErrorDescription As String = XmlDocument.SelectSingleNode(CallerVerifier.GetString2(-1142727086)).InnerText

                        If (ErrorDescription.Length > 0 And ErrorCodeText.Length > 0) Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1142727158))
                        Else
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1142726681))
                            Exit Sub
                        End If

                    Else
                        XtraMessageBox.Show(XmlContent)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show(ResponseText)
                    Exit Sub
                End If

            ElseIf FirstLookUp.EditValue = 2 Then
                ' URL, username and password are checked in that order, and the first empty one
                ' stops the method with its own message.
                If InvoiceModels.Settings.Ylida_URLInvoice = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142726762))
                    Exit Sub
                End If

                If InvoiceModels.Settings.Ylida_Username = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142726899))
                    Exit Sub
                End If

                If InvoiceModels.Settings.Ylida_Password = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142742880))
                    Exit Sub
                End If

                Dim HttpClient As New System.Net.Http.HttpClient
                Dim HttpRequest As New System.Net.Http.HttpRequestMessage(System.Net.Http.HttpMethod.Post, InvoiceModels.Settings.Ylida_URLInvoice)


                ' Username and password are joined with a fixed separator, encoded as ASCII and
                ' then Base64. The result goes into the Authorization header of this HttpClient
                ' instance only.
                Dim CredentialBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(InvoiceModels.Settings.Ylida_Username + CallerVerifier.GetString2(-1144069676) + InvoiceModels.Settings.Ylida_Password)
                HttpClient.DefaultRequestHeaders.Authorization = New System.Net.Http.Headers.AuthenticationHeaderValue(CallerVerifier.GetString2(-1144069716), Convert.ToBase64String(CredentialBytes))
                ' With Nothing as the encoding, StringContent uses UTF-8. The media type comes
                ' from a fixed string.
                Dim RequestContent As New System.Net.Http.StringContent(InvoiceXml, Nothing, CallerVerifier.GetString2(-1144069704))
                HttpRequest.Content = RequestContent

                Dim HttpResponse As Net.Http.HttpResponseMessage

                HttpResponse = Await HttpClient.SendAsync(HttpRequest)

                ' A non-success status shows only the status code in ThirdMemo and ends the method
                ' before the body is read.
                Try
                    HttpResponse.EnsureSuccessStatusCode()

                Catch ex As Exception
                    ThirdMemo.Text = HttpResponse.StatusCode.ToString
                    Exit Sub
                End Try

                Dim _myError As Exception = Nothing
                Dim ResponseBody As String = String.Empty
                Try
                    ResponseBody = Await HttpResponse.Content.ReadAsStringAsync
                Catch ReadError As Exception
                    _myError = ReadError
                End Try

                If ResponseBody Is Nothing Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076543) + _myError.ToString, 10000)
                    Exit Sub
                Else

                    ThirdMemo.Text = ResponseBody

                    ' The body is parsed as MarkingResponse. A non-empty invoiceMarking.mark
                    ' selects the success message and anything else selects the failure message.
                    ' Both branches then leave the method.
                    Dim MarkingResult = JsonConvert.DeserializeObject(Of InvoiceModels.MarkingResponse)(ResponseBody)

                    If MarkingResult.invoiceMarking.mark.Length > 0 Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1142727158))
                    Else
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1142742949))
                    End If

                    Exit Sub
                End If

            End If
        Catch Exception As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + Exception.Message.ToString, 10000)
        End Try
    End Sub

End Class
