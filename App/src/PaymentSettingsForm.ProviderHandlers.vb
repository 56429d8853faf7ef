' Event handlers for a payment-terminal settings form. Preset buttons fill provider fields with
' fixed values, authentication buttons fetch tokens into PaymentGateway2.CachedConfig and persist
' it, and section openers show TransactionReportForm windows owned by this form. BuildSettingsJson
' reads the ASP, Mellon, Nexi, EPay and Viva editors into a PosConfig and serializes it with
' Json.NET into MemoEdit1, copying token timestamps from the cached config because no editor feeds
' them back. Saving runs ValidateSettings, rebuilds that JSON, runs one update script through
' DataAccess2 and calls LoadSettings on success. CachedConfig is the shared state: the auth
' handlers write it and BuildSettingsJson reads it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class PaymentSettingsForm
    Inherits XtraForm

    Private _tableName As String
    Private _controlList As List(Of Control)
    ''' <summary>
    ''' Passed to DataAccess2.BuildUpdateSql along with the form when the settings are saved.
    ''' </summary>
    Private _recordId As Integer

    ''' <summary>
    ''' Builds a new PosConfig on every call, so only fields mapped here reach the JSON. Any
    ''' exception shows an alert for 10000 ms (10 seconds) and leaves MemoEdit1 with its previous
    ''' text.
    ''' </summary>
    Private Sub BuildSettingsJson()
        Try
            Dim config As PaymentGateway2.PosConfig = New PaymentGateway2.PosConfig
            config.ASP_UUID = Me.TextEdit4.Text
            config.ASP_APIToken = Me.TextEdit3.Text
            config.ASP_EndPoint = Me.TextEdit2.Text
            config.ASP_Carriers = Me.TextEdit1.Text

            config.Mellon = New PaymentGateway2.PosSettings
            config.Mellon.POS_Endpoint = Me.TextEdit11.Text
            config.Mellon.Version = Me.ComboBoxEdit1.Text
            config.Mellon.POS_UsernameCustomer = Me.TextEdit9.Text
            config.Mellon.POS_PasswordCustomer = Me.TextEdit10.Text
            ' Convert.ToInt32 on the spin editor's Decimal rounds to the nearest integer with ties
            ' going to the even number, so 30.5 becomes 30 and 31.5 becomes 32.
            config.Mellon.POS_Timeout = Convert.ToInt32(Me.SpinEdit1.Value)
            config.Mellon.POS_TokenAccessCustomer = Me.TextEdit6.Text
            config.Mellon.POS_TokenRefreshCustomer = Me.TextEdit8.Text
            If Not config.Mellon Is Nothing Then
                Try
                    ' The token times have no editor to read from, so they come from the cached
                    ' config. If that section is Nothing, the exception is swallowed and the times
                    ' keep the new object's defaults, while the rest of the JSON is still
                    ' produced.
                    config.Mellon.POS_TokenRefreshCustomerTime = PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime
                    config.Mellon.POS_TokenAccessCustomerTime = PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime
                Catch
                End Try
            End If

            ' Same mapping as Mellon, except that Version is not set for Nexi.
            config.Nexi = New PaymentGateway2.PosSettings
            config.Nexi.POS_Endpoint = Me.TextEdit45.Text
            config.Nexi.POS_UsernameCustomer = Me.TextEdit43.Text
            config.Nexi.POS_PasswordCustomer = Me.TextEdit44.Text
            config.Nexi.POS_Timeout = Convert.ToInt32(Me.SpinEdit4.Value)
            config.Nexi.POS_TokenAccessCustomer = Me.TextEdit26.Text
            config.Nexi.POS_TokenRefreshCustomer = Me.TextEdit42.Text
            If Not config.Nexi Is Nothing Then
                Try
                    config.Nexi.POS_TokenRefreshCustomerTime = PaymentGateway2.CachedConfig.Nexi.POS_TokenRefreshCustomerTime
                    config.Nexi.POS_TokenAccessCustomerTime = PaymentGateway2.CachedConfig.Nexi.POS_TokenAccessCustomerTime
                Catch
                End Try
            End If

            config.EPay = New PaymentGateway2.PosSettings
            config.EPay.POS_Endpoint = Me.TextEdit18.Text
            config.EPay.POS_UsernameCustomer = Me.TextEdit16.Text
            config.EPay.POS_PasswordCustomer = Me.TextEdit34.Text
            config.EPay.POS_Timeout = Convert.ToInt32(Me.SpinEdit2.Value)
            config.EPay.POS_TokenAccessCustomer = Me.TextEdit13.Text
            config.EPay.POS_TokenRefreshCustomer = Me.TextEdit15.Text

            If Not config.EPay Is Nothing Then
                Try
                    config.EPay.POS_TokenAccessCustomerTime = PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomerTime
                    config.EPay.POS_TokenRefreshCustomerTime = PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomerTime
                Catch
                End Try
            End If

            ' Viva uses GatewayConfig, which holds a client id and secret, two endpoints and a
            ' single access token, rather than the username/password and access/refresh token pair
            ' of the PosSettings sections.
            config.Viva = New PaymentGateway2.GatewayConfig
            config.Viva.POS_Endpoint = Me.TextEdit39.Text
            config.Viva.POS_Endpoint2 = Me.TextEdit36.Text
            config.Viva.POS_ClientId = Me.TextEdit37.Text
            config.Viva.POS_ClientSecret = Me.TextEdit38.Text
            config.Viva.POS_Timeout = Convert.ToInt32(Me.SpinEdit3.Value)
            config.Viva.POS_AccessToken = Me.TextEdit20.Text
            If Not config.Viva Is Nothing Then
                Try
                    ' Only the access token time is carried over, since Viva has no refresh token.
                    config.Viva.POS_AccessTokenTime = PaymentGateway2.CachedConfig.Viva.POS_AccessTokenTime
                Catch
                End Try
            End If

            ' OnSubmitSettingsClick calls this method again just before building its update
            ' script, so the memo always reflects the current editors at save time.
            Me.MemoEdit1.Text = JsonConvert.SerializeObject(config)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ΑΠΟΤΥΧΙΑ ΠΡΟΕΤΟΙΜΑΣΙΑΣ ΔΕΔΟΜΕΝΩΝ..." + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the next both overwrite only TextEdit2 with a fixed address. The other ASP
    ''' fields are left as they are.
    ''' </summary>
    Private Sub OnResetAspEndpoint(sender As Object, e As EventArgs)
        Me.TextEdit2.Text = "https://production.at)horization.gr/api"
    End Sub
    Private Sub OnClearAspEndpoint(sender As Object, e As EventArgs)
        Me.TextEdit2.Text = "https://api.myacsapi.gr/api"
    End Sub
    ''' <summary>
    ''' Overwrites the Mellon endpoint, user and password with presets. Timeout, version and tokens
    ''' are unchanged.
    ''' </summary>
    Private Sub OnResetMellonDefaults(sender As Object, e As EventArgs)
        Me.TextEdit11.Text = "https://live.andromeda.in.gr:443/v8/api/PaymentRequest"
        Me.TextEdit9.Text = "mellonuser"
        Me.TextEdit10.Text = "<MELLON_PASSWORD>"
    End Sub
    ''' <summary>
    ''' Lets the user pick an ECR type from a grid and sets the Mellon endpoint from it. The
    ''' credentials are filled before the grid opens and again after a selection, so they change
    ''' even if the dialog is cancelled.
    ''' </summary>
    Private Sub OnShowReportDialog(sender As Object, e As EventArgs)
        Try
            Me.TextEdit9.Text = "posuser"
            Me.TextEdit10.Text = "<POS_PASSWORD>"
            Dim rows As List(Of PaymentGateway2.GridRow) = New List(Of PaymentGateway2.GridRow)
            ' Each GridRow pairs a display text from CallerVerifier.GetString2 with a Mellon
            ' setting path. BuildGridTable turns the six rows into a DataTable whose key column is
            ' "ECR".
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144101506), ._referenceTwo = "Mellon.POS_Endpoint"})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144118448), ._referenceTwo = "Mellon.POS_UsernameCustomer"})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144116718), ._referenceTwo = "Mellon.POS_PasswordCustomer"})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033896), ._referenceTwo = "Mellon.POS_Timeout"})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144110061), ._referenceTwo = "Mellon.Version"})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033944), ._referenceTwo = "Mellon.POS_TeamMID"})
            Dim xx As DataTable = PaymentGateway2.BuildGridTable(rows, "ECR", CallerVerifier.GetString2(-1143535625), CallerVerifier.GetString2(-1144204538))
            ' When no table is produced, an error alert shows for 5000 ms and the handler exits,
            ' with the credential fields already overwritten above.
            If xx Is Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143535677), 5000) : Exit Sub
            Dim form As RecordBrowserForm
            form = New RecordBrowserForm(xx, 1024, 728, CallerVerifier.GetString2(-1142125585), Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(form)
            ' ShowDialog blocks until the browser closes. AddOwnedForm keeps the browser tied to
            ' this form while it is open.
            form.ShowDialog()
            If FormLauncher.CurrentRow IsNot Nothing Then
                ' The value in the "ECR" column is converted to Integer for GetLabelForCode. For
                ' example, a row with 3 gives the port-8089 v8 address.
                Me.TextEdit11.Text = GetLabelForCode(FormLauncher.CurrentRow("ECR"))
                Me.TextEdit9.Text = "posuser"
                Me.TextEdit10.Text = "<POS_PASSWORD>"
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143535725) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Maps an ECR code to a Mellon endpoint. Code 4, code 10 and any code not listed all return
    ''' the same live v8 address, so an unknown code falls back to it instead of failing.
    ''' </summary>
    Private Function GetLabelForCode(code As Integer) As String
        Select Case code
            Case 1
                Return "https://andromeda.in.gr:8089/v7/api/PaymentRequest"
            Case 2
                Return "https://live.andromeda.in.gr:443/v7/api/PaymentRequest"
            Case 3
                Return "https://andromeda.in.gr:8089/v8/api/PaymentRequest"
            Case 4
                Return "https://live.andromeda.in.gr:443/v8/api/PaymentRequest"
            Case 5
                Return "http://private.andromeda.in.gr:8090/v7/api/PaymentRequest"
            Case 10
                Return "https://live.andromeda.in.gr:443/v8/api/PaymentRequest"
            Case Else
                Return "https://live.andromeda.in.gr:443/v8/api/PaymentRequest"
        End Select
    End Function
    ''' <summary>
    ''' Opens section 1 unless ActivateOwnedForm reports that it activated an existing owned form
    ''' for the given key. The section 4, 5 and 6 openers below differ only in the first constructor
    ''' argument and pass the same key. Errors are swallowed, so a failure shows nothing.
    ''' </summary>
    Private Sub OnOpenSectionOne(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) Then
                Dim Frm As TransactionReportForm
                Frm = New TransactionReportForm(1, 0)
                Me.AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' This preset and the next one set the same three EPay fields but use different endpoint and
    ''' password values.
    ''' </summary>
    Private Sub OnResetEPayDefaults(sender As Object, e As EventArgs)
        Me.TextEdit18.Text = "https://deltamellon.asdpos.gr/api/V1"
        Me.TextEdit16.Text = "epayuser"
        Me.TextEdit34.Text = "<EPAY_PASSWORD_1>"
    End Sub
    Private Sub OnClearEPayCredentials(sender As Object, e As EventArgs)
        Me.TextEdit18.Text = "http://internal-gateway.example/api/V1"
        Me.TextEdit16.Text = "epayuser"
        Me.TextEdit34.Text = "<EPAY_PASSWORD_2>"
    End Sub
    ''' <summary>
    ''' Tokens are requested with the username and password from CachedConfig.EPay, not from the
    ''' EPay text boxes, so unsaved edits there are not used. As an Async Sub on the UI thread, the
    ''' code after Await resumes on that thread and is still covered by this Try.
    ''' </summary>
    Private Async Sub OnEPayAuthClick(sender As Object, e As EventArgs)
        Try
            ' LoadConfig runs only while the cached EPay endpoint is Nothing, so a config that was
            ' loaded once is reused.
            If PaymentGateway2.CachedConfig.EPay.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            Dim credentials As PaymentGateway2.Credentials = New PaymentGateway2.Credentials
            credentials.username = PaymentGateway2.CachedConfig.EPay.POS_UsernameCustomer
            credentials.password = PaymentGateway2.CachedConfig.EPay.POS_PasswordCustomer
            Dim loresp As PaymentGateway2.PaymentResponse = New PaymentGateway2.PaymentResponse
            ' A Nothing response changes nothing and shows no message.
            loresp = Await PaymentGateway2.ProcessRequestByKeyAsync(credentials, Nothing)
            If Not loresp Is Nothing Then
                PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomer = loresp.access
                Me.TextEdit13.Text = loresp.access
                ' Both token times are set to Now. Assigning a Date to Text relies on implicit
                ' conversion in the current culture.
                PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomerTime = Now
                Me.TextEdit12.Text = PaymentGateway2.CachedConfig.EPay.POS_TokenAccessCustomerTime
                PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomer = loresp.refresh
                Me.TextEdit15.Text = loresp.refresh
                PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomerTime = Now
                Me.TextEdit14.Text = PaymentGateway2.CachedConfig.EPay.POS_TokenRefreshCustomerTime
                ' PersistPosConfig is called only after both tokens and both times are in the
                ' cache.
                PaymentGateway2.PersistPosConfig()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ΑΠΟΤΥΧΙΑ ΠΡΟΕΤΟΙΜΑΣΙΑΣ ΔΕΔΟΜΕΝΩΝ..." + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Synchronous version of the token flow for Viva. A Nothing token response shows an alert and
    ''' exits before anything in the cache is changed.
    ''' </summary>
    Private Sub OnVivaAuthenticateClick(sender As Object, e As EventArgs)
        Try
            If PaymentGateway2.CachedConfig.Viva Is Nothing Then PaymentGateway2.LoadConfig()
            Dim resp As BootstrapHelper.VivaToken = BootstrapHelper.RequestVivaToken(Nothing)
            If Not resp Is Nothing Then
                PaymentGateway2.CachedConfig.Viva.POS_AccessToken = resp.access_token
                PaymentGateway2.CachedConfig.Viva.POS_AccessTokenTime = Now
                Me.TextEdit20.Text = resp.access_token
                ' TextEdit35 shows the access token time that was just stored in the cache.
                Me.TextEdit35.Text = PaymentGateway2.CachedConfig.Viva.POS_AccessTokenTime
                PaymentGateway2.PersistPosConfig()
            Else
                GridHelper.ShowTimedAlert("ΜΗ ΑΠΟΔΟΧΗ API LINK1 - ΛΑΘΟΣ ΣΤΟΙΧΕΙΑ..", 10000)
                Exit Sub
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ΑΠΟΤΥΧΙΑ ΠΡΟΕΤΟΙΜΑΣΙΑΣ ΔΕΔΟΜΕΝΩΝ..." + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Sets both Viva endpoints plus the client id and secret.
    ''' </summary>
    Private Sub OnResetVivaDefaults(sender As Object, e As EventArgs)
        Me.TextEdit39.Text = "https://api.vivapayments.com/api/orders"
        Me.TextEdit36.Text = "https://api-demo.vivapayments.com/api/transactions/"
        Me.TextEdit37.Text = "<VIVA_CLIENT_ID>"
        Me.TextEdit38.Text = "<VIVA_CLIENT_SECRET>"
    End Sub
    ''' <summary>
    ''' Sets only the two Viva endpoints and leaves the client id and secret as they are.
    ''' </summary>
    Private Sub OnClearVivaCredentials(sender As Object, e As EventArgs)
        Me.TextEdit39.Text = "https://api.vivapayments.com/api/orders"
        Me.TextEdit36.Text = "https://api.vivapayments.com/api/transactions/"
    End Sub
    Private Sub OnOpenSectionFour(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) Then
                Dim Frm As TransactionReportForm
                Frm = New TransactionReportForm(4, 0)
                Me.AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub OnOpenSectionFive(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) Then
                Dim Frm As TransactionReportForm
                Frm = New TransactionReportForm(5, 0)
                Me.AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the mask on the client id editor alone. Alt+Shift+P in OnShortcutKeyDown toggles it
    ''' again along with the other credential fields.
    ''' </summary>
    Private Sub OnSelectVivaClientId(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(Me.TextEdit37)
    End Sub
    Private Sub OnSelectVivaClientSecret(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(Me.TextEdit38)
    End Sub
    ''' <summary>
    ''' Same flow as OnEPayAuthClick, but it uses the Nexi credentials, calls
    ''' ProcessRequestByIdAsync, and writes results to the Nexi token and time editors.
    ''' </summary>
    Private Async Sub OnNexiAuthClick(sender As Object, e As EventArgs)
        Try
            If PaymentGateway2.CachedConfig.Nexi.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            Dim credentials As PaymentGateway2.Credentials = New PaymentGateway2.Credentials
            credentials.username = PaymentGateway2.CachedConfig.Nexi.POS_UsernameCustomer
            credentials.password = PaymentGateway2.CachedConfig.Nexi.POS_PasswordCustomer
            Dim loresp As PaymentGateway2.PaymentResponse = New PaymentGateway2.PaymentResponse
            loresp = Await PaymentGateway2.ProcessRequestByIdAsync(credentials, Nothing)
            If Not loresp Is Nothing Then
                PaymentGateway2.CachedConfig.Nexi.POS_TokenAccessCustomer = loresp.access
                Me.TextEdit26.Text = loresp.access
                PaymentGateway2.CachedConfig.Nexi.POS_TokenAccessCustomerTime = Now
                Me.TextEdit40.Text = PaymentGateway2.CachedConfig.Nexi.POS_TokenAccessCustomerTime
                PaymentGateway2.CachedConfig.Nexi.POS_TokenRefreshCustomer = loresp.refresh
                Me.TextEdit42.Text = loresp.refresh
                PaymentGateway2.CachedConfig.Nexi.POS_TokenRefreshCustomerTime = Now
                Me.TextEdit41.Text = PaymentGateway2.CachedConfig.Nexi.POS_TokenRefreshCustomerTime
                PaymentGateway2.PersistPosConfig()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ΑΠΟΤΥΧΙΑ ΠΡΟΕΤΟΙΜΑΣΙΑΣ ΔΕΔΟΜΕΝΩΝ..." + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' This preset and the next one share the user and password and differ only in the Nexi
    ''' endpoint.
    ''' </summary>
    Private Sub OnResetNexiDefaults(sender As Object, e As EventArgs)
        Me.TextEdit45.Text = "https://api.nexigroup.com/v1"
        Me.TextEdit43.Text = "nexiuser"
        Me.TextEdit44.Text = "<NEXI_PASSWORD>"
    End Sub
    Private Sub OnClearNexiCredentials(sender As Object, e As EventArgs)
        Me.TextEdit45.Text = "https://ecpsta-api.ecommerce.ubiquity.nexi.it/v1"
        Me.TextEdit43.Text = "nexiuser"
        Me.TextEdit44.Text = "<NEXI_PASSWORD>"
    End Sub
    Private Sub OnOpenSectionSix(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) Then
                Dim Frm As TransactionReportForm
                Frm = New TransactionReportForm(6, 0)
                Me.AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stops when ValidateSettings fails. Otherwise it regenerates the JSON, runs one update
    ''' script, and reloads the form only when the runner returns True.
    ''' </summary>
    Private Sub OnSubmitSettingsClick(sender As Object, e As ItemClickEventArgs)
        Try
            If ValidateSettings() = False Then Exit Sub
            Dim listx As List(Of String) = New List(Of String)
            ' Captured before BuildSettingsJson rewrites the memo, so ReferenceNumber holds the
            ' JSON as it stood before this save.
            FormLauncher.ReferenceNumber = Me.MemoEdit1.Text
            BuildSettingsJson()
            ' The runner takes a list of scripts, so the single update statement is wrapped in
            ' one.
            listx.Add(DataAccess2.BuildUpdateSql(Me, _configValue, _pendingKey, _reportSource, _controls, _recordId, Nothing, Nothing, String.Empty, False, String.Empty))
            Dim xx As Boolean = DataAccess2.RunScriptsWithProgressAndSql(Me, listx, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty)
            If xx = True Then
                LoadSettings()
                ' GetValue defaults to False when the value is absent. The notice appears only
                ' when the stored value equals 1.
                If DataAccess.SettingsKey.GetValue("QAAAACS_HelpBarcodeClosing", False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
            Else
                ' Any failed run, with no exception thrown, ends here with a translated message
                ' shown for 10000 ms.
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Σφάλμα Αποθήκευσης Δεδομένων!!!"), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Hidden shortcuts for the advanced parts of the form. Errors are swallowed.
    ''' </summary>
    Private Sub OnShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Alt+Shift+F10 or Alt+Shift+T reveals the second tab, the extra group panels and the
            ' JSON memo. Nothing in this handler hides them again.
            If (e.KeyCode = Keys.F10 Or e.KeyCode = Keys.T) And e.Alt = True And e.Shift = True Then
                Me.XtraTabPage2.PageVisible = True
                Me.GroupControl2.Visible = True
                Me.AdvancedGroupControl.Visible = True
                Me.GroupControl4.Visible = True
                Me.SettingsJsonLabel.Visible = True
                Me.MemoEdit1.Visible = True
            Else
                ' Alt+Shift+P toggles the mask on all eight credential editors. Each one flips on
                ' its own, so an editor already toggled through a Viva field handler ends up
                ' opposite to the rest.
                If (e.KeyCode = Keys.P) And e.Alt = True And e.Shift = True Then
                    AppHelper.TogglePasswordMask(Me.TextEdit9)
                    AppHelper.TogglePasswordMask(Me.TextEdit10)
                    AppHelper.TogglePasswordMask(Me.TextEdit43)
                    AppHelper.TogglePasswordMask(Me.TextEdit44)
                    AppHelper.TogglePasswordMask(Me.TextEdit16)
                    AppHelper.TogglePasswordMask(Me.TextEdit34)
                    AppHelper.TogglePasswordMask(Me.TextEdit37)
                    AppHelper.TogglePasswordMask(Me.TextEdit38)
                End If
            End If
        Catch
        End Try
    End Sub

End Class
