' Fetches data from a configured web endpoint and returns it as a DataSet, or Nothing when a step
' fails. LoadAlternateDataSetAsync checks the endpoint settings and sends GET requests that carry
' key and secret headers. While a response carries a marker section, the two values inside it are
' appended to the base URL for the next request. The gathered text is shown in the memo editor,
' written to a file in ExportFolder and read back with DataSet.ReadXml, all under a wait form.
Imports System.Collections.Specialized
Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Web
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DataImporter

    ''' <summary>
    ''' Value type, so assigning or passing a ProductRecord copies its fields instead of sharing
    ''' them.
    ''' </summary>
    Public Structure ProductRecord
        Public Id As Integer
        Public Quantity As Integer
        Public Code As String
        Public Name As String
        Public Category As String
        Public Unit As String
        Public UnitPrice As Decimal
        Public TotalPrice As Decimal
    End Structure

    Public Structure ColumnMapping
        Public Label As String
        Public Description As String
        Public Amount As Decimal
    End Structure

#Region "APi"

    ''' <summary>
    ''' alert is passed ByVal, so the messages assigned to it below only feed the timed popups and
    ''' never reach the caller.
    ''' </summary>
    Public Async Function LoadAlternateDataSetAsync(showalert As Boolean, alert As String, ByVal tableEdit As DevExpress.XtraEditors.MemoEdit, query As String, rowsCount As String, varlist As String) As Task(Of DataSet)
        Dim uurl As String

        ' The wait form covers configuration loading and every request; CloseForm in the Finally
        ' block is its matching close.
        SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)
        Try
            LoadConfiguration()

            ' The settings are checked in the order key, secret, endpoint, so only the first empty
            ' one produces a message, and no request is sent.
            If ApiKey = String.Empty Then
                alert = CallerVerifier.GetString2(-1144098955)
                If showalert = True Then GridHelper.ShowTimedAlert(alert, 10000)
                Return Nothing
            ElseIf ApiSecret = String.Empty Then
                alert = CallerVerifier.GetString2(-1144098582)
                If showalert = True Then GridHelper.ShowTimedAlert(alert, 10000)
                Return Nothing
            ElseIf ApiEndpoint = String.Empty Then
                alert = CallerVerifier.GetString2(-1144075715)
                If showalert = True Then GridHelper.ShowTimedAlert(alert, 10000)
                Return Nothing
            End If

            ' This sets the protocol for the whole process, not just for this client.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Using httpClient As New System.Net.Http.HttpClient
                ' ParseQueryString on an empty string yields an empty collection whose ToString
                ' URL-encodes its entries, so query is escaped when it is added to the URL.
                Dim queryString As NameValueCollection = HttpUtility.ParseQueryString(String.Empty)
                httpClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), ApiKey)
                httpClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), ApiSecret)
                ' Unless query equals one fixed value, it goes through DecrementNumber before
                ' being sent.
                If query <> CallerVerifier.GetString2(-1144099316) Then query = DecrementNumber(query)
                queryString(CallerVerifier.GetString2(-1144102692)) = query
                uurl = ApiEndpoint & queryString.ToString
                ' rowsCount and varlist are appended as given, without encoding, and only when
                ' they are not empty.
                If rowsCount <> String.Empty Then uurl = uurl & CallerVerifier.GetString2(-1144076162) & rowsCount 'dataPaging
                If varlist <> String.Empty Then uurl = uurl & CallerVerifier.GetString2(-1144076211) & varlist
                Dim fullData As String = uurl
                Dim columnData As String = String.Empty
                Dim rowsData As String = Nothing
                Dim response As String = Nothing
                Dim lastException As Exception = Nothing
                Dim exceptionNumber As String = String.Empty
                Dim exceptionString As String = String.Empty

                Try
                    ' Each pass fetches one page; columnData is reset first, so the loop ends on
                    ' the first response without the marker.
                    Do
                        columnData = String.Empty
                        response = Await httpClient.GetStringAsync(fullData)
                        If response.Contains(CallerVerifier.GetString2(-1144076194)) Then
                            columnData = ExtractTagValue(response, CallerVerifier.GetString2(-1144076252))
                            exceptionNumber = ExtractTagValue(columnData, CallerVerifier.GetString2(-1144102743))
                            exceptionString = ExtractTagValue(columnData, CallerVerifier.GetString2(-1144102734))

                            If exceptionNumber.Length > 0 And exceptionString.Length > 0 Then
                                ' The next URL is rebuilt from the base uurl, not from the
                                ' previous fullData, so continuation values never pile up.
                                fullData = uurl & CallerVerifier.GetString2(-1144076276) & exceptionNumber & CallerVerifier.GetString2(-1144075797) & exceptionString
                                If fullData Is Nothing Then fullData = String.Empty
                            Else
                                tableEdit.Text = CallerVerifier.GetString2(-1144075784) & If(lastException Is Nothing, String.Empty, lastException.ToString)
                                alert = tableEdit.Text
                                If showalert = True Then GridHelper.ShowTimedAlert(alert, 10000)
                                Return Nothing
                            End If

                            ' The marker section is cut out before the page is handed to
                            ' InjectTagValues along with the text gathered so far.
                            response = RemoveTagSection(response, CallerVerifier.GetString2(-1144076252))
                            InjectTagValues(rowsData, response)
                        Else
                            ' A response without the marker is the last page; its text is appended
                            ' whole and the loop stops.
                            rowsData += response
                        End If
                    Loop While columnData <> String.Empty
                Catch ex As Exception
                    ' A failure mid-paging ends the loop; it is reported below even if some pages were
                    ' already collected in rowsData.
                    lastException = ex
                End Try

                ' When tableEdit is Nothing, both the display and the error check are skipped, and
                ' the gathered text goes straight to the file.
                If tableEdit Is Nothing = False Then
                    If rowsData Is Nothing OrElse lastException IsNot Nothing Then
                        tableEdit.Text = CallerVerifier.GetString2(-1144076543) & lastException.ToString
                        alert = tableEdit.Text
                        If showalert = True Then GridHelper.ShowTimedAlert(alert, 10000)
                        Return Nothing
                    Else
                        ' A result of 1,200,000 characters shows the fixed message instead, while
                        ' the full text is still saved below.
                        If rowsData.Length < 1000000 Then
                            tableEdit.Text = rowsData
                        Else
                            tableEdit.Text = CallerVerifier.GetString2(-1144075913)
                        End If
                    End If
                End If

                ExportFolder = AppHelper.GetOrCreateFolder()
                ' StreamWriter overwrites this fixed file name, so each call replaces the previous
                ' export.
                Dim xmlData As String = AppHelper.CombinePathSegments(ExportFolder, CallerVerifier.GetString2(-1144075340))
                Dim sw As StreamWriter = New StreamWriter(xmlData)
                sw.Write(rowsData)
                sw.Flush()
                sw.Close()

                Thread.Sleep(1000)

                Dim ds As DataSet = New DataSet()
                ' ReadXml infers the schema from the saved XML, turning each repeated element into
                ' a DataTable.
                ds.ReadXml(xmlData)
                Return ds
            End Using
        Catch ex As Exception
            ' This catch covers configuration, file and XML errors, and its popup appears
            ' regardless of showalert.
            alert = ex.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            ' This also runs after every Return above, so the wait form is closed on each exit.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

#End Region

End Module
