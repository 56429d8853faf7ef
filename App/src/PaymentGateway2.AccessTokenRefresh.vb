' Gets access tokens from payment gateway endpoints and reads a paged list of POS terminals into a
' DataTable. All three methods read the CachedConfig sections and call LoadConfig first when the
' section they need is still Nothing. RunShutdownAsync writes new customer tokens into
' CachedConfig.Nexi and persists them. ParseResultByIdAsync refreshes the customer token and then
' sends CachedConfig.Nexi.POS_TokenAccessCustomer as the bearer token on every page request.
' Failures reach callers as Nothing or as a failed OperationResult2, often with a timed alert, and
' no exception is thrown to them.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.Charts.Native
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Drawing2D
Imports DevExpress.Office.Crypto
Imports System.Web
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils.Frames
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports MySql.Data.MySqlClient
Imports System.Web.UI
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraTreeList
Imports System.Net.Http.Headers
Imports System.Net
Imports System.Net.Http
Imports DevExpress.Charts.Native.NetCoreBridge
Imports Newtonsoft.Json
Imports System.Text.Json.Serialization
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.Text
Imports DevExpress.XtraNavBar
Imports DevExpress.Schema.Native.Providers
Imports System.Security.Cryptography
Imports DevExpress.XtraRichEdit.Fields.Expression.CalculationEngine
Imports System.Numerics
Imports DevExpress.Data.Browsing
Imports System.Reflection
Imports DevExpress.XtraReports.Expressions
Imports System.ComponentModel.DataAnnotations
Imports System.Web.UI.WebControls
Imports System.Net.NetworkInformation
Imports System.Net.Mime.MediaTypeNames

Partial Module PaymentGateway2

#Region "Paymee_Token"

    ' Funzione che permette di ottenere il token di accesso tramite il token di refresh
    Public Async Function ReadTextByTagAsync(refreshToken As String, outputMemo As MemoEdit) As Task(Of String)

        ' Any exception not caught inside, such as a network failure in SendAsync, lands in the
        ' outer Catch, which shows an alert and returns Nothing.
        Try

            ' This method checks the EPay section, while the other two methods check the Nexi
            ' section.
            If CachedConfig.EPay Is Nothing Then LoadConfig()

            Using client As New HttpClient()
                ' The endpoint passes through TrimTrailingSeparator before the path suffix is
                ' appended, so the base and the suffix join with exactly the separator the suffix
                ' supplies.
                Using request As New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.EPay.POS_Endpoint) + CallerVerifier.GetString2(-1144028827))
                    request.Headers.Add("Accept", "application/json")
                    request.Headers.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144017882))

                    Dim requestBody As New RefreshRequest()
                    requestBody.refresh = refreshToken
                    ' The body is the RefreshRequest object with only the refresh token set,
                    ' serialized with the shared JsonSettings.
                    Dim json As String = JsonConvert.SerializeObject(requestBody, JsonSettings)
                    Dim content As New StringContent(json, Nothing, "application/json")
                    request.Content = content

                    Using response As HttpResponseMessage = Await client.SendAsync(request)

                        ' A non-success status does not stop the method here: it only writes the
                        ' status code to the memo, and the body is still read and parsed below.
                        Try
                            response.EnsureSuccessStatusCode()
                        Catch responseError As Exception
                            If outputMemo IsNot Nothing Then outputMemo.Text = response.StatusCode.ToString()
                        End Try

                        Dim responseText As String = String.Empty

                        Try
                            responseText = Await response.Content.ReadAsStringAsync()
                            ' This overwrites any status code written above, so the memo ends up
                            ' showing the raw response body whenever the body can be read.
                            If outputMemo IsNot Nothing Then outputMemo.Text = responseText
                            Dim tokenResult As TokenResponse = JsonConvert.DeserializeObject(Of TokenResponse)(responseText, JsonSettings)
                            ' If the body is not valid token JSON, or deserializes to Nothing, the
                            ' exception is caught below and the caller receives Nothing instead of
                            ' a token.
                            Return tokenResult.access
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    End Using
                End Using
            End Using

        Catch outerError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + outerError.Message.ToString(), 10000)
            Return Nothing
        End Try

    End Function

    ' Aggiorna e salva i token del cliente
    Public Async Function RunShutdownAsync() As Task

        Try

            If CachedConfig.Nexi Is Nothing Then LoadConfig()

            Dim customerCredentials As New Credentials()
            customerCredentials.username = CachedConfig.Nexi.POS_UsernameCustomer
            customerCredentials.password = CachedConfig.Nexi.POS_PasswordCustomer

            Dim tokenResult As New PaymentResponse()
            ' The configured customer username and password are sent through
            ' ProcessRequestByIdAsync, and a Nothing result leaves the cached tokens unchanged.
            tokenResult = Await ProcessRequestByIdAsync(customerCredentials, Nothing)

            If tokenResult IsNot Nothing Then
                CachedConfig.Nexi.POS_TokenAccessCustomer = tokenResult.access
                CachedConfig.Nexi.POS_TokenRefreshCustomer = tokenResult.refresh
                ' Both timestamps get the same Now, so access and refresh token ages are measured
                ' from one moment.
                CachedConfig.Nexi.POS_TokenAccessCustomerTime = Now
                CachedConfig.Nexi.POS_TokenRefreshCustomerTime = Now
                ' The cached values are persisted only after all four fields are set together.
                PersistPosConfig()
            End If

        Catch [error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) + [error].Message.ToString(), 10000)
        End Try

    End Function

