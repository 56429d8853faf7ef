' Posts a caller-supplied payload to the configured service and loads the XML reply into a
' DataSet, fetches a document by code and shows it in a grid viewer, and sends one fixed POST
' request. Both main methods call LoadConfiguration first, then check ApiKey and ApiSecret before
' building an HttpClient that carries both values as default headers. LoadFilteredDataSetAsync
' writes the reply to a file in the export folder and reads it back as XML. BeginImport records
' its outcome in the shared LastResult and passes the reply text to FillRowsFromXml only when
' Success is True.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DataImporter

    ''' <summary>
    ''' Returns Nothing when a required setting is empty, when the POST fails or when any step
    ''' throws. Otherwise it returns a DataSet built from the reply saved to disk. The wait form
    ''' opened here is closed in Finally on every path, including the early returns.
    ''' </summary>
    Public Async Function LoadFilteredDataSetAsync(payload As String, showStatus As Boolean, outputMemo As MemoEdit) As Task(Of DataSet)
        Dim message As String
        Try
            ' Sprawdzenie wymaganych parametrów połączenia 
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            ' The checks below read ApiKey, ApiSecret and BaseUrl after this call, so it has to
            ' come first.
            LoadConfiguration()
            ' The first empty setting ends the call, so only one message is shown even when
            ' several settings are missing. With showStatus False the caller gets Nothing and no
            ' message.
            If ApiKey = String.Empty Then
                message = CallerVerifier.GetString2(-1144098955)
                If showStatus Then
                    GridHelper.ShowTimedAlert(message, 10000)
                End If
                Return Nothing
            End If
            If ApiSecret = String.Empty Then
                message = CallerVerifier.GetString2(-1144098582)
                If showStatus Then
                    GridHelper.ShowTimedAlert(message, 10000)
                End If
                Return Nothing
            End If
            If BaseUrl = String.Empty Then
                message = CallerVerifier.GetString2(-1144074596)
                If showStatus Then
                    GridHelper.ShowTimedAlert(message, 10000)
                End If
                Return Nothing
            End If
            ' Utworzenie klienta
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Using client As HttpClient = New HttpClient
                ' A collection parsed from an empty string has no entries, and its ToString gives
                ' an empty string, so requestUrl is BaseUrl unchanged.
                Dim queryParams As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
                ' Headers added to DefaultRequestHeaders go with every request this client sends.
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
                Dim requestUrl As String = BaseUrl & queryParams.ToString
                ' Wysłanie żądania
                Dim response As HttpResponseMessage = Nothing
                Dim failure As Exception = Nothing

                'utworzenie buffora
                Dim payloadBytes As Byte() = Encoding.UTF8.GetBytes(payload)

                'utworzenie zawartości przesyłanej do serwera http
                Using content As New ByteArrayContent(payloadBytes)
                    ' A send error is kept in failure rather than thrown, so its full text can go
                    ' to the memo instead of the shorter outer alert, and response stays Nothing.
                    Try
                        response = Await client.PostAsync(requestUrl, content)
                    Catch caughtError As Exception
                        failure = caughtError
                    End Try
                End Using

                ' Przetworzenie odpowiedzi
                If response Is Nothing Then
                    ' response is Nothing only when PostAsync threw, so failure is set at this
                    ' point.
                    Dim failureText As String = CallerVerifier.GetString2(-1144076543) & failure.ToString
                    If Not outputMemo Is Nothing Then outputMemo.Text = failureText
                    If showStatus Then
                        GridHelper.ShowTimedAlert(failureText, 10000)
                    End If
                    Return Nothing
                End If
                ' The memo gets the response object's ToString, which is the status line and
                ' headers, not the body.
                If Not outputMemo Is Nothing Then outputMemo.Text = response.ToString
                ' Zwrócenie wyników połaczenia 
                ExportFolder = AppHelper.GetOrCreateFolder()
                ' The file name is fixed, so each load writes to the same path in the export
                ' folder.
                Dim filePath As String = AppHelper.CombinePathSegments(ExportFolder, CallerVerifier.GetString2(-1144074261))

                ' The status code is not checked, so any reply body is written to the file. If it
                ' is not valid XML, ReadXml below throws and the outer Catch returns Nothing.
                Using response
                    ' The StreamWriter(path) constructor overwrites an existing file and writes
                    ' UTF-8.
                    Using writer As New StreamWriter(filePath)
                        writer.Write(Await response.Content.ReadAsStringAsync())
                    End Using
                End Using

                Dim data As New DataSet
                ' The file stays on disk after it is read, so the last reply can be inspected.
                data.ReadXml(filePath)

                Return data
            End Using
        Catch loadError As Exception
            ' This alert ignores showStatus, so unexpected errors are always shown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & loadError.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' As an Async Sub it cannot be awaited, and all outcomes are reported through message boxes
    ''' and LastResult. LastResult is replaced at the start, so its fields show only this run.
    ''' </summary>
    Public Async Sub BeginImport(code As String, saveXml As Boolean, progress As ProgressBarControl)
        LastResult = New ReportOptions
        Try
            ' If this value matches the constant, the method stops before any configuration or
            ' network work.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099471), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099324), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Sprawdzenie wymaganych parametrów połączenia 
            LoadConfiguration()
            ' Only the first failing check is recorded. FileName holds the error text shown later,
            ' not a file name.
            If ApiKey = String.Empty Then
                LastResult.Success = False
                LastResult.FileName = CallerVerifier.GetString2(-1144098955)
            ElseIf ApiSecret = String.Empty Then
                LastResult.Success = False
                LastResult.FileName = CallerVerifier.GetString2(-1144098582)
            ElseIf InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_DCL) = True Then
                LastResult.Success = False
                LastResult.FileName = CallerVerifier.GetString2(-1144098659)
            Else
                Using client As HttpClient = New HttpClient
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
                    ' The request URL is the service URL from Status followed by a formatted
                    ' suffix that contains code.
                    Dim requestUrl As String = InvoiceModels.Status.URL_DCL & String.Format(CallerVerifier.GetString2(-1144098758), code)
                    ' Wysłanie żądania
                    Dim response As HttpResponseMessage = Nothing
                    Dim failure As Exception = Nothing
                    Dim responseBody As String = String.Empty
                    ' The body is read whatever the status, so an error reply's text can go into
                    ' the failure message below.
                    Try
                        response = Await client.GetAsync(requestUrl)
                        ' Przetworzenie odpowiedzi
                        If Not response Is Nothing Then responseBody = Await response.Content.ReadAsStringAsync()
                    Catch readError As Exception
                        failure = readError
                    End Try
                    ' failure is checked first because response can be Nothing only when an
                    ' exception occurred.
                    If failure IsNot Nothing Then
                        LastResult.Success = False
                        LastResult.FileName = failure.Message
                    ElseIf response.StatusCode = HttpStatusCode.OK Then
                        ' The reply is saved when either flag is True. The file name contains
                        ' today's date in a fixed format, and an empty body is not written.
                        If saveXml = True Or InvoiceModels.Status.AD_ExportXML = True Then
                            Dim exportPath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144098789), Format(Today.Date, CallerVerifier.GetString2(-1144098317))))
                            If responseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(exportPath, responseBody, CallerVerifier.GetString2(-1144098366))
                        End If
                        ' FolderPath holds the raw reply text, which later fills the grid table.
                        LastResult.FolderPath = responseBody
                        LastResult.Success = True
                    Else
                        LastResult.Success = False
                        LastResult.FileName = String.Format(CallerVerifier.GetString2(-1144098338), response.StatusCode, responseBody)
                    End If
                End Using
            End If
        Catch showError As Exception
            ' After this alert, control still reaches the Success check below.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144098451) & showError.Message.ToString, 10000)
        End Try
        ' Every failure recorded above ends here with its message in a dialog, and the grid is not
        ' built.
        If LastResult.Success = False Then
            XtraMessageBox.Show(LastResult.FileName, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' wyświetlanie danych wewnątrz kontrolki 
        Try
            ' The schema is defined column by column before filling, so FillRowsFromXml has named,
            ' typed columns to put the reply's values into.
            Dim table As New DataTable

            DataAccess.AddColumnWithIdType(table, CallerVerifier.GetString2(-1144098435), -1, False, 0, False)
            DataAccess.AddIntColumn(table, CallerVerifier.GetString2(-1144098487), -1, False, 0, False)
            DataAccess.AddDateColumn(table, CallerVerifier.GetString2(-1144098479), False)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098502), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(table, CallerVerifier.GetString2(-1144098548), -1, False, 0, False)
            DataAccess.AddBoolColumn(table, CallerVerifier.GetString2(-1144098529), False, -1, False)

            DataAccess.AddBoolColumn(table, CallerVerifier.GetString2(-1144098080), False, -1, False)
            DataAccess.AddDateColumn(table, CallerVerifier.GetString2(-1144098104), True)
            DataAccess.AddDateColumn(table, CallerVerifier.GetString2(-1144098091), True)
            DataAccess.AddBoolColumn(table, CallerVerifier.GetString2(-1144098116), False, -1, False)

            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098175), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098199), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098189), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098228), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098260), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144098299), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144097809), True, 0, String.Empty, String.Empty, -1)

            DataAccess.AddColumnWithIdType(table, CallerVerifier.GetString2(-1144097806), -1, False, 0, True)

            DataAccess.AddDateColumn(table, CallerVerifier.GetString2(-1144097851), True)

            DataAccess.AddBoolColumn(table, CallerVerifier.GetString2(-1144097876), False, -1, False)
            DataAccess.AddBoolColumn(table, CallerVerifier.GetString2(-1144097866), False, -1, False)
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1144097896), True, String.Empty, Decimal.Zero, -1)

            DataAccess.AddIntColumn(table, CallerVerifier.GetString2(-1144097941), -1, False, 0, True)
            DataAccess.AddIntColumn(table, CallerVerifier.GetString2(-1144097931), -1, False, 0, True)
            DataAccess.AddColumnWithIdType(table, CallerVerifier.GetString2(-1144097957), -1, False, 0, True)

            DataAccess.AddDateColumn(table, CallerVerifier.GetString2(-1144098002), True)
            DataAccess.AddStringColumn(table, CallerVerifier.GetString2(-1144097993), True, 0, String.Empty, String.Empty, -1)
            ' The rows come from the reply text stored in LastResult.FolderPath.
            FillRowsFromXml(LastResult.FolderPath, table)
            If table Is Nothing Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144098044), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A new viewer is created only when ActivateOwnedForm returns False. Otherwise an
            ' existing window is brought forward, and this run's table is not passed to it.
            If FormLauncher.ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1144097575)) = False Then
                Dim resultForm As New GridViewerForm3(String.Empty, CallerVerifier.GetString2(-1144097607), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, table)
                ' Registering it as an owned form ties the viewer to the main window, so it stays
                ' above the owner and is minimized and closed with it.
                AppHost.AppHost.AppHost().AddOwnedForm(resultForm)
                resultForm.Show()
            End If
        Catch loadFailure As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144097728) & loadFailure.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The URL, both header values, the body and the content type all come from fixed strings. The
    ''' response is awaited but not read, and only exceptions reach the user.
    ''' </summary>
    Public Async Sub PostContent()
        Try
            Dim client As HttpClient = New HttpClient
            ' An empty parsed collection gives an empty query string, so the URL is sent as
            ' stored.
            Dim queryParams As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
            client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), CallerVerifier.GetString2(-1144076707))
            client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), CallerVerifier.GetString2(-1144076768))
            Dim requestUrl As String = CallerVerifier.GetString2(-1144076785) & queryParams.ToString
            Dim payloadBytes As Byte() = Encoding.UTF8.GetBytes(CallerVerifier.GetString2(-1144076302))
            Using content As New ByteArrayContent(payloadBytes)
                ' Unlike LoadFilteredDataSetAsync, this request sets the Content-Type header on
                ' the body explicitly.
                content.Headers.ContentType = New MediaTypeHeaderValue(CallerVerifier.GetString2(-1144076339))
                Dim response As HttpResponseMessage = Await client.PostAsync(requestUrl, content)
            End Using
        Catch requestError As Exception
            GridHelper.ShowTimedAlert(requestError.Message.ToString, 10000)
        End Try
    End Sub
End Module
