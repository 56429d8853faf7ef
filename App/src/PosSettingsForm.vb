' Edits the POS payment settings, which are kept as one JSON string in the registry value
' "mmTicket". On load, the JSON is deserialized into a PaymentGateway2.PosConfig, stored in
' PaymentGateway2.CachedConfig and copied into the editors. Saving builds a new config from the
' editors, takes the token timestamps from the cache, writes the JSON back and has PaymentGateway2
' reload it. The login button authenticates with the cached credentials and writes the returned
' tokens, stamped with the current time, into both the cache and the editors before persisting.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Public NotInheritable Class PosSettingsForm
    Private Sub PosSettingsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Try
                Me.LOAD_SETTINGS()
            Catch ex As Exception
                GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs in Finally, so the title and translation are applied even when loading
            ' throws. The title is the translated caption followed by the registry path.
            Me.Text = TranslationModule.Translate("Preferences") & DataAccess.RegistryPath
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LOAD_SETTINGS()
        Try
            ' A missing value reads as an empty string, which leaves the editors blank and
            ' CachedConfig unchanged.
            ConfigMemo.Text = CStr(DataAccess.SettingsKey.GetValue("mmTicket", String.Empty))
            If ConfigMemo.Text = String.Empty Then
                Exit Sub
            End If
            Dim agn = JsonConvert.DeserializeObject(Of PaymentGateway2.PosConfig)(ConfigMemo.Text)
            ' The cache is set before the editors are filled, so a failure while reading the
            ' Mellon section still leaves the new config cached.
            PaymentGateway2.CachedConfig = agn

            EndpointEdit.Text = agn.Mellon.POS_Endpoint
            UsernameEdit.Text = agn.Mellon.POS_UsernameCustomer
            PasswordEdit.Text = agn.Mellon.POS_PasswordCustomer
            TimeoutSpin.Text = CStr(agn.Mellon.POS_Timeout)
            AccessTokenEdit.Text = agn.Mellon.POS_TokenAccessCustomer
            RefreshTokenEdit.Text = agn.Mellon.POS_TokenRefreshCustomer
            AccessTimeEdit.Text = CStr(agn.Mellon.POS_TokenAccessCustomerTime)
            RefreshTimeEdit.Text = CStr(agn.Mellon.POS_TokenRefreshCustomerTime)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub SAVE_SETTINGS()
        Try
            ' A new config is built instead of editing the cache, so any field not copied below
            ' keeps the default of a fresh PosConfig.
            Dim ag3 As New PaymentGateway2.PosConfig

            ag3.Mellon.POS_Endpoint = EndpointEdit.Text
            ag3.Mellon.POS_UsernameCustomer = UsernameEdit.Text
            ag3.Mellon.POS_PasswordCustomer = PasswordEdit.Text
            ' This uses the spin's numeric Value, not its text. CInt rounds half to even, so 30.5
            ' becomes 30.
            ag3.Mellon.POS_Timeout = CInt(TimeoutSpin.Value)
            ag3.Mellon.POS_TokenAccessCustomer = AccessTokenEdit.Text
            ag3.Mellon.POS_TokenRefreshCustomer = RefreshTokenEdit.Text
            ' The timestamps are not read back from the editors, which only show them as text.
            ' They come from the cache and stay at their defaults when nothing was loaded.
            If PaymentGateway2.CachedConfig IsNot Nothing Then
                ag3.Mellon.POS_TokenAccessCustomerTime = PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime
                ag3.Mellon.POS_TokenRefreshCustomerTime = PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime
            End If

            ' The memo is refreshed so it shows exactly the JSON that is written.
            ConfigMemo.Text = JsonConvert.SerializeObject(ag3)
            DataAccess.SettingsKey.SetValue("mmTicket", ConfigMemo.Text, Microsoft.Win32.RegistryValueKind.String)
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub barButtonMenuSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' The save only goes ahead when CheckDefault returns True.
            If Not CheckDefault() Then Exit Sub
            SAVE_SETTINGS()
            ' The reload runs after the registry write, so it follows the values just saved.
            PaymentGateway2.LoadConfig()
        Catch ex As Exception

        End Try
    End Sub

    Private Function CheckDefault() As Boolean
        Dim Ritorno As Boolean
        Try


            Ritorno = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore:"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Ritorno = False
        End Try
        Return Ritorno
    End Function

    Private Sub barButtonMenuClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Sub btncambiagare_Click(sender As Object, e As EventArgs) Handles ClearEndpointButton.Click
        ' This only fills the editor with the test preset; nothing is stored until Save is
        ' clicked.
        EndpointEdit.Text = "testing.api.daypay.it/tutory"
    End Sub

    Private Sub btnIdAccount_Click(sender As Object, e As EventArgs) Handles SaveSettingsButton.Click
        ' This fills the production preset and, like the test preset, takes effect only on save.
        EndpointEdit.Text = "production.api.daypay.it/tutory"
    End Sub

    Private Async Sub btnFetchResponse_Click(sender As Object, e As EventArgs) Handles FetchResponseButton.Click
        Try
            Dim result As String = Await PaymentGateway2.ReadMemoAsync(Nothing)
            ' An empty result shows a notice and skips persisting.
            If result <> String.Empty Then
                ResponseEdit.Text = result
                PaymentGateway2.PersistPosConfig()
            Else
                GridHelper.ShowTimedAlert("Nessun risultato", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Async Sub btnIsnVar_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try

            ' The config is reloaded when the cache, its Mellon section or the endpoint is
            ' missing, so the credentials below come from stored settings, not from unsaved editor
            ' text.
            If PaymentGateway2.CachedConfig Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon Is Nothing OrElse PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            Dim ag As New PaymentGateway2.Credentials
            ag.username = PaymentGateway2.CachedConfig.Mellon.POS_UsernameCustomer
            ag.password = PaymentGateway2.CachedConfig.Mellon.POS_PasswordCustomer
            Dim query = New PaymentGateway2.PaymentResponse
            ' The awaited result replaces the pre-built PaymentResponse. A Nothing result leaves
            ' the tokens and the editors unchanged.
            query = Await PaymentGateway2.ProcessRequestAsync(ag, Nothing)

            If query IsNot Nothing Then

                ' The cache is updated before PersistPosConfig, and a later SAVE_SETTINGS copies
                ' these timestamps from the cache.
                PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer = query.access
                AccessTokenEdit.Text = query.access
                PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime = Now
                AccessTimeEdit.Text = CStr(PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime)
                PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomer = query.refresh
                RefreshTokenEdit.Text = query.refresh
                PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime = Now
                RefreshTimeEdit.Text = CStr(PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime)
                PaymentGateway2.PersistPosConfig()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Login" & ex.Message.ToString, 10000)

        End Try


    End Sub

    Private Sub KeyCombinationActivatesLabel(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The parentheses make this (F10 or T) together with Alt and Shift. For example,
        ' Alt+Shift+T reveals the hidden settings tab and token group, while Alt+T alone does
        ' nothing.
        If (e.KeyCode = Keys.F10 Or e.KeyCode = Keys.T) And e.Alt And e.Shift Then

            SettingsTab.PageVisible = True
            TokenGroup.Visible = True


        End If
    End Sub

    Private Sub ShowPasswordButton_Click(sender As Object, e As EventArgs) Handles ShowPasswordButton.Click

        AppHelper.TogglePasswordMask(PasswordEdit)
    End Sub
End Class
