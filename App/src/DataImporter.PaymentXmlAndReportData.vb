' Builds a payment XML document from a report data set, can save it and post it to an upload
' endpoint, and separately downloads report XML into a DataSet. RunFormAsync loads the data set
' for whichever id is positive and checks required fields in the first row of a header table. It
' then writes an indented UTF-8 document into a memory stream and reads it back as text, which
' feeds the request memo, the export file and the HTTP body. LoadReportDataSetAsync sends the same
' key and secret headers, writes the reply to a file in the export folder and parses it with
' DataSet.ReadXml. Both methods show a wait form on entry, close it in Finally, and call
' LoadConfiguration before reading ApiKey, ApiSecret and the URLs.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Web
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DataImporter

    ''' <summary>
    ''' Returns True only when the XML was built and, if send is set, the server answered 200 OK.
    ''' Every other exit reports a status text and returns False, including exits through the outer
    ''' Catch.
    ''' </summary>
    Public Async Function RunFormAsync(form As XtraForm, silent As Boolean, id As Integer, id2 As Integer, saveFile As Boolean, showAlert As Boolean, requestMemo As MemoEdit, responseMemo As MemoEdit, send As Boolean, statusEdit As TextEdit, mode As Byte, logMemo As MemoEdit) As Task(Of Boolean)

        ' The Finally block copies this into statusEdit on every exit. On a successful run without
        ' send it is still empty, so the status box is cleared.
        Dim status As String = String.Empty

        Try

            ' The wait form is shown before any check, so the early returns below depend on
            ' Finally to close it.
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)

            ' With neither id positive there is no row to load, so nothing is built.
            If id <= 0 And id2 <= 0 Then
                status = CallerVerifier.GetString2(-1144110944)
                If Not silent And showAlert Then GridHelper.ShowTimedAlert(status, 10000)
                Return False
            End If

            Dim data As DataSet
            ' id wins when both are positive: id=5, id2=9 loads report 5. The id > 0 test further
            ' down also picks the detailed XML branch, so loads by id2 only get the short form.
            If id > 0 Then data = LoadReportDataSet(id, True, mode) Else data = LoadReportDataSet(id2, True, mode)

            If data Is Nothing Then
                status = CallerVerifier.GetString2(-1144111025) & CStr(id) & CallerVerifier.GetString2(-1144111036)
                ShowStatusText(status, silent, showAlert, statusEdit)
                Return False
            End If

            ' Runs before ApiKey, ApiSecret and UploadUrl are checked in the send block below.
            LoadConfiguration()

            If send Then
                ' Only sends by id require this first-row column, which is the same value written
                ' as the first optional element. An empty header table makes Rows(0) throw, and
                ' the outer Catch reports it.
                If id > 0 And data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)).ToString().Length = 0 Then
                    status = CallerVerifier.GetString2(-1144110688)
                    ShowStatusText(status, silent, showAlert, statusEdit)
                    Return False
                End If
            End If

            ' DBNull.ToString gives an empty string, so a null payment type stops here too.
            Dim paymentType As String = data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110755)).ToString()
            If paymentType = String.Empty Then
                status = CallerVerifier.GetString2(-1144110815)
                If statusEdit IsNot Nothing Then statusEdit.Text = status
                If Not silent And showAlert Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144110815), 10000)
                Return False
            End If

            Dim field1 As String = data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110426)).ToString()
            Dim field2 As String = data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110453)).ToString()
            Dim field3 As String = data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110433)).ToString()
            ' CBool on a DBNull value throws, which lands in the outer Catch.
            Dim isFlagged As Boolean = CBool(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110492)))
            Dim hasCodes As Boolean = False
            ' These totals are used only in the branch taken when neither code column has a value.
            Dim sum1 As Decimal = 0
            Dim sum2 As Decimal = 0
            Dim sum3 As Decimal = 0

            Dim stream As New MemoryStream()
            Dim Writer As New XmlTextWriter(stream, Utf8NoBomEncoding)
            Writer.WriteStartDocument()
            ' Formatting is set before the root element is opened, so every element below is
            ' indented two spaces per level.
            Writer.Formatting = Formatting.Indented
            Writer.Indentation = 2
            ' The root element and the attributes after it use the same namespace value and are
            ' written in both branches.
            Writer.WriteStartElement(CallerVerifier.GetString2(-1144110502), CallerVerifier.GetString2(-1144110558))
            Writer.WriteAttributeString(CallerVerifier.GetString2(-1144110570), CallerVerifier.GetString2(-1144110558))
            Writer.WriteAttributeString(CallerVerifier.GetString2(-1144110110), CallerVerifier.GetString2(-1144110558))
            Writer.WriteAttributeString(CallerVerifier.GetString2(-1144110135), CallerVerifier.GetString2(-1144110119))
            Writer.WriteAttributeString(CallerVerifier.GetString2(-1144110199), CallerVerifier.GetString2(-1144110182))

            If id > 0 Then

                ' These three payment types leave the root element empty: no child entry is
                ' written for them.
                If Not (New String() {CallerVerifier.GetString2(-1144110219), CallerVerifier.GetString2(-1144110269), CallerVerifier.GetString2(-1144110248)}).Contains(paymentType) Then

                    ' hasCodes is set when at least one of the two code columns holds a value;
                    ' each such column yields its own entry below.
                    If Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110251))) Or Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110279))) Then hasCodes = True

                    ' And binds tighter than Or, so this reads (no first prefix And not flagged)
                    ' Or second prefix. For example, a flagged row without the second prefix
                    ' writes no child element at all.
                    If Not paymentType.StartsWith(CallerVerifier.GetString2(-1144110323)) And Not isFlagged Or paymentType.StartsWith(CallerVerifier.GetString2(-1144110309)) Then

                        Writer.WriteStartElement(CallerVerifier.GetString2(-1144110318))
                        AppHelper.WriteOptionalXmlElement(Writer, CallerVerifier.GetString2(-1144095047), data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)), String.Empty, String.Empty, False)

                        ' Up to two entries are written, one per non-empty code column. The index
                        ' 1 or 2 passed to the helpers tells them which column set to use.
                        If hasCodes Then

                            If Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110251))) Then
                                Writer.WriteStartElement(CallerVerifier.GetString2(-1144109851))
                                Dim code As Integer = Convert.ToInt32(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110251)))
                                ' Codes 7 and 8 are replaced with the value returned by
                                ' GetPaymentStatusCode for set 1; any other code is written
                                ' unchanged.
                                If {7, 8}.Contains(code) Then code = GetPaymentStatusCode(data, 1)
                                AppHelper.WriteIntXmlElement(Writer, CallerVerifier.GetString2(-1144109886), code, String.Empty, String.Empty)
                                ' CDec throws if the amount column is DBNull; the amount goes
                                ' through FormatDecimal before it is written.
                                AppHelper.WriteDecimalXmlElement(Writer, CallerVerifier.GetString2(-1144109860), FormatDecimal(CDec(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109908)))), String.Empty, String.Empty)
                                If Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109896))) Then AppHelper.WriteOptionalXmlElement(Writer, CallerVerifier.GetString2(-1144109945), data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109896)), String.Empty, String.Empty, False)
                                WriteTerminalElements(Writer, data, 1, CallerVerifier.GetString2(-1144109972))
                                Writer.WriteEndElement()
                            End If

                            ' Same steps as the block above, using the second code, amount and
                            ' optional columns and index 2.
                            If Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110279))) Then
                                Writer.WriteStartElement(CallerVerifier.GetString2(-1144109851))
                                Dim code As Integer = Convert.ToInt32(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110279)))
                                If {7, 8}.Contains(code) Then code = GetPaymentStatusCode(data, 2)
                                AppHelper.WriteIntXmlElement(Writer, CallerVerifier.GetString2(-1144109886), code, String.Empty, String.Empty)
                                AppHelper.WriteDecimalXmlElement(Writer, CallerVerifier.GetString2(-1144109860), FormatDecimal(CDec(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109958)))), String.Empty, String.Empty)
                                If Not AppHelper.IsNullOrEmptyValue(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109962))) Then AppHelper.WriteOptionalXmlElement(Writer, CallerVerifier.GetString2(-1144109945), data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109962)), String.Empty, String.Empty, False)
                                WriteTerminalElements(Writer, data, 2, CallerVerifier.GetString2(-1144109972))
                                Writer.WriteEndElement()
                            End If

                        Else

                            ' With no codes, two columns are summed over every row of a second
                            ' table. Rows (10, 2.5) and (4, 0) give sum1=14 and sum2=2.5, so the
                            ' single entry gets 16.5.
                            For Each Current As Object In data.Tables(CallerVerifier.GetString2(-1144109987)).Rows
                                sum1 = CDec(sum1 + Current(CallerVerifier.GetString2(-1144110034)))
                                sum2 = CDec(sum2 + Current(CallerVerifier.GetString2(-1144110079)))
                            Next

                            Writer.WriteStartElement(CallerVerifier.GetString2(-1144109851))
                            ' The code here comes from a fixed string converted with
                            ' Convert.ToInt32; a non-numeric string would throw a FormatException.
                            AppHelper.WriteIntXmlElement(Writer, CallerVerifier.GetString2(-1144109886), Convert.ToInt32(CallerVerifier.GetString2(-1144110061)), String.Empty, String.Empty)
                            AppHelper.WriteDecimalXmlElement(Writer, CallerVerifier.GetString2(-1144109860), FormatDecimal(sum1 + sum2), String.Empty, String.Empty)
                            Writer.WriteEndElement()

                        End If

                        ' Closes the child element opened inside the condition above.
                        Writer.WriteEndElement()

                    End If

                End If

            Else

                ' The id2 path always writes exactly one entry from the first code and amount
                ' columns. It skips the 7/8 substitution and the terminal elements.
                Writer.WriteStartElement(CallerVerifier.GetString2(-1144110318))
                AppHelper.WriteOptionalXmlElement(Writer, CallerVerifier.GetString2(-1144095047), data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)), String.Empty, String.Empty, False)
                Writer.WriteStartElement(CallerVerifier.GetString2(-1144109851))
                AppHelper.WriteIntXmlElement(Writer, CallerVerifier.GetString2(-1144109886), Convert.ToInt32(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110251))), String.Empty, String.Empty)
                AppHelper.WriteDecimalXmlElement(Writer, CallerVerifier.GetString2(-1144109860), FormatDecimal(CDec(data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144109908)))), String.Empty, String.Empty)
                Writer.WriteEndElement()
                Writer.WriteEndElement()

            End If

            ' Closes the root. Flush is needed because XmlTextWriter buffers, and without it the
            ' stream could be read back incomplete.
            Writer.WriteEndElement()
            Writer.WriteEndDocument()
            Writer.Flush()

            ' Writing left the stream position at the end. The Seek below rewinds it; without it,
            ' ReadToEnd would return an empty string.
            Dim reader As New StreamReader(stream, Encoding.UTF8, True)
            stream.Seek(0, SeekOrigin.Begin)
            Dim xmlText As String = reader.ReadToEnd()
            Dim content As String = xmlText

            ' An empty result stops here, before anything is shown, saved or sent.
            If content.Length = 0 Then
                status = CallerVerifier.GetString2(-1144096370)
                ShowStatusText(status, silent, showAlert, statusEdit)
                Return False
            End If

            If requestMemo IsNot Nothing Then requestMemo.Text = content

            ' The file name is built from id with a fixed prefix and suffix, and the file is
            ' written with the encoding named by the third argument.
            If saveFile Then
                ExportFolder = AppHelper.GetOrCreateFolder()
                Dim filePath As String = AppHelper.CombinePathSegments(ExportFolder, CallerVerifier.GetString2(-1144109589) & CStr(id) & CallerVerifier.GetString2(-1144109581))
                ' An empty combined path skips the write and does not fail the run.
                If filePath.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(filePath, xmlText, CallerVerifier.GetString2(-1144098366))
            End If

            If send Then

                ' Each missing setting stops the run before any network request is made.
                If ApiKey = String.Empty Then
                    status = CallerVerifier.GetString2(-1144098955)
                    ShowStatusText(status, silent, showAlert, statusEdit)
                    Return False
                End If
                If ApiSecret = String.Empty Then
                    status = CallerVerifier.GetString2(-1144098582)
                    ShowStatusText(status, silent, showAlert, statusEdit)
                    Return False
                End If
                If UploadUrl = String.Empty Then
                    status = CallerVerifier.GetString2(-1144109624)
                    ShowStatusText(status, silent, showAlert, statusEdit)
                    Return False
                End If

                ' A new HttpClient is created and disposed for each send. Key and secret go in the
                ' default headers, so they accompany the POST.
                Using client As New HttpClient()
                    ' ParseQueryString on an empty string gives an empty collection, so requestUri
                    ' ends up equal to UploadUrl.
                    Dim query As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                    client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
                    Dim requestUri As String = UploadUrl & query.ToString()
                    Dim response As HttpResponseMessage = Nothing
                    Dim lastError As Exception = Nothing
                    ' The body is the UTF-8 bytes of the same text shown in requestMemo and saved
                    ' to the file.
                    Dim bytes As Byte() = Encoding.UTF8.GetBytes(content)

                    Using body As New ByteArrayContent(bytes)
                        Try
                            body.Headers.ContentType = New MediaTypeHeaderValue(CallerVerifier.GetString2(-1144102783))
                            ' The exception is kept instead of thrown, so the Nothing check below
                            ' can report it through the normal status path.
                            response = Await client.PostAsync(requestUri, body)
                        Catch ex As Exception
                            lastError = ex
                        End Try
                    End Using

                    ' response stays Nothing only when PostAsync threw, so lastError holds the
                    ' cause.
                    If response Is Nothing Then
                        status = lastError.Message
                        ShowStatusText(status, silent, showAlert, statusEdit)
                        Return False
                    End If

                    Using response
                        Dim responseText As String = Await response.Content.ReadAsStringAsync()
                        ' The memo shows the status line and headers followed by the body, whether
                        ' or not the call succeeded.
                        If responseMemo IsNot Nothing Then responseMemo.Text = response.ToString() & Environment.NewLine & responseText

                        ' Only 200 counts as success. A 201 or 204 falls into the Else branch and
                        ' returns False with the full response text.
                        If response.StatusCode = HttpStatusCode.OK Then
                            status = CallerVerifier.GetString2(-1144109709)
                            ShowStatusText(status, silent, showAlert, statusEdit)
                            GridHelper.ShowWarningAlert(CallerVerifier.GetString2(-1144109796), 5000)
                        Else
                            status = response.ToString() & Environment.NewLine & responseText
                            ShowStatusText(status, silent, showAlert, statusEdit)
                            Return False
                        End If
                    End Using
                End Using

            End If

            ' Reached when nothing was sent, or when the send returned 200.
            Return True

        Catch ex As Exception
            ' Covers missing columns or tables, failed CDec, CBool or Convert calls, file errors
            ' and anything else thrown above. The alert here ignores silent and showAlert.
            status = ex.Message.ToString()
            If statusEdit IsNot Nothing Then statusEdit.Text = status
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & ex.Message.ToString(), 10000)
            Return False
        Finally
            ' Also runs after a successful return, so the final status text always ends up in
            ' statusEdit.
            If statusEdit IsNot Nothing Then statusEdit.Text = status
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Returns the parsed DataSet, or Nothing when a setting is missing, the download fails or
    ''' parsing throws.
    ''' </summary>
    Public Async Function LoadReportDataSetAsync(showAlert As Boolean, message As String, responseMemo As MemoEdit) As Task(Of DataSet)

        Try

            ' The wait form is parented to the application host form, since no form is passed in.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            LoadConfiguration()

            If ApiKey = String.Empty Then
                message = CallerVerifier.GetString2(-1144098955)
                If showAlert Then GridHelper.ShowTimedAlert(message, 10000)
                Return Nothing
            End If
            If ApiSecret = String.Empty Then
                message = CallerVerifier.GetString2(-1144098582)
                If showAlert Then GridHelper.ShowTimedAlert(message, 10000)
                Return Nothing
            End If
            If DownloadUrl = String.Empty Then
                message = CallerVerifier.GetString2(-1144074970)
                If showAlert Then GridHelper.ShowTimedAlert(message, 10000)
                Return Nothing
            End If

            ' This setting applies to the whole process, so later ServicePointManager-based
            ' connections also use TLS 1.2.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim client As New HttpClient()
            Dim query As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
            client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
            client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
            ' One fixed query parameter is appended to DownloadUrl.
            query(CallerVerifier.GetString2(-1144102692)) = CallerVerifier.GetString2(-1144099316)
            Dim requestUri As String = DownloadUrl & query.ToString()
            Dim response As String = Nothing
            Dim lastError As Exception = Nothing

            Try
                ' GetStringAsync throws on a non-success status code, so HTTP errors and network
                ' failures both leave response as Nothing.
                response = Await client.GetStringAsync(requestUri)
            Catch ex As Exception
                lastError = ex
            End Try
            ' Disposed explicitly because the client is not in a Using block; it is no longer
            ' needed once the reply string is in hand.
            client.Dispose()

            If responseMemo IsNot Nothing Then
                If response Is Nothing Then
                    ' The failure text is a fixed prefix plus lastError.ToString(), which includes
                    ' the exception type and stack trace.
                    responseMemo.Text = CallerVerifier.GetString2(-1144076543) & lastError.ToString()
                    message = responseMemo.Text
                    If showAlert Then GridHelper.ShowTimedAlert(message, 10000)
                    Return Nothing
                End If
                responseMemo.Text = response
            End If

            ' The reply is written to a fixed file name in the export folder. StreamWriter's
            ' default overwrites that file on each call.
            ExportFolder = AppHelper.GetOrCreateFolder()
            Dim filePath As String = AppHelper.CombinePathSegments(ExportFolder, CallerVerifier.GetString2(-1144074567))

            Dim writer As New StreamWriter(filePath)
            writer.Write(response)
            writer.Flush()
            writer.Close()

            Dim result As New DataSet()
            ' ReadXml infers tables and columns from the file's element structure. Malformed XML
            ' throws into the Catch below.
            result.ReadXml(filePath)
            Return result

        Catch ex As Exception
            message = ex.Message.ToString()
            ' This alert is shown even when showAlert is False.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Holds an outcome flag that defaults to False, a file name and folder path that default to
    ''' empty strings, and a DataSet that starts as Nothing.
    ''' </summary>
    Public NotInheritable Class ReportOptions
        Public Success As Boolean = False
        Public FileName As String = String.Empty
        Public FolderPath As String = String.Empty
        Public Data As DataSet
    End Class

End Module
