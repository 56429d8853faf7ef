' Fetches a person's record as XML from a configured transfer URL, sending key and secret headers,
' and turns the response into a DataSet with a summary table and an item table. A second routine
' checks a client id and secret against a separate configured endpoint. Failures in
' LoadDataSetAsync mostly go through ReportStatus, which stores the message in the module-level
' errorMessage, can show a timed alert, and returns Nothing so a caller can return its result
' directly. When export is enabled, raw response bodies are written to the folder from
' AppHelper.GetOrCreateFolder.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Friend Module DataImporter

    ''' <summary>
    ''' Holds the most recent failure text. ReportStatus and both failure paths of LoadDataSetAsync
    ''' overwrite it, and no code in this module clears it on success.
    ''' </summary>
    Private errorMessage As String

    ''' <summary>
    ''' Returns Nothing typed as DataSet, so a failing check can end with Return ReportStatus(...).
    ''' The alert is given a duration argument of 10000.
    ''' </summary>
    Public Function ReportStatus(message As String, showAlert As Boolean) As DataSet
        errorMessage = message

        If showAlert Then GridHelper.ShowTimedAlert(message, 10000)

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns early when export is off or the content is null, empty or whitespace, so an empty
    ''' error body creates no file. The encoding name comes from CallerVerifier.GetString2.
    ''' </summary>
    Public Sub SaveResponseToFile(content As String, fileName As String, enabled As Boolean)
        If Not enabled OrElse String.IsNullOrWhiteSpace(content) Then Return

        Dim filePath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), fileName)
        AppHelper.WriteTextFileWithEncodingName(filePath, content, CallerVerifier.GetString2(-1144098366))
    End Sub

    ''' <summary>
    ''' Validates its inputs and settings, builds the request URL, performs one GET, checks the
    ''' status and body, then parses the XML. It returns Nothing on any failure. On success it
    ''' returns a DataSet holding zero, one or two tables, because tables without rows are not
    ''' added.
    ''' </summary>
    Friend Async Function LoadDataSetAsync(
        ssin As String, providerCode As String, insurerCode As String,
        ByVal exportXml As Boolean, ByVal notify As Boolean,
        urlBox As MemoEdit,
        Optional resultBox As MemoEdit = Nothing, Optional showErrors As Boolean = False,
        Optional tableIndex As Integer = 1,
        Optional skipChildTables As Boolean = False, Optional resetFirst As Boolean = False) As Task(Of DataSet)

        Try
            ' When ConfirmAccess fails, the method returns Nothing without setting errorMessage or
            ' showing an alert.
            If Not ConfirmAccess() Then Return Nothing

            If String.IsNullOrWhiteSpace(ssin) Then
                Return ReportStatus(CallerVerifier.GetString2(-1144097699), True)
            End If

            ' Reloads settings before ApiKey, ApiSecret and Status are checked, so the checks
            ' below see fresh values.
            If resetFirst Then LoadConfiguration()

            ' VB's Or evaluates both operands, so Status.AD_ExportXML is read even when exportXml
            ' is True.
            If exportXml Or InvoiceModels.Status.AD_ExportXML Then ExportFolder = AppHelper.GetOrCreateFolder()

            If String.IsNullOrWhiteSpace(ApiKey) Then
                Return ReportStatus(CallerVerifier.GetString2(-1144098955), True)
            End If

            If String.IsNullOrWhiteSpace(ApiSecret) Then
                Return ReportStatus(CallerVerifier.GetString2(-1144098582), True)
            End If

            If InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_transfer) Then
                Return ReportStatus(CallerVerifier.GetString2(-1144097788), True)
            End If

            ' Clears the box before the request, so later appends show only this call's output.
            If Not resultBox Is Nothing Then resultBox.Text = String.Empty

            ' The ssin is formatted into a suffix on URL_transfer, and a provider suffix is added
            ' only when a provider code is given. urlBox then shows the final URL.
            Dim requestUrl As String = InvoiceModels.Status.URL_transfer &
                String.Format(CallerVerifier.GetString2(-1144097465), ssin)

            If Not String.IsNullOrWhiteSpace(providerCode) Then requestUrl &= String.Format(CallerVerifier.GetString2(-1144097478), providerCode)
            If Not urlBox Is Nothing Then urlBox.Text = requestUrl

            Dim responseText = String.Empty
            Dim statusCode As HttpStatusCode

            ' This inner Try covers only the transport. Its handler replaces the result box text
            ' with the exception message and then reports a fixed status message.
            Try
                Using client As New HttpClient
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)

                    Dim response = Await client.GetAsync(requestUrl)

                    statusCode = response.StatusCode

                    responseText = Await response.Content.ReadAsStringAsync()
                End Using

            Catch ex As Exception

                If Not resultBox Is Nothing Then resultBox.Text = ex.Message

                Return ReportStatus(CallerVerifier.GetString2(-1144097529), True)

            End Try

            ' The body is appended even when the status is not OK, so the server's error text
            ' stays visible.
            If Not resultBox Is Nothing Then
                resultBox.Text &= responseText
            End If

            ' The status is checked before the empty-body check, so a non-OK reply with an empty
            ' body reports the status failure. In that case SaveResponseToFile writes nothing.
            If statusCode <> HttpStatusCode.OK Then
                SaveResponseToFile(responseText, String.Format(CallerVerifier.GetString2(-1144097086), ssin), exportXml Or InvoiceModels.Status.AD_ExportXML)
                Return ReportStatus(String.Format(CallerVerifier.GetString2(-1144097097), ssin), True)
            End If

            If String.IsNullOrWhiteSpace(responseText) Then
                Return ReportStatus(String.Format(CallerVerifier.GetString2(-1144097180), ssin), True)
            End If

            ' The raw body is saved before parsing, so the file exists even if the XML later
            ' proves invalid.
            If exportXml Or InvoiceModels.Status.AD_ExportXML Then
                Dim filePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144097199), ssin))
                File.WriteAllText(filePath, responseText)
            End If

            ' data als xml ophalen
            Dim result = New DataSet
            ' XDocument.Parse throws on malformed XML, and the outer Catch handles that.
            Dim document = XDocument.Parse(responseText)
            Dim root = document.Root
            ' This branch fills in errorMessage and the alert itself instead of using
            ' ReportStatus, so the alert gets an extra prefix.
            If root Is Nothing Then
                errorMessage = CallerVerifier.GetString2(-1144097268)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096769) & errorMessage, 10000)
                If Not resultBox Is Nothing Then
                    resultBox.Text &= errorMessage
                End If

                Return Nothing
            End If

            ' insurerCode, providerCode and tableIndex are passed through to CreateSummaryTable.
            Dim mainTable As DataTable = CreateSummaryTable(root, insurerCode, providerCode, tableIndex)

            If mainTable.Rows.Count > 0 Then result.Tables.Add(mainTable)

            ' skipChildTables lets a caller request only the summary table.
            If Not skipChildTables Then
                Dim childTable As DataTable = BuildItemTable(root)
                If childTable.Rows.Count > 0 Then result.Tables.Add(childTable)
            End If

            Return result

        Catch ex As Exception
            ' Catches everything not handled above, including parse and table-building errors. It
            ' records the message, alerts with a prefix and appends the message to the result box.
            errorMessage = ex.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & ex.Message.ToString, 10000)
            If Not resultBox Is Nothing Then
                resultBox.Text &= ex.Message.ToString
            End If
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Shows a wait form, validates the credentials, loads settings and sends a GET to
    ''' SettingValue04 with one query parameter. It returns True whenever a body string comes back.
    ''' Alerts appear only when verbose is set, and Finally closes the wait form on every path,
    ''' early returns included.
    ''' </summary>
    Friend Async Function ProcessRequestAsync(clientId As String, clientSecret As String, Optional verbose As Boolean = False, Optional confirm As Boolean = False) As Task(Of Boolean)
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            If clientId = String.Empty Then
                If verbose Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144098955), 10000)
                Return False
            End If
            If clientSecret = String.Empty Then
                If verbose Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144098582), 10000)
                Return False
            End If

            LoadConfiguration()
            ' SettingValue04 is filled by LoadConfiguration just above, and an empty value means
            ' there is no endpoint.
            If SettingValue04 = String.Empty Then
                If verbose Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076366), 10000)
                Return False
            End If

            ' ServicePointManager.SecurityProtocol is a global setting, so this restricts later
            ' connections too, not just this client.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Using client As New HttpClient
                ' ParseQueryString(String.Empty) gives an empty writable collection whose ToString
                ' yields the encoded key=value text. No separator is added, so SettingValue04 must
                ' supply any "?".
                Dim query As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)

                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), clientId)
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), clientSecret)
                query(CallerVerifier.GetString2(-1144102692)) = CallerVerifier.GetString2(-1144076481)
                Dim requestUrl As String = SettingValue04 & query.ToString()

                Dim responseText As String = Nothing
                Dim lastError As Exception = Nothing

                Try
                    ' GetStringAsync throws on a non-success status, so any failure leaves
                    ' responseText as Nothing and lastError set.
                    responseText = Await client.GetStringAsync(requestUrl)

                Catch ex As Exception
                    lastError = ex
                End Try

                If responseText Is Nothing Then
                    If verbose Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076543) & lastError.ToString, 10000)
                    Return False
                End If

                If confirm Then
                    ' The wait form is closed before the message box so the box is not hidden
                    ' behind it. Finally calls CloseForm again.
                    SplashScreenManager.CloseForm(False)

                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144076152), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Return True
            End Using

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076191) & ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Function

    ''' <summary>
    ''' Holds four string properties with no behaviour of its own.
    ''' </summary>
    Public NotInheritable Class ExportRow
        Public Property Code As String
        Public Property Name As String
        Public Property Value As String
        Public Property Description As String
    End Class

End Module
