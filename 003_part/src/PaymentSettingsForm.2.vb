Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GetTextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetGroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetTextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetGroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetSimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetSimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit

    Private Sub PaymentSettingsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The form closes unless IsFeatureAllowed returns exactly True. Not binds after =, so
            ' this reads Not (result = True).
            If Not MainMenuHelper.IsFeatureAllowed(237, "$ICS_POSDevices") = True Then
                XtraMessageBox.Show(TranslationModule.Translate("You do not have access to the selected form ") & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            _reportSource = DataAccess2.GetTableSchema(_deviceKey)
            ' Without key columns there is nothing to build the key filter from, so loading stops
            ' here and the form closes.
            If Me._reportSource.KeyColumns Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No settings related to this device are found!"), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            _pendingKey = CallerVerifier.GetString2(-1144101327)
            ' The version items are added before LoadSettings sets cboVersion.Text.
            FillVersionItems()
            _formControls = GridHelper.CollectFormControls(Me, _reportSource)
            ' A device-specific value is tried first. If the scalar lookup on it returns 0, a
            ' fixed value is used instead.
            DataAccess.BaseUrl = "MPL|" & _deviceKey
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1144326012)
            End If

            _loadMode = 1
            _keyFilter = SqlClauseBuilder.BuildArrayValueList(_deviceKey, _reportSource.KeyColumns, True)
            ' This holds one blank string per collected control, so the values line up index by
            ' index with _formControls.
            _controlValues = DataAccess.CreateBlankStrings(_formControls.Count)
            DataAccess2.FillControlsFromReader(_controlValues, _keyFilter, _pendingKey, _loadMode, String.Empty, 10, Nothing)
            ' _isLoading is True only while stored values and parsed settings are written into the
            ' controls.
            _isLoading = True
            ' LoadSettings parses txtSettings.Text, so the stored control values must be written
            ' into the form before it runs.
            GridHelper.FillControlValues(0, Me, _formControls, _controlValues)
            LoadSettings()
            _isLoading = False

        Catch ex As Exception
            ' A failure here shows the message but leaves the form open.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs on every path, including after Close and Exit Sub in the checks above.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Items are appended, not replaced, so a second call would list each version twice. Only Load
    ''' calls it.
    ''' </summary>
    Private Sub FillVersionItems()
        Try
            GetComboBoxEdit1.Properties.Items.Add("Nexi (N)")
            GetComboBoxEdit1.Properties.Items.Add("Nexi (NS)")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Combobox Description Error! " & ex.Message.ToString(), 10000)
        End Try

    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub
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

    ''' <summary>
    ''' This fills each provider's fields from the JSON settings. A provider section that is Nothing
    ''' is skipped, so its fields keep whatever they already held.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ' If the text does not parse, the next line throws and the catch below shows an alert.
            ' Fields filled before the failure keep their new values.
            Dim settings = JsonConvert.DeserializeObject(Of PaymentGateway2.PosConfig)(Me.txtSettings.Text, ApiClient.JsonSettings)
            ' Settings is published before any field is filled, so it holds the parsed
            ' configuration even when a later assignment throws.
            PaymentGateway2.Settings = settings
            Me.TxtAspId.Text = settings.ASP_UUID
            Me.TxtAspToken.Text = settings.ASP_APIToken
            Me.TxtAspEndpoint.Text = settings.ASP_EndPoint
            Me.TxtCarrier.Text = settings.ASP_Carriers

            ' Mellon's version is written to the same combo whose items are the Nexi entries.
            If Not settings.Mellon Is Nothing Then
                '' Mellon
                Me.txtAnteipairos.Text = settings.Mellon.POS_Endpoint
                Me.GetComboBoxEdit1.Text = settings.Mellon.Version

                Me.UsernameCustomerEpay.Text = settings.Mellon.POS_UsernameCustomer
                Me.PasswordCustomerEpay.Text = settings.Mellon.POS_PasswordCustomer
                Me.TimeOutMellon.Value = settings.Mellon.POS_Timeout
                Me.TokenAccessCustomerEpay.Text = settings.Mellon.POS_TokenAccessCustomer
                Me.TokenRefreshCustomerEpay.Text = settings.Mellon.POS_TokenRefreshCustomer
                Me.timeEnd.Text = settings.Mellon.POS_TokenAccessCustomerTime
                Me.timeEnd1.Text = settings.Mellon.POS_TokenRefreshCustomerTime

            End If

            '' Nexi
            If Not settings.Nexi Is Nothing Then
                Me.GetTextEdit14.Text = settings.Nexi.POS_Endpoint
                Me.GetTextEdit12.Text = settings.Nexi.POS_UsernameCustomer
                Me.GetTextEdit13.Text = settings.Nexi.POS_PasswordCustomer
                Me.GetSpinEdit2.Value = settings.Nexi.POS_Timeout
                Me.GetTextEdit10.Text = settings.Nexi.POS_TokenAccessCustomer
                Me.GetTextEdit11.Text = settings.Nexi.POS_TokenRefreshCustomer
                Me.GetTextEdit9.Text = settings.Nexi.POS_TokenAccessCustomerTime
                Me._ninthTabTextBox3.Text = settings.Nexi.POS_TokenRefreshCustomerTime

            End If

            '' Epay
            If Not settings.EPay Is Nothing Then
                Me.txtAnteipairos2.Text = settings.EPay.POS_Endpoint
                Me.txtusername2.Text = settings.EPay.POS_UsernameCustomer
                Me.PasswordEpay.Text = settings.EPay.POS_PasswordCustomer
                Me.TimeOutEpay.Value = settings.EPay.POS_Timeout
                Me.TokenAccessEpay.Text = settings.EPay.POS_TokenAccessCustomer
                Me.TokenRefreshEpay.Text = settings.EPay.POS_TokenRefreshCustomer
                Me.labTime1.Text = settings.EPay.POS_TokenAccessCustomerTime
                Me.labTime2.Text = settings.EPay.POS_TokenRefreshCustomerTime
            End If


            '' Viva
            If Not settings.Viva Is Nothing Then
                ' Viva has two endpoints, and the second goes to the merchant field. It uses a
                ' client id and secret with a single access token and no refresh token.
                Me.GetTextEdit16.Text = settings.Viva.POS_Endpoint
                Me.GetTextEdit8.Text = settings.Viva.POS_Endpoint2
                Me.GetTextEdit5.Text = settings.Viva.POS_ClientId
                Me.GetTextEdit15.Text = settings.Viva.POS_ClientSecret
                Me.GetSpinEdit1.Value = settings.Viva.POS_Timeout
                Me.GetTextEdit7.Text = settings.Viva.POS_AccessToken
                Me.GetTextEdit6.Text = settings.Viva.POS_AccessTokenTime
            End If


        Catch ex As Exception
            ' Any failure while filling fields ends up here. The form stays open with the fields
            ' filled up to that point.
            GridHelper.ShowTimedAlert("Settings Read Error! " & ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
