' Looks up a customer on a remote endpoint and reports the result on the form. LookupCustomerAsync
' checks three required text boxes and then posts a form-style body, built from those values, to
' the URL typed in TextBox68. Depending on the reply it shows an error in Memo76, shows the
' unescaped reply text, or builds a summary of the first returned record for a text window.
' Customer_FormClosing awaits DataImporter.ProcessRequestAsync with the user name and TextEdit18
' values and swallows any exception.
Imports System.Data.SqlClient
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns String.Empty on a failed check, a non-success status or an exception. Returns the
    ''' unescaped body when no records come back, and the summary text otherwise. With isRefresh
    ''' True the summary is still built and shown, but TextBox56 keeps its value.
    ''' </summary>
    Private Async Function LookupCustomerAsync(ByVal isRefresh As Boolean) As Task(Of String)
        Try
            ' Settings load only when the cookie setting is Nothing, so an empty-string cookie
            ' counts as loaded and is then skipped when the header is added below.
            If InvoiceModels.Settings.ESKAP_Cookie Is Nothing Then InvoiceModels.LoadSettings(FormLauncher.DocumentType)
            ' The checks run in order, and the first failure stops the lookup before any network
            ' setup.
            If Not CBool(AppHelper.CheckTextRequired(Me.TextBox72, CallerVerifier.GetString2(-1144134800))) Then Return String.Empty
            If Not CBool(AppHelper.CheckTextRequired(Me.TextBox70, CallerVerifier.GetString2(-1144134847))) Then Return String.Empty
            If Not CBool(AppHelper.CheckTextRequired(Me.TextBox58, CallerVerifier.GetString2(-1142092603))) Then Return String.Empty
            ' These ServicePointManager settings are process-wide, so they also apply to every
            ' later connection in the application.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            System.Net.ServicePointManager.Expect100Continue = False
            Dim m1 As String = String.Empty
            ' Δημιουργία του HttpClient με `HttpClientHandler`
            Dim handler As New HttpClientHandler() With {.UseCookies = False}
            ' UseCookies is False, so the cookie goes only through the header added by hand on the
            ' request, not through a cookie container.
            Using client As New HttpClient(handler)
                client.Timeout = TimeSpan.FromMilliseconds(180000)  '3 minutes 
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                client.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144063946), CallerVerifier.GetString2(-1144063995))
                ' Δημιουργία της αίτησης (POST request)
                Using request As New HttpRequestMessage(HttpMethod.Post, Me.TextBox68.Text.Trim())
                    ' Προσθήκη του Cookie στην αίτηση αν το `cookie` δεν είναι άδειο
                    If Not String.IsNullOrWhiteSpace(InvoiceModels.Settings.ESKAP_Cookie) Then request.Headers.TryAddWithoutValidation(CallerVerifier.GetString2(-1144063519), InvoiceModels.Settings.ESKAP_Cookie)
                    ' Δημιουργία του περιεχομένου της αίτησης
                    Dim companyTrimmed As String = Uri.EscapeDataString(Me.TextBox72.Text.Trim()) ' UrlEncode
                    Dim afmTrimmed As String = Uri.EscapeDataString(Me.TextBox70.Text.Trim()) ' UrlEncode
                    Dim doyTrimmed As String = Uri.EscapeDataString(Me.TextBox58.Text.Trim()) ' UrlEncode
                    ' Values are percent-escaped before formatting, so an & or = inside a field
                    ' cannot break the body apart; for example, A&B becomes A%26B.
                    Dim body As String = String.Format(CallerVerifier.GetString2(-1142092634), companyTrimmed, afmTrimmed, doyTrimmed)
                    ' Ορισμός του Content-Type και του περιεχομένου της αίτησης
                    Dim content As New StringContent(body, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144009708))
                    ' This drops the charset parameter from the Content-Type header, while the
                    ' body bytes stay UTF-8.
                    content.Headers.ContentType.CharSet = String.Empty ' Αφαιρεί το charset
                    request.Content = content
                    ' Αποστολή της αίτησης και λήψη της απάντησης
                    Dim response As HttpResponseMessage = Await client.SendAsync(request)
                    ' Ανάγνωση της απάντησης ως string
                    Dim responseBody As String = Await response.Content.ReadAsStringAsync
                    ' The body is unescaped for display, while the JSON parse reads the raw
                    ' response text.
                    m1 = Regex.Unescape(responseBody)
                    ' On a non-success status the JSON is never parsed; Memo76 shows the status
                    ' code and the unescaped body.
                    If Not response.IsSuccessStatusCode Then
                        Me.Memo76.Text = String.Format(CallerVerifier.GetString2(-1142092641), response.StatusCode, m1)
                        Me.Memo76.Visible = True
                        Return String.Empty
                    End If
                    Dim root As InvoiceModels.ApiResponse = Nothing
                    root = JsonConvert.DeserializeObject(Of InvoiceModels.ApiResponse)(responseBody)
                    ' A null result, a null Data or an empty Data list all show the reply text.
                    ' Because m1 is returned, callers get non-empty text even though no customer
                    ' was found.
                    If root Is Nothing OrElse root.Data Is Nothing OrElse root.Data.Count = 0 Then
                        Me.Memo76.Text = m1
                        Me.Memo76.Visible = True
                        Return m1
                    End If
                    ' Only the first record is used, and any further entries in Data are ignored.
                    If Not isRefresh Then Me.TextBox56.Text = CStr(root.Data(0).customers_id)
                    Dim m2 As String = String.Empty
                    ' Each field is appended as a label string, the value and the same separator
                    ' string.
                    m2 = CallerVerifier.GetString2(-1143649322) + root.Data(0).entry_company + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092701) + root.Data(0).entry_afm + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1144118372) + root.Data(0).entry_doy + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092680) + root.Data(0).hmer.ToString() + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092759) + CStr(root.Data(0).customers_id) + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092746) + CStr(root.Data(0).customers_type) + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092795) + root.Data(0).customers_mob + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092312) + CStr(root.Data(0).customers_blacklist) + CallerVerifier.GetString2(-1144028711)
                    m2 = m2 + CallerVerifier.GetString2(-1142092349) + CStr(root.Data(0).timologia) + CallerVerifier.GetString2(-1144028711)
                    FormLauncher.ShowTextWindow(m2, False, 890, 700, String.Empty)
                    Return m2
                End Using
            End Using
        Catch ex As Exception
            ' Any exception ends here with a timed alert and an empty result, including the
            ' TaskCanceledException raised when the 180000 ms timeout expires.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' As an Async Sub, nothing waits for the awaited request. The handler never touches e, so it
    ''' never holds back closing.
    ''' </summary>
    Private Async Sub Customer_FormClosing(sender As Object, e As EventArgs)
        Try
            Dim lg As Boolean = Await DataImporter.ProcessRequestAsync(Me.txtUserName.Text, Me.TextEdit18.Text, True, True)
            If lg = False Then Return
        Catch ex As Exception
        End Try
    End Sub
End Class
