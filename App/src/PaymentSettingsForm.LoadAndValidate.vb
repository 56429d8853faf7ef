' When the form loads, it checks the user's access and loads the device's settings row into the
' form's collected controls. It then parses the JSON text in MemoEdit1 into a PosConfig and copies
' each provider section's fields into that section's editors. Order matters: the version items are
' added before any values are filled in, and LoadSettings runs last because it reads
' MemoEdit1.Text after the generic fill. The parsed PosConfig is also stored in the shared
' PaymentGateway2.Settings, so other code sees it as soon as it is read.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnVivaAuthenticate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSelectVivaClientId As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerNexi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnNexiAuth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UPasswordNexi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnOpenSectionSix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClearNexiCredentials As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnResetNexiDefaults As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl

    Private Sub PaymentSettingsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' If access is denied, the message is shown and the form closes. Exit Sub skips every
            ' remaining step, but the Finally block still translates the form.
            If Not MainMenuHelper.IsFeatureAllowed(237, "$ICS_POSDevices") = True Then
                XtraMessageBox.Show(TranslationModule.Translate("You do not have access to the selected form ") & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            _reportSource = DataAccess2.GetTableSchema(_configValue)
            ' A schema with no key columns means no stored settings exist for this device. Nothing
            ' can be filled in, so the form closes.
            If Me._reportSource.KeyColumns Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No settings related to this device are found!"), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            _pendingKey = CallerVerifier.GetString2(-1144101327)
            FillVersionItems()
            _controls = GridHelper.CollectFormControls(Me, _reportSource)
            ' The value is composed from _configValue, so a value of X gives "MPL|X". If the
            ' scalar query on it returns 0, a fixed value replaces it.
            DataAccess.BaseUrl = "MPL|" & _configValue
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1144326012)
            End If

            _recordId = 1
            ' The key value list is built from _configValue and the schema's key columns. It is
            ' then used with _recordId to read the row into _names.
            _currentCode = SqlClauseBuilder.BuildArrayValueList(_configValue, _reportSource.KeyColumns, True)
            ' This holds one blank string per collected control, so the values line up index by
            ' index with _controls.
            _names = DataAccess.CreateBlankStrings(_controls.Count)
            DataAccess2.FillControlsFromReader(_names, _currentCode, _pendingKey, _recordId, String.Empty, 10, Nothing)
            ' _isLoading stays True while the controls and the provider editors are filled, and
            ' goes back to False only after LoadSettings returns.
            _isLoading = True
            ' This pushes the values read into _names onto the collected controls, matching them
            ' by index. LoadSettings depends on this having already happened.
            GridHelper.FillControlValues(0, Me, _controls, _names)
            LoadSettings()
            _isLoading = False

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Two fixed entries are appended to the version list. This runs before LoadSettings sets
    ''' ComboBoxEdit1.Text, so a stored version can show as a listed item. Each call appends the
    ''' entries again.
    ''' </summary>
    Private Sub FillVersionItems()
        Try
            ComboBoxEdit1.Properties.Items.Add("Nexi (N)")
            ComboBoxEdit1.Properties.Items.Add("Nexi (NS)")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Combobox Description Error! " & ex.Message.ToString(), 10000)
        End Try

    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True when the Try body completes. Any exception is shown to the user and makes it
    ''' return False.
    ''' </summary>
    Private Function ValidateSettings() As Boolean
        Dim result As Boolean
        Try


            result = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = False
        End Try

        Return result
    End Function

    Private Sub LoadSettings()
        Try
            ' The deserializer uses the shared ApiClient.JsonSettings. Malformed JSON throws here,
            ' so the catch shows an alert and no editor is changed.
            Dim settings = JsonConvert.DeserializeObject(Of PaymentGateway2.PosConfig)(Me.MemoEdit1.Text, ApiClient.JsonSettings)
            ' The shared settings are assigned before any editor is filled. A failure on a later
            ' line therefore still leaves them updated.
            PaymentGateway2.Settings = settings
            Me.TextEdit4.Text = settings.ASP_UUID
            Me.TextEdit3.Text = settings.ASP_APIToken
            Me.TextEdit2.Text = settings.ASP_EndPoint
            Me.TextEdit1.Text = settings.ASP_Carriers

            ' Each provider section is optional in the JSON. When a section is missing, its
            ' editors keep whatever the earlier fill put there.
            If Not settings.Mellon Is Nothing Then
                '' Mellon
                Me.TextEdit11.Text = settings.Mellon.POS_Endpoint
                Me.ComboBoxEdit1.Text = settings.Mellon.Version

                Me.TextEdit9.Text = settings.Mellon.POS_UsernameCustomer
                Me.TextEdit10.Text = settings.Mellon.POS_PasswordCustomer
                ' The timeout is assigned to the spin editor's Decimal Value, so it goes through
                ' an implicit numeric conversion.
                Me.SpinEdit1.Value = settings.Mellon.POS_Timeout
                Me.TextEdit6.Text = settings.Mellon.POS_TokenAccessCustomer
                Me.TextEdit8.Text = settings.Mellon.POS_TokenRefreshCustomer
                Me.TextEdit5.Text = settings.Mellon.POS_TokenAccessCustomerTime
                Me.TextEdit7.Text = settings.Mellon.POS_TokenRefreshCustomerTime

            End If

            '' Nexi
            If Not settings.Nexi Is Nothing Then
                Me.TextEdit45.Text = settings.Nexi.POS_Endpoint
                Me.TextEdit43.Text = settings.Nexi.POS_UsernameCustomer
                Me.TextEdit44.Text = settings.Nexi.POS_PasswordCustomer
                Me.SpinEdit4.Value = settings.Nexi.POS_Timeout
                Me.TextEdit26.Text = settings.Nexi.POS_TokenAccessCustomer
                Me.TextEdit42.Text = settings.Nexi.POS_TokenRefreshCustomer
                Me.TextEdit40.Text = settings.Nexi.POS_TokenAccessCustomerTime
                Me.TextEdit41.Text = settings.Nexi.POS_TokenRefreshCustomerTime

            End If

            '' Epay
            If Not settings.EPay Is Nothing Then
                Me.TextEdit18.Text = settings.EPay.POS_Endpoint
                Me.TextEdit16.Text = settings.EPay.POS_UsernameCustomer
                Me.TextEdit34.Text = settings.EPay.POS_PasswordCustomer
                Me.SpinEdit2.Value = settings.EPay.POS_Timeout
                Me.TextEdit13.Text = settings.EPay.POS_TokenAccessCustomer
                Me.TextEdit15.Text = settings.EPay.POS_TokenRefreshCustomer
                Me.TextEdit12.Text = settings.EPay.POS_TokenAccessCustomerTime
                Me.TextEdit14.Text = settings.EPay.POS_TokenRefreshCustomerTime
            End If


            '' Viva
            If Not settings.Viva Is Nothing Then
                ' This section stores two endpoints and a client id and secret instead of a
                ' username and password. It also keeps one access token and its time, with no
                ' refresh token.
                Me.TextEdit39.Text = settings.Viva.POS_Endpoint
                Me.TextEdit36.Text = settings.Viva.POS_Endpoint2
                Me.TextEdit37.Text = settings.Viva.POS_ClientId
                Me.TextEdit38.Text = settings.Viva.POS_ClientSecret
                Me.SpinEdit3.Value = settings.Viva.POS_Timeout
                Me.TextEdit20.Text = settings.Viva.POS_AccessToken
                Me.TextEdit35.Text = settings.Viva.POS_AccessTokenTime
            End If


        Catch ex As Exception
            ' Any exception stops the remaining assignments, so editors filled before the failing
            ' line keep their new values.
            GridHelper.ShowTimedAlert("Settings Read Error! " & ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