#End Region

#Region "getPOS"

    ' Funzione che permette di ottenere la lista dei POS
    Public Async Function ParseResultByIdAsync(refreshToken As String) As Task(Of OperationResult2)

        Dim result3 As New OperationResult2

        ' An empty refresh token returns a failed result with an empty message straight away, and
        ' no request is sent.
        If refreshToken = String.Empty Then
            result3.SetSuccess(False)
            result3.SetMessage(String.Empty)
            XtraMessageBox.Show(My.Resources.Language.GetString("Paymee_037"), My.Resources.Language.GetString("Att_1"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return result3
        End If

        Try

            If CachedConfig.Nexi Is Nothing Then LoadConfig()

            ' The customer token is refreshed before the loop, because every page request below
            ' reads POS_TokenAccessCustomer for its Authorization header.
            Await RefreshCustomerTokenAsync(True)

            Dim fetchError As Exception = Nothing
            Dim responseJson As String = String.Empty

            Dim results As New List(Of ResultItem2)

            ' The first page asks for 10 terminals, and each later URL comes from the server's
            ' next field.
            Dim nextUrl As String = TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) + "pos?limit=10"

            Dim page As TerminalPage

            ' For example, pages of 10, 10 and 4 results, where the third page has an empty next,
            ' give 24 collected items. A next of Nothing also ends the loop, because in VB Nothing
            ' compares equal to String.Empty.
            Do
                Using client As New HttpClient()
                    Using request As New HttpRequestMessage(HttpMethod.Get, nextUrl)

                        request.Headers.Add("Accept", "application/json")
                        request.Headers.Add("x-api-key", "YOUR_API_KEY")
                        request.Headers.Add("RefreshToken", refreshToken)
                        request.Headers.Add("Authorization", "Bearer " + CachedConfig.Nexi.POS_TokenAccessCustomer)

                        Using response As HttpResponseMessage = Await client.SendAsync(request)

                            Try
                                response.EnsureSuccessStatusCode()

                                responseJson = Await response.Content.ReadAsStringAsync()

                                page = JsonConvert.DeserializeObject(Of TerminalPage)(responseJson, JsonSettings)

                                ' A page that deserializes to Nothing adds no items, and the loop
                                ' condition then stops the paging.
                                If page IsNot Nothing Then
                                    results.AddRange(page.results)
                                    nextUrl = page.[next]
                                End If
                            Catch pageError As Exception
                                ' A failed page sets page to Nothing, so the loop ends and the
                                ' next check returns the result with the HTTP status code as its
                                ' message.
                                page = Nothing
                                result3.SetSuccess(False)
                                result3.SetMessage(response.StatusCode.ToString())
                            End Try
                        End Using
                    End Using
                End Using

            Loop While page IsNot Nothing AndAlso page.[next] <> String.Empty

            ' A new result reads as failed, and only the table step below marks it successful.
            If page Is Nothing Then Return result3

            Try
                ' Creazione dell'oggetto DataTable e della configurazione
                Dim table As New System.Data.DataTable("POS")
                Dim idColumn As New System.Data.DataColumn("Id")
                idColumn.DataType = System.Type.GetType("System.String")
                Dim terminalColumn As New System.Data.DataColumn("terminalId")
                terminalColumn.DataType = System.Type.GetType("System.String")
                table.Columns.Add(idColumn)
                table.Columns.Add(terminalColumn)

                ' Id is the primary key, so a duplicate terminal Id across pages makes Rows.Add
                ' throw, and the catch below turns that into a failed result.
                table.PrimaryKey = {table.Columns("Id")}

                Dim lastIndex As Integer = results.Count - 1
                Dim rowIndex As Integer
                For rowIndex = 0 To lastIndex

                    Dim row As System.Data.DataRow = table.NewRow()
                    row.Item("Id") = results(rowIndex).Id
                    row.Item("terminalId") = results(rowIndex).TerminalID
                    table.Rows.Add(row)

                Next

                result3.SetRecordTable(table)
                result3.SetSuccess(True)
                ' The raw JSON stored on the result is only the last page that was fetched,
                ' re-serialized, not the whole list of terminals.
                responseJson = JsonConvert.SerializeObject(page, JsonSettings)
                result3.SetRawJson(responseJson)
                Return result3

            Catch tableError As Exception
                fetchError = tableError
                result3.SetSuccess(False)
                result3.SetMessage(tableError.Message.ToString())
            End Try

            If responseJson Is Nothing Then
                GridHelper.ShowErrorAlert(My.Resources.Language.GetString("Paymee_035") + fetchError.ToString(), 5000)
                result3.SetSuccess(False)
                result3.SetMessage(My.Resources.Language.GetString("Paymee_035") + fetchError.ToString())
            End If

            Return result3

        Catch outerError As Exception
            ' Errors outside the paging and table steps, such as a failed token refresh or a
            ' network failure, end here as a failed result and a timed alert.
            result3.SetSuccess(False)
            result3.SetMessage(outerError.Message.ToString())
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144009426) + outerError.Message.ToString(), 10000)
            Return result3
        End Try

    End Function

#End Region

End Module
