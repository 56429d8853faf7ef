' Streams an HTTP resource into a local file in chunks while updating an optional DevExpress
' progress bar and labels, and calls Application.DoEvents after every chunk so the form keeps
' repainting. DownloadFileAsync uses HttpClient and updates the controls itself. DownloadFile,
' DownloadFileStreamed and TryDownloadFile read synchronously through HttpWebRequest and hand each
' chunk's display to ReportDownloadProgress. The first three report errors in message boxes and
' return a Boolean, while TryDownloadFile shows no dialog and returns the error text instead.
' DownloadFile and DownloadFileStreamed set the process-wide ServicePointManager protocol before
' their request, which also affects every later HttpWebRequest in the process.
Imports System.Net
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Net.Http
Imports System.Threading.Tasks

Public NotInheritable Class FileDownloader
    ''' <summary>
    ''' Фонове завантаження файлу з прогресом
    ''' </summary>
    ''' <param name="url">Посилання на файл</param>
    ''' <param name="fileNameLocal">Повне ім'я із шляхом</param>
    ''' <param name="progressBar">DevExpress.XtraEditors.ProgressBarControl</param>
    ''' <param name="labelProcent">DevExpress.XtraEditors.LabelControl = label, куди виведе % виконання завантаження</param>
    ''' <param name="labelRazmer">DevExpress.XtraEditors.LabelControl = label, куди виведе розмір файлу в Kb</param>
    ''' <param name="wait">Повідомлення по завершенню: ..., форма чекає на закриття MessageBox</param>
    Public Shared Async Function DownloadFileAsync(url As String, fileNameLocal As String, progressBar As ProgressBarControl, labelProcent As LabelControl, labelRazmer As LabelControl, wait As Boolean) As Task(Of Boolean)
        Try
            ' Requests go through the system default proxy, which authenticates with the current
            ' user's default credentials.
            Dim handler As New HttpClientHandler With {
                .UseProxy = True,
                .Proxy = WebRequest.DefaultWebProxy,
                .DefaultProxyCredentials = CredentialCache.DefaultCredentials
            }

            ' Disposing the client also disposes the handler, because HttpClient owns a handler
            ' passed to it this way. The ten-minute timeout replaces the 100-second default.
            Using httpClient As New HttpClient(handler)
                httpClient.Timeout = TimeSpan.FromMinutes(10)

                ' ResponseHeadersRead makes GetAsync complete once the headers arrive, so the body
                ' is streamed to disk rather than buffered whole in memory.
                Using response As HttpResponseMessage = Await httpClient.GetAsync(url, HttpCompletionOption.ResponseHeadersRead)
                    ' A non-2xx status throws HttpRequestException, which the outer Catch reports
                    ' in a message box before returning False.
                    response.EnsureSuccessStatusCode()

                    ' A missing Content-Length becomes -1, and every size, bar and percent update
                    ' below is skipped while the total is not positive.
                    Dim totalFileSize As Long = response.Content.Headers.ContentLength.GetValueOrDefault(-1)

                    If totalFileSize > 0 AndAlso labelRazmer IsNot Nothing Then
                        ' The size is shown in kilobytes rounded to two places; for example, 1536
                        ' bytes gives 1536 / 1024 = 1.5.
                        labelRazmer.Text = String.Format(CallerVerifier.GetString2(-1144136913), Math.Round(totalFileSize / 1024, 2))
                    End If

                    If progressBar IsNot Nothing AndAlso totalFileSize > 0 Then
                        progressBar.Properties.Minimum = 0
                        ' The Maximum is the byte count clamped to Integer.MaxValue so that CInt
                        ' cannot overflow on files of 2 GB or more.
                        progressBar.Properties.Maximum = CInt(Math.Min(totalFileSize, Integer.MaxValue))
                        progressBar.EditValue = 0
                    End If

                    Using contentStream As Stream = Await response.Content.ReadAsStreamAsync(),
                          fileStream As New FileStream(fileNameLocal, FileMode.Create, FileAccess.Write, FileShare.None, 8192, True)
                        Dim buffer As Byte() = New Byte(8191) {}
                        Dim totalBytesRead As Long = 0
                        Dim bytesRead As Integer

                        Do
                            ' ReadAsync returns 0 only at the end of the body, and that is the
                            ' single exit from the loop.
                            bytesRead = Await contentStream.ReadAsync(buffer, 0, buffer.Length)
                            If bytesRead = 0 Then Exit Do

                            Await fileStream.WriteAsync(buffer, 0, bytesRead)
                            totalBytesRead += bytesRead

                            If progressBar IsNot Nothing AndAlso totalFileSize > 0 Then
                                ' For totals above Integer.MaxValue, the byte count is scaled into
                                ' the clamped range. For example, 1,500,000,000 of 3,000,000,000
                                ' bytes gives about 1,073,741,824, which is half the Maximum.
                                progressBar.EditValue = If(totalFileSize > Integer.MaxValue, CLng(totalBytesRead * (CDbl(Integer.MaxValue) / totalFileSize)), totalBytesRead)
                            End If

                            If labelProcent IsNot Nothing AndAlso totalFileSize > 0 Then
                                ' The percent uses floating division followed by rounding; for
                                ' example, 512 of 2048 bytes gives 512 * 100 / 2048 = 25.
                                labelProcent.Text = String.Format(CallerVerifier.GetString2(-1144136905),
                                                          CInt(totalBytesRead * 100 / totalFileSize))
                            End If

                            ' Pumping messages here lets the label and bar changes repaint, but
                            ' other UI handlers can also run in the middle of the download.
                            Application.DoEvents()
                        Loop
                    End Using
                End Using
            End Using

            ' The wait flag controls only the success box, because errors are always shown.
            If wait Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144136957), CallerVerifier.GetString2(-1144136500), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return True
        Catch ex As Exception
            ' This catch covers proxy, HTTP, stream and file errors alike. Whatever was already
            ' written to the file stays on disk.
            XtraMessageBox.Show(ex.Message, CallerVerifier.GetString2(-1144136535), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Synchronous download that aborts the request and deletes the partial file whenever it does
    ''' not reach the end of the stream. It returns True only after the whole body has been written.
    ''' </summary>
    Public Shared Function DownloadFile(url As String, fileNameLocal As String, progressBar As ProgressBarControl, labelProcent As LabelControl, labelRazmer As LabelControl, wait As Boolean, show_message As Boolean) As Boolean
        Dim totalFileSize As Long
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim stream As System.IO.Stream = Nothing
        Dim localStream As System.IO.FileStream = Nothing
        Dim finished As Boolean = False

        Try
            ' This replaces the protocol setting for the whole process.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Try
                request = CType(WebRequest.Create(url), HttpWebRequest)
                ' GetResponse throws WebException for failed connections and for non-success
                ' statuses. The bare Catch shows the URL in its message and returns False, and the
                ' Finally block still runs, so the request is aborted.
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144136566) & url & CallerVerifier.GetString2(-1144136622),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                Return False
            End Try

            ' The existing file is removed up front so that a locked file is reported before any
            ' bytes are fetched. On failure localStream is still Nothing, so the Finally block
            ' does not touch the old file.
            If File.Exists(fileNameLocal) Then
                Try
                    My.Computer.FileSystem.DeleteFile(fileNameLocal)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message.ToString,
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    Return False
                End Try
            End If

            ' HttpWebResponse.ContentLength is the header value, or -1 when the server sends none.
            totalFileSize = response.ContentLength

            If labelRazmer IsNot Nothing Then labelRazmer.Text = String.Format(CallerVerifier.GetString2(-1144136913), Math.Round(totalFileSize / 1024, 2))

            stream = response.GetResponseStream()
            ' Once localStream is assigned, the Finally block is allowed to close this file and
            ' delete it.
            localStream = New FileStream(fileNameLocal, FileMode.Create)

            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                ' PercentView makes the bar display its position as a percentage of Minimum to
                ' Maximum, so raw byte counts can serve as EditValue.
                progressBar.Properties.PercentView = True
                progressBar.Properties.Minimum = 0
                progressBar.Properties.Maximum = CInt(Math.Min(totalFileSize, Integer.MaxValue))
                progressBar.EditValue = 0
            End If

            Dim buffer As Byte() = New Byte(4095) {}
            Dim bytesRead As Integer
            Dim receiveBytes As Long = 0

            Do While (True)
                bytesRead = stream.Read(buffer, 0, buffer.Length)
                If bytesRead = 0 Then Exit Do

                receiveBytes += bytesRead
                localStream.Write(buffer, 0, bytesRead)

                ' ReportDownloadProgress redraws the byte label and bar after each chunk; the
                ' elapsed-time argument is passed as 0.
                ReportDownloadProgress(totalFileSize, receiveBytes, 0, progressBar, labelProcent)

                Application.DoEvents()
            Loop

            ' This is set only after the end of the stream has been reached, and the Finally block
            ' relies on it to tell a complete file from a partial one.
            finished = True

            If show_message Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return False
        Finally
            ' Aborting releases the connection when the loop ended early or an exception was
            ' thrown.
            If Not finished AndAlso request IsNot Nothing Then
                Try
                    request.Abort()
                Catch
                End Try
            End If

            If stream IsNot Nothing Then
                Try
                    stream.Close()
                Catch
                End Try
            End If

            If response IsNot Nothing Then
                Try
                    response.Close()
                Catch
                End Try
            End If

            ' The file is closed before the delete below so that its handle no longer blocks
            ' File.Delete.
            If localStream IsNot Nothing Then
                Try
                    localStream.Close()
                Catch
                End Try

                ' A file this method created but did not finish is deleted, so a failed call
                ' leaves no truncated file behind.
                If Not finished Then
                    If File.Exists(fileNameLocal) Then
                        Try
                            File.Delete(fileNameLocal)
                        Catch
                        End Try
                    End If
                End If
            End If
        End Try
    End Function
    ''' <summary>
    ''' Works like DownloadFile but keeps no completion flag, so a failed transfer leaves the
    ''' partial file on disk and the request is never aborted. The response stream is fetched
    ''' through the property on each read.
    ''' </summary>
    Public Shared Function DownloadFileStreamed(url As String, fileNameLocal As String, progressBar As ProgressBarControl, labelProcent As LabelControl, labelRazmer As LabelControl, wait As Boolean, show_message As Boolean) As Boolean
        Dim totalFileSize As Long
        Dim request As HttpWebRequest
        Dim response As HttpWebResponse = Nothing
        Dim localStream As FileStream = Nothing
        Dim receiveBytes As Long = 0

        Try
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Try
                request = CType(WebRequest.Create(url), HttpWebRequest)
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch ex As Exception
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144136566) & url & CallerVerifier.GetString2(-1144136622),
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                Return False
            End Try

            If System.IO.File.Exists(fileNameLocal) Then
                Try
                    My.Computer.FileSystem.DeleteFile(fileNameLocal)
                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString,
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    Return False
                End Try
            End If

            totalFileSize = response.ContentLength

            If labelRazmer IsNot Nothing Then labelRazmer.Text = String.Format(CallerVerifier.GetString2(-1144136913),
                                                                               Math.Round(totalFileSize / 1024, 2))
            localStream = New FileStream(fileNameLocal, FileMode.Create)

            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Minimum = 0
                progressBar.Properties.Maximum = CInt(Math.Min(totalFileSize, Integer.MaxValue))
                progressBar.EditValue = 0
            End If

            Do
                ' A new 4096-byte buffer is allocated on every pass through the loop.
                Dim byffer((4096 - 1)) As Byte
                Dim bytesSize As Long
                bytesSize = response.GetResponseStream.Read(byffer, 0,
                              4096)
                ' The count is added before the end check, but a final read of 0 adds nothing, so
                ' receiveBytes always equals the bytes written.
                receiveBytes += bytesSize
                If bytesSize = 0 Then Exit Do
                localStream.Write(byffer, 0, CInt(bytesSize))
                ReportDownloadProgress(totalFileSize, receiveBytes, 0, progressBar, labelProcent)
                Application.DoEvents()
            Loop

            ' These streams are closed again in the Finally block, where any exception from the
            ' repeat Close is swallowed.
            response.GetResponseStream().Close()
            localStream.Close()

            If show_message Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString,
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            Return False
        Finally
            ' Cleanup also runs on the early returns from the inner catches, where localStream is
            ' still Nothing.
            If localStream IsNot Nothing Then
                Try
                    localStream.Close()
                Catch
                End Try
            End If
            If response IsNot Nothing Then
                Try
                    response.Close()
                Catch
                End Try
            End If
        End Try
    End Function
    ''' <summary>
    ''' Shows no dialogs and leaves the TLS setting as it is. It returns String.Empty on success and
    ''' otherwise an error text for the caller to display, and a partial file is left in place.
    ''' </summary>
    Public Shared Function TryDownloadFile(url As String, fileNameLocal As String, progressBar As ProgressBarControl, labelProcent As LabelControl, labelRazmer As LabelControl) As String
        Dim totalFileSize As Long
        Dim request As HttpWebRequest
        Dim response As HttpWebResponse = Nothing
        Dim localStream As FileStream = Nothing
        Dim receiveBytes As Long = 0

        Try
            Try
                request = CType(WebRequest.Create(url), HttpWebRequest)
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch ex As Exception
                ' The returned text is built the same way as the connection-failure message box in
                ' the other methods, with the URL between two fixed pieces.
                Return CallerVerifier.GetString2(-1144136566) & url & CallerVerifier.GetString2(-1144136622)
            End Try

            If System.IO.File.Exists(fileNameLocal) Then
                Try
                    My.Computer.FileSystem.DeleteFile(fileNameLocal)
                Catch ex As Exception
                    Return ex.Message.ToString()
                End Try
            End If

            totalFileSize = response.ContentLength

            If labelRazmer IsNot Nothing Then
                labelRazmer.Text = String.Format(CallerVerifier.GetString2(-1144136913),
                                                 Math.Round(totalFileSize / 1024, 2))
            End If

            localStream = New FileStream(fileNameLocal, FileMode.Create)

            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Minimum = 0
                progressBar.Properties.Maximum = CInt(Math.Min(totalFileSize, Integer.MaxValue))
                progressBar.EditValue = 0
            End If

            Do
                Dim byffer((4096 - 1)) As Byte
                Dim bytesSize As Long
                bytesSize = response.GetResponseStream.Read(byffer, 0,
                              4096)
                receiveBytes += bytesSize
                If bytesSize = 0 Then Exit Do
                localStream.Write(byffer, 0, CInt(bytesSize))
                ReportDownloadProgress(totalFileSize, receiveBytes, 0, progressBar, labelProcent)
                Application.DoEvents()
            Loop

            response.GetResponseStream().Close()
            localStream.Close()

            ' An empty string is the only success result, so callers test for emptiness rather
            ' than for a flag.
            Return String.Empty
        Catch ex As Exception
            ' Any later failure, such as a read or write error, is returned as the exception
            ' message.
            Return ex.Message.ToString()
        Finally
            If localStream IsNot Nothing Then
                Try
                    localStream.Close()
                Catch
                End Try
            End If
            If response IsNot Nothing Then
                Try
                    response.Close()
                Catch
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Shared per-chunk display routine for the synchronous downloads. It writes received and total
    ''' kilobytes to the label and moves the bar, and the elapsedMilliseconds argument is not read.
    ''' </summary>
    Public Shared Sub ReportDownloadProgress(maxValue As Int64, curValue As Int64, elapsedMilliseconds As Double, progressBar As DevExpress.XtraEditors.ProgressBarControl, label As DevExpress.XtraEditors.LabelControl)
        ' The empty Catch swallows display errors so that a failed control update never interrupts
        ' the transfer loop calling this routine.
        Try
            If label IsNot Nothing Then
                ' Both values are in kilobytes rounded to two places; for example, 2048 of 10240
                ' bytes is formatted from 2 and 10.
                label.Text = String.Format(CallerVerifier.GetString2(-1144136653), Math.Round(curValue / 1024, 2), Math.Round(maxValue / 1024, 2))
            End If

            If progressBar IsNot Nothing Then
                ' EditValue is in bytes, matching the Maximum set to the total byte count. Totals
                ' beyond Integer.MaxValue are scaled to a Maximum of Integer.MaxValue.
                progressBar.EditValue = If(maxValue > Integer.MaxValue, CLng(curValue * (CDbl(Integer.MaxValue) / maxValue)), curValue)
                ' Update forces an immediate repaint of the bar instead of waiting for the next
                ' paint message.
                progressBar.Update()
            End If
        Catch
        End Try
    End Sub
End Class
