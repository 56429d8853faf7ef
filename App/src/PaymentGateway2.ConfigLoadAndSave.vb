' Holds the payment and shipping configuration in module-level state and supplies the routines
' that read, write and use it. LoadConfig reads the "ASPSettings" JSON text through DataAccess2
' into CachedConfig and CarrierList. PersistPosConfig rebuilds a PosConfig from CachedConfig and
' writes its JSON back to the WooSettings table. The two token routines call LoadConfig on demand
' when their provider section is Nothing, then work from the tokens in CachedConfig. Most routines
' catch their own errors and report them through GridHelper alerts, so callers receive defaults or
' empty strings instead of exceptions.
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json


Partial Module PaymentGateway2

    ''' <summary>
    ''' Filled only by LoadConfig, from the JSON array stored as text in CachedConfig.ASP_Carriers;
    ''' when no stored config is found, LoadConfig exits first and this list keeps its previous
    ''' value.
    ''' </summary>
    Public CarrierList As List(Of CarrierInfo)
    ''' <summary>
    ''' Set by LoadSession; after a load that does not throw it is never Nothing, but if
    ''' deserializing throws, it keeps whatever it held before.
    ''' </summary>
    Public SessionState As ServiceInvoiceDetails


    ''' <summary>
    ''' Writes CachedConfig to the "ASPSettings" string value under DataAccess.SettingsKey.
    ''' </summary>
    Public Sub SaveConfig()
        Try
            ' Serialized with the default settings; PersistPosConfig passes JsonSettings instead.
            Dim SettingsString As String = JsonConvert.SerializeObject(CachedConfig)
            DataAccess.SettingsKey.SetValue("ASPSettings", SettingsString, Microsoft.Win32.RegistryValueKind.String)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Salvataggio ASP Settings: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub LoadSession(UserID As Integer)
        Try
            ' The raw text is kept in FormLauncher.TaxGroup before parsing; UserID is an Integer,
            ' so the formatted query carries only a number.
            FormLauncher.TaxGroup = DataAccess2.ExecuteScalarString(String.Format("Select * From SysOPUsers where Id='{0}'", UserID))
            SessionState = JsonConvert.DeserializeObject(Of ServiceInvoiceDetails)(FormLauncher.TaxGroup, JsonSettings)
            ' Empty or "null" text deserializes to Nothing, so a default ServiceInvoiceDetails
            ' takes its place.
            If SessionState Is Nothing Then
                SessionState = New ServiceInvoiceDetails
                Exit Sub
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Lettura Terminal Settings: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub LoadConfig()
        Try
            ' The raw JSON is kept in FormLauncher.ReferenceNumber, which PersistPosConfig later
            ' overwrites with each string it saves.
            FormLauncher.ReferenceNumber = DataAccess2.GetStringByLookup("ASPSettings")
            CachedConfig = JsonConvert.DeserializeObject(Of PosConfig)(FormLauncher.ReferenceNumber, JsonSettings)
            ' With no stored config, an empty PosConfig is used and the exit skips the carrier
            ' parse below.
            If CachedConfig Is Nothing Then
                CachedConfig = New PosConfig
                Exit Sub
            End If

            ' ASP_Carriers is itself JSON text nested inside the config, so it needs a second
            ' deserialization.
            CarrierList = JsonConvert.DeserializeObject(Of List(Of CarrierInfo))(CachedConfig.ASP_Carriers, JsonSettings)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Lettura ASP Settings: " & ex.Message.ToString, 10000)
        End Try

    End Sub


    ''' <summary>
    ''' Reads the same "ASPSettings" text as LoadConfig but parses it as an AccountingSummary;
    ''' because of the initial New, the result is never Nothing, even when parsing fails.
    ''' </summary>
    Public Function LoadStoredResponse() As AccountingSummary
        Dim ReturnedSettings As New AccountingSummary
        Try
            AppHelper.LastReportPath = DataAccess2.GetStringByLookup("ASPSettings")
            ReturnedSettings = JsonConvert.DeserializeObject(Of AccountingSummary)(AppHelper.LastReportPath, JsonSettings)
            If ReturnedSettings Is Nothing Then
                ReturnedSettings = New AccountingSummary
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Lettura ASP Settings: " & ex.Message.ToString, 10000)
        End Try
        Return ReturnedSettings
    End Function

    ''' <summary>
    ''' Copies CachedConfig field by field into a new PosConfig, so only the members assigned here
    ''' reach the stored JSON; anything else is saved with a new object's defaults.
    ''' </summary>
    Public Sub PersistPosConfig()
        Try
            Dim ASPSave As New PosConfig
            ASPSave.ASP_UUID = CachedConfig.ASP_UUID
            ASPSave.ASP_APIToken = CachedConfig.ASP_APIToken
            ASPSave.ASP_EndPoint = CachedConfig.ASP_EndPoint
            ASPSave.ASP_Carriers = CachedConfig.ASP_Carriers

            ' Each provider section is always written, as an empty PosSettings when CachedConfig
            ' has none, so a later LoadConfig finds a non-Nothing section.
            ASPSave.Mellon = New PosSettings
            If Not CachedConfig.Mellon Is Nothing Then
                ASPSave.Mellon.POS_Endpoint = CachedConfig.Mellon.POS_Endpoint
                ASPSave.Mellon.Version = CachedConfig.Mellon.Version
                ASPSave.Mellon.POS_UsernameCustomer = CachedConfig.Mellon.POS_UsernameCustomer
                ASPSave.Mellon.POS_PasswordCustomer = CachedConfig.Mellon.POS_PasswordCustomer
                ASPSave.Mellon.POS_Timeout = CachedConfig.Mellon.POS_Timeout
                ASPSave.Mellon.POS_TokenAccessCustomer = CachedConfig.Mellon.POS_TokenAccessCustomer
                ASPSave.Mellon.POS_TokenRefreshCustomer = CachedConfig.Mellon.POS_TokenRefreshCustomer
                ASPSave.Mellon.POS_TokenAccessCustomerTime = CachedConfig.Mellon.POS_TokenAccessCustomerTime
                ASPSave.Mellon.POS_TokenRefreshCustomerTime = CachedConfig.Mellon.POS_TokenRefreshCustomerTime
            End If

            ' Unlike the Mellon block, Version is not copied for Nexi or EPay.
            ASPSave.Nexi = New PosSettings
            If Not CachedConfig.Nexi Is Nothing Then
                ASPSave.Nexi.POS_Endpoint = CachedConfig.Nexi.POS_Endpoint
                ASPSave.Nexi.POS_UsernameCustomer = CachedConfig.Nexi.POS_UsernameCustomer
                ASPSave.Nexi.POS_PasswordCustomer = CachedConfig.Nexi.POS_PasswordCustomer
                ASPSave.Nexi.POS_Timeout = CachedConfig.Nexi.POS_Timeout
                ASPSave.Nexi.POS_TokenAccessCustomer = CachedConfig.Nexi.POS_TokenAccessCustomer
                ASPSave.Nexi.POS_TokenRefreshCustomer = CachedConfig.Nexi.POS_TokenRefreshCustomer
                ASPSave.Nexi.POS_TokenAccessCustomerTime = CachedConfig.Nexi.POS_TokenAccessCustomerTime
                ASPSave.Nexi.POS_TokenRefreshCustomerTime = CachedConfig.Nexi.POS_TokenRefreshCustomerTime
            End If

            ASPSave.EPay = New PosSettings
            If Not CachedConfig.EPay Is Nothing Then
                ASPSave.EPay.POS_Endpoint = CachedConfig.EPay.POS_Endpoint
                ASPSave.EPay.POS_UsernameCustomer = CachedConfig.EPay.POS_UsernameCustomer
                ASPSave.EPay.POS_PasswordCustomer = CachedConfig.EPay.POS_PasswordCustomer
                ASPSave.EPay.POS_Timeout = CachedConfig.EPay.POS_Timeout
                ASPSave.EPay.POS_TokenAccessCustomer = CachedConfig.EPay.POS_TokenAccessCustomer
                ASPSave.EPay.POS_TokenRefreshCustomer = CachedConfig.EPay.POS_TokenRefreshCustomer
                ASPSave.EPay.POS_TokenAccessCustomerTime = CachedConfig.EPay.POS_TokenAccessCustomerTime
                ASPSave.EPay.POS_TokenRefreshCustomerTime = CachedConfig.EPay.POS_TokenRefreshCustomerTime
            End If

            ' Viva uses GatewayConfig, with client credentials and a single access token instead
            ' of the access and refresh pair.
            ASPSave.Viva = New GatewayConfig
            If Not CachedConfig.Viva Is Nothing Then
                ASPSave.Viva.POS_Endpoint = CachedConfig.Viva.POS_Endpoint
                ASPSave.Viva.POS_Endpoint2 = CachedConfig.Viva.POS_Endpoint2
                ASPSave.Viva.POS_ClientId = CachedConfig.Viva.POS_ClientId
                ASPSave.Viva.POS_ClientSecret = CachedConfig.Viva.POS_ClientSecret
                ASPSave.Viva.POS_AccessToken = CachedConfig.Viva.POS_AccessToken
                ASPSave.Viva.POS_AccessTokenTime = CachedConfig.Viva.POS_AccessTokenTime
            End If

            Dim OutSaveString As String = JsonConvert.SerializeObject(ASPSave, JsonSettings)
            ' Quotes in the JSON are escaped with AppHelper.EscapeQuotes before it is concatenated
            ' into the SQL text; the statement has no Where clause, so every WooSettings row
            ' receives the value.
            DataAccess.ControlTypeName = "Update WooSettings set ValoreSettings='" & AppHelper.EscapeQuotes(OutSaveString) & "'"
            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
            ' Keeps FormLauncher.ReferenceNumber equal to the text just written, as LoadConfig
            ' would have set it.
            FormLauncher.ReferenceNumber = OutSaveString
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Salvataggio ASP Settings: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Maps 1 to "S", 2 to "K" and 3 to "T"; any other value, including 0 or a negative, gives "P".
    ''' </summary>
    Public Function GetPaymentLabel(ID As Integer) As String
        Select Case ID
            Case 1
                Return "S"
            Case 2
                Return "K"
            Case 3
                Return "T"
            Case Else
                Return "P"
        End Select
    End Function

    ''' <summary>
    ''' IDs 1 to 7 each have a label; 5 and every unlisted ID, such as 0 or 8, all give "Poste".
    ''' </summary>
    Public Function GetShipmentLabel(ID As Integer) As String
        Select Case ID
            Case 1
                Return "Express Saver"
            Case 2
                Return "Worldwide Expedited"
            Case 3
                Return "DHL"
            Case 4
                Return "Access Point"
            Case 5
                Return "Poste"
            Case 6
                Return "Standard"
            Case 7
                Return "Worldwide Saver"
            Case Else
                Return "Poste"
        End Select
    End Function

    ''' <summary>
    ''' Builds a three-column string table whose column names come from the caller, with one row per
    ''' GridRow in list order. The column names must differ: a duplicate makes Columns.Add throw,
    ''' and the empty Catch then turns that, or a Nothing list, into a Nothing result. An empty list
    ''' gives the columns with no rows.
    ''' </summary>
    Public Function BuildGridTable(Tabella As List(Of GridRow), ByVal nomecapo As String, nomefigli As String, NomeColonnaIds As String) As DataTable
        Dim Tabx As DataTable
        Try
            Dim riga As DataRow

            Tabx = New DataTable("Configurazione")
            Dim Colonna1 As New DataColumn(nomecapo)
            Colonna1.DataType = Type.GetType("System.String")
            Dim Colonna2 As New DataColumn(nomefigli)
            Colonna2.DataType = Type.GetType("System.String")
            Dim Colonna3 As New DataColumn(NomeColonnaIds)
            Colonna3.DataType = Type.GetType("System.String")
            Colonna3.AllowDBNull = True


            ' Aggiungiamo i campi alla tabella
            Tabx.Columns.Add(Colonna1)
            Tabx.Columns.Add(Colonna2)
            Tabx.Columns.Add(Colonna3)

            ''-----------------------------------------------------------------------------
            '' Riempimento della tabella
            ''-----------------------------------------------------------------------------
            For i = 0 To Tabella.Count - 1
                ' Creazione di una nuova riga vuota
                riga = Tabx.NewRow()

                ' Valorizzazione della riga
                riga(nomecapo) = Tabella(i)._referenceOne
                ' The columns take _referenceOne, _referenceTwo and _referenceThree in that fixed
                ' order.
                riga(nomefigli) = Tabella(i)._referenceTwo
                riga(NomeColonnaIds) = Tabella(i)._referenceThree

                ' Aggiunta della riga riempita alla tabella
                Tabx.Rows.Add(riga)
            Next
            Return Tabx
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    Public NotInheritable Class ShipmentBatch
        Public Property Shipments As List(Of PickupRequest)
    End Class

    ''' <summary>
    ''' Sends a user-entered code to the Nexi endpoint with the current access token and returns the
    ''' Id from the reply; every failure path returns an empty string.
    ''' </summary>
    Public Async Function ReadMemoAsync(BoxIn As MemoEdit) As Task(Of String)
        Try
            ' If LoadConfig also leaves Nexi as Nothing, the token check below throws and the
            ' outer Catch returns an empty string.
            If CachedConfig.Nexi Is Nothing Then LoadConfig()
            Await RefreshCustomerTokenAsync(True)
            If CachedConfig.Nexi.POS_TokenAccessCustomer = String.Empty Then
                GridHelper.ShowErrorAlert("", 5000)
                Return String.Empty
            End If
            ' The VB InputBox returns an empty string on Cancel, which takes the same exit as
            ' entering no code.
            Dim InputCode As String = InputBox("", "", String.Empty, 300, 300)
            If InputCode = String.Empty Then
                GridHelper.ShowErrorAlert("", 5000)
                Return String.Empty
            End If
            Using HttpClient As New System.Net.Http.HttpClient()
                Using HttpRequest As New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(CachedConfig.Nexi.POS_Endpoint) & "")
                    HttpRequest.Headers.Add("", "")
                    HttpRequest.Headers.Add("", "")
                    HttpRequest.Headers.Add("", "" & CachedConfig.Nexi.POS_TokenAccessCustomer)
                    Dim AuthRequest As New ApiError()
                    AuthRequest.Type = ""
                    AuthRequest.Code = InputCode
                    Dim AuthRequestJson As String = JsonConvert.SerializeObject(AuthRequest, JsonSettings)
                    Dim RequestContent As New StringContent(AuthRequestJson, Nothing, "")
                    HttpRequest.Content = RequestContent
                    Using HttpResponse As HttpResponseMessage = Await HttpClient.SendAsync(HttpRequest)
                        Try
                            ' A non-success status does not stop processing: the status code goes
                            ' to BoxIn, and the body is still read and parsed below.
                            HttpResponse.EnsureSuccessStatusCode()
                        Catch FirstError As Exception
                            If BoxIn IsNot Nothing Then BoxIn.Text = HttpResponse.StatusCode.ToString()
                        End Try
                        Dim LastError As Exception = Nothing
                        Dim ResponseBody As String = String.Empty
                        Try
                            ResponseBody = Await HttpResponse.Content.ReadAsStringAsync()
                            ' Overwrites any status code written above, so BoxIn ends up showing
                            ' the response body.
                            If BoxIn IsNot Nothing Then BoxIn.Text = ResponseBody
                            LastAuthCodeResponse = JsonConvert.DeserializeObject(Of AuthCodeResponse)(ResponseBody, JsonSettings)
                            ' A body that parses to Nothing makes .Id throw, which is caught as
                            ' ParseError and ends in the empty-string return.
                            Return LastAuthCodeResponse.Id
                        Catch ParseError As Exception
                            LastError = ParseError
                        End Try
                        ' Shows the full exception text, stack trace included, rather than only
                        ' the message.
                        If LastError IsNot Nothing Then GridHelper.ShowErrorAlert("" & LastError.ToString(), 5000)
                    End Using
                End Using
            End Using
            Return String.Empty
        Catch OuterError As Exception
            GridHelper.ShowTimedAlert("" & OuterError.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Renews the Mellon tokens. The checks run in order: a forced refresh or a stale refresh token
    ''' triggers a full restart via LoginMellonCustomerAsync; otherwise a stale access token is renewed with
    ''' the refresh token.
    ''' </summary>
    Public Async Function SetEnabledAsync(ForceRefresh As Boolean) As Task
        Try
            ' If LoadConfig still leaves Mellon as Nothing, the next line throws and the outer
            ' Catch shows an alert.
            If CachedConfig.Mellon Is Nothing Then LoadConfig()
            ' Both ages are measured from the times stored when the tokens were last saved, not
            ' from the tokens' own expiry.
            Dim AccessAge As TimeSpan = Now.Subtract(CachedConfig.Mellon.POS_TokenAccessCustomerTime)
            Dim RefreshAge As TimeSpan = Now.Subtract(CachedConfig.Mellon.POS_TokenRefreshCustomerTime)
            ' Both expiries default to 100 days ago. If GetTokenExpiry throws on the first call,
            ' both stay in the past, so the refresh branch runs.
            Dim AccessTime As DateTime = DateTime.Now.AddDays(-100)
            Dim RefreshTime As DateTime = DateTime.Now.AddDays(-100)
            Try
                AccessTime = GetTokenExpiry(CachedConfig.Mellon.POS_TokenAccessCustomer)
                RefreshTime = GetTokenExpiry(CachedConfig.Mellon.POS_TokenRefreshCustomer)
            Catch AccessError As Exception
            End Try
            If ForceRefresh Then
                Await LoginMellonCustomerAsync()
            ElseIf RefreshAge.Days > 29 Or DateTime.Compare(RefreshTime.AddMinutes(-5), DateTime.Now) < 0 Then
                Await LoginMellonCustomerAsync()
            ElseIf AccessAge.TotalHours >= 8 Or DateTime.Compare(AccessTime.AddMinutes(-5), DateTime.Now) < 0 Or ForceRefresh Then
                Dim NewAccessToken As String = Await Mellon_S2S_Token(CachedConfig.Mellon.POS_TokenRefreshCustomer, Nothing)
                ' An empty reply from Mellon_S2S_Token means the refresh token did not work, so the
                ' code falls back to the full startup.
                If NewAccessToken = String.Empty Then
                    Await LoginMellonCustomerAsync()
                Else
                    ' Only the access token and its time change here; the refresh token and its
                    ' time stay as they were, so RefreshAge keeps growing until the login branch
                    ' runs.
                    CachedConfig.Mellon.POS_TokenAccessCustomer = NewAccessToken
                    CachedConfig.Mellon.POS_TokenAccessCustomerTime = Now
                    ' Saving at once means the next call measures AccessAge from the renewal and
                    ' reads the new token.
                    PersistPosConfig()
                End If
            End If
        Catch UnexpectedError As Exception
            GridHelper.ShowTimedAlert("" & UnexpectedError.Message.ToString, 10000)
        End Try
    End Function

End Module
