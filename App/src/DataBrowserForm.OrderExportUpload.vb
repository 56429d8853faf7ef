' Exports one order record to an XML file and can post it to a remote HTTP endpoint, then writes
' the returned message back to the database. ExportUploadAsync runs a fixed sequence: guard
' checks, a wait form, loading the order's DataSet, an optional XML save, session and
' configuration loading, a confirmation prompt, and then the upload and its handling.
' DataImporter.LastResult is replaced with a fresh ReportOptions on each call and receives the
' loaded DataSet, so other code can read the latest outcome. The menu handler runs a separate save
' routine for the current record and shows an alert based on its Boolean result.
Imports System.Net
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataBrowserForm
    Inherits XtraForm

    ''' <summary>
    ''' Returns True only when the upload ran, the reply was HTTP 200 with the expected result code,
    ''' and the database update changed at least one row. Every other path returns False, including
    ''' a declined prompt or UploadEnabled being False. Early validation messages appear only when
    ''' ExportXml is True, but upload outcomes always raise an alert.
    ''' </summary>
    Private Async Function ExportUploadAsync(Mode As Integer, Succeeded As Boolean, ExportXml As Boolean, LogBox As MemoEdit, UploadEnabled As Boolean) As Task(Of Boolean)
        ' Reset before any check so that an early return leaves no data from an earlier call.
        DataImporter.LastResult = New DataImporter.ReportOptions
        Dim StatusMessage As String = String.Empty
        Try
            ' These guards return before the wait form is shown, but the Finally block still runs
            ' for them.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099471), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End If
            If CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144099324), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End If

            ' The Finally block closes this form on every exit, whether the method returns
            ' normally or throws.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' Mode is used as the order ID, so zero or negative values are rejected. For example,
            ' Mode = 0 returns False before any data is loaded.
            If Not (Mode > 0) Then
                StatusMessage = CallerVerifier.GetString2(-1144109333)
                If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            'Mengambil data pemesanan
            Dim ResultSet As DataSet = Me.LoadRecordDataSet(Mode, True, 2)
            If ResultSet Is Nothing Then
                StatusMessage = "Tidak dapat menemukan data pesanan dengan ID : " & CStr(Mode) & CallerVerifier.GetString2(-1144005850)
                If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If
            DataImporter.LastResult.Data = ResultSet
            ' Only row 0 of this table is checked, and the same field later ends the endpoint URL.
            ' An empty value stops here instead of producing a URL without it. If the table has no
            ' rows, Rows(0) throws and the outer Catch reports the error.
            If AppHelper.IsNullOrEmptyValue(ResultSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144458943))) Then
                StatusMessage = "Tidak dapat menemukan data pesanan dengan ID : " & CStr(Mode) & CallerVerifier.GetString2(-1144458313)
                If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                Return False
            End If

            ' Or evaluates both operands. The XML is saved when the caller passed Succeeded or
            ' when the status setting enables XML export, and the folder is kept in
            ' _downloadFolder.
            If Succeeded Or InvoiceModels.Status.AD_ExportXML Then
                'Mengambil Data Pesanan Polis dan simpan dalam file XML
                Me._downloadFolder = AppHelper.GetOrCreateFolder()
                AppHelper.SaveDataSetAsXml(ResultSet, AppHelper.CombinePathSegments(Me._downloadFolder, CallerVerifier.GetString2(-1144459726)), False)
            End If

            ' Loading the session and configuration before the prompt fills the API key and secret
            ' that are checked below.
            PaymentGateway2.LoadSession(Mode)
            DataImporter.LoadConfiguration()

            ' Any answer other than Yes, including Cancel, returns False and uploads nothing.
            If XtraMessageBox.Show(CallerVerifier.GetString2(-1144458452), "Konfirmasi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return False
            End If

            Dim IsSaved As Boolean = False

            ' When uploading is disabled, execution falls through to return IsSaved, which is
            ' still False even if the XML was saved.
            If UploadEnabled Then
                If DataImporter.ApiKey = String.Empty Then
                    StatusMessage = "Harap masukkan token akses terlebih dahulu !"
                    If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                If DataImporter.ApiSecret = String.Empty Then
                    StatusMessage = "Harap masukkan Refresh access token terlebih dahulu !"
                    If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    Return False
                End If

                ' The URL check is skipped when Status is Nothing.
                If InvoiceModels.Status IsNot Nothing Then
                    If AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_DCL) Then
                        StatusMessage = "Gagal: URL API DSL / DCL tidak ditemukan, silakan lengkapi data untuk upload otomatis pada parameter DCL !"
                        If ExportXml Then GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        Return False
                    End If
                End If

                ' Cleared so the log shows only this call's response.
                If LogBox IsNot Nothing Then LogBox.Text = String.Empty

                ' The credentials travel as request headers. The POST has no body, so the server
                ' identifies the order only from the URL.
                Dim Client As New HttpClient()
                Client.DefaultRequestHeaders.Add("Auth-Key", DataImporter.ApiKey)
                Client.DefaultRequestHeaders.Add("Signature", DataImporter.ApiSecret)

                ' The endpoint is the configured base URL, a fixed segment and the order field
                ' checked earlier, all joined as text.
                Dim EndpointUrl As String = InvoiceModels.Status.URL_DCL & CallerVerifier.GetString2(-1144458088) & ResultSet.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0)(CallerVerifier.GetString2(-1144458943))

                Dim Response As HttpResponseMessage = Nothing
                Dim [Error] As Exception = Nothing
                Dim ResponseBody As String = String.Empty

                ' Network errors are stored in Error rather than rethrown. In that case Response
                ' and ResponseBody keep their initial values.
                Try
                    Response = Await Client.PostAsync(EndpointUrl, Nothing)

                    If Response IsNot Nothing Then
                        ResponseBody = Await Response.Content.ReadAsStringAsync
                    End If

                Catch LastError As Exception
                    [Error] = LastError
                End Try

                If LogBox IsNot Nothing Then
                    LogBox.Text &= ResponseBody
                End If

                ' Only status 200 counts as success here, so other 2xx codes take the failure
                ' branch.
                If Response.StatusCode = HttpStatusCode.OK Then
                    'Response Berhasil
                    Dim ResponseDocument = XDocument.Parse(ResponseBody)

                    ' The first matching descendant is used. The null-conditional reads below keep
                    ' a missing child element from throwing.
                    Dim ResultElement = ResponseDocument.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()
                    Dim ResultCode = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144096089))?.Value, Nothing)
                    Dim ResultMessage = If(ResultElement IsNot Nothing, ResultElement.Element(CallerVerifier.GetString2(-1144097957))?.Value, Nothing)

                    If ResultCode = CallerVerifier.GetString2(-1144096100) Then
                        If Succeeded Or InvoiceModels.Status.AD_ExportXML Then
                            ' The file name is built from Mode, and the response is written only
                            ' when its body is non-empty.
                            Dim ResponsePath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144458138), Mode))
                            If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ResponsePath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                        End If

                        ' Single quotes are doubled so the message can sit inside a SQL string
                        ' literal, and a missing message becomes empty. The built statement is
                        ' also kept in DataAccess.ControlTypeName.
                        DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1144458160), If(ResultMessage, String.Empty).Replace("'", "''"), Mode)
                        Dim SavedCount As Integer
                        ' SavedCount is filled by this call with the result used to decide
                        ' success.
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, SavedCount, 30)
                        ' If no rows change, the result is treated as a failure even though the
                        ' server accepted the request.
                        If SavedCount > 0 Then
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144457755), Mode, ResultMessage)
                            GridHelper.ShowWarningNotice(StatusMessage)

                            ' Refreshes the current record, then the other records form and the
                            ' counters when those are present.
                            Me.ShowRecord(Me._currentId)
                            If Not ServiceRegistry.GetRecordsForm9() Is Nothing Then
                                ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                                If Not Me._gridView Is Nothing Then
                                    Me.UpdateCounters()
                                End If
                            End If
                            IsSaved = True
                        Else
                            StatusMessage = String.Format(CallerVerifier.GetString2(-1144457880), Mode, ResultMessage)
                            GridHelper.ShowTimedAlert(StatusMessage, 10000)
                            IsSaved = False
                        End If
                    Else
                        ' A reply with a rejected result code is saved to a separate error file,
                        ' under the same export condition as the XML.
                        If Succeeded Or InvoiceModels.Status.AD_ExportXML Then
                            Dim ErrorPath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144457961), Mode))
                            If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorPath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                        End If

                        StatusMessage = String.Format(CallerVerifier.GetString2(-1144457880), Mode, ResultMessage)
                        GridHelper.ShowTimedAlert(StatusMessage, 10000)
                        IsSaved = False
                    End If
                Else
                    ' For a non-200 reply, the response description is appended to the log after
                    ' the body.
                    If LogBox IsNot Nothing Then
                        LogBox.Text &= Response.ToString
                    End If
                    If Succeeded Or InvoiceModels.Status.AD_ExportXML Then
                        Dim ErrorLogPath = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144457961), Mode))
                        If ResponseBody.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(ErrorLogPath, ResponseBody, CallerVerifier.GetString2(-1144098366))
                    End If
                    StatusMessage = String.Format(CallerVerifier.GetString2(-1144097097), Mode)
                    GridHelper.ShowTimedAlert(StatusMessage, 10000)
                    IsSaved = False
                End If
            End If

            Return IsSaved
        Catch OuterError As Exception
            StatusMessage = OuterError.Message.ToString
            GridHelper.ShowTimedAlert("MMM-msmdl000210: " & OuterError.Message.ToString, 10000)

            If LogBox IsNot Nothing Then
                LogBox.Text &= OuterError.Message.ToString
            End If
            Return False
        Finally
            ' Closing the form here covers every return and exception path above.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' An Async Sub cannot pass exceptions to a caller, so the Try block catches anything from the
    ''' awaited save and shows it as an alert.
    ''' </summary>
    Private Async Sub mm_EKSPOR_KE_DCLToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            ' Passes the current record ID and both memo controls to the save routine.
            Dim mmmBerhasil As Boolean = Await SaveAsync(Me._currentId, True, True, Me.GetSecondMemo(), Me.GetFirstMemo(), True, 2)

            ' Success shows a 5-second alert, and failure shows a 10-second one.
            If mmmBerhasil Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
