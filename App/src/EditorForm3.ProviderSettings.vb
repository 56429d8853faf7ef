' Moves provider connection settings and default options between two JSON memos and the form's
' editors. LoadProviderSettings and LoadDefaultSettings deserialize Memo12 into
' InvoiceModels.ConnectionSettings and Memo42 into InvoiceModels.Settings2, then copy the fields
' into controls. The Save methods rebuild both objects from the controls, write the JSON back to
' the memos, and copy it into FormLauncher.DocumentType and FormLauncher.PostingGroup.
' RunSubmission chains these: it validates, saves and reloads both groups through InvoiceModels,
' then writes the record with a generated update script. Other handlers fill editor groups with
' preset strings, toggle password masking, log in to populate token fields, and open child forms.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json

Partial Public NotInheritable Class EditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' A failure while parsing or assigning stops the copy at that field, so later controls keep
    ''' their previous values, and a 10-second alert shows the exception message. If deserialization
    ''' yields Nothing, the first property access throws and ends in the same alert.
    ''' </summary>
    Private Sub LoadProviderSettings()
        Try
            Dim settings As InvoiceModels.ConnectionSettings = JsonConvert.DeserializeObject(Of InvoiceModels.ConnectionSettings)(Memo12.Text)
            TextBox13.Text = settings.Ylida_Username
            TextBox21.Text = settings.Ylida_Password
            TextBox19.Text = settings.Ylida_URLInvoice
            TextBox17.Text = settings.Ylida_URLInvoiceUpload
            TextBox15.Text = settings.Ylida_URLInvoiceStatus
            CodeText.Text = settings.Ylida_URLsign
            TextBox72.Text = settings.ESKAP_Username
            TextBox70.Text = settings.ESKAP_Password
            TextBox58.Text = settings.ESKAP_Token
            TextBox56.Text = settings.ESKAP_customers_id
            TextBox52.Text = settings.ESKAP_recipient_email
            TextBox68.Text = settings.ESKAP_FetchCustomerInfo
            TextBox66.Text = settings.ESKAP_One_Call_Send
            SendMyDataXmlText.Text = settings.ESKAP_Send_MyDataXML
            TextBox54.Text = settings.ESKAP_Invoice_Upload
            NameText.Text = settings.ESKAP_createSignature
            ExtraText.Text = settings.ESKAP_JsonEndPoint
            ' This inner Try lets a failed assignment of the amount leave the editor unchanged
            ' while the remaining token and account fields still load.
            Try
                PaymentCheckAmountEdit.EditValue = settings.ESKAP_PliromesCheckPoso
            Catch ex As Exception
            End Try
            ParochosUserText.Text = settings.Parochos_Username
            EmailText.Text = settings.Parochos_Password
            CityText.Text = settings.Parochos_Key
            PhoneText.Text = settings.Parochos_URL_Account
            AddressText.Text = settings.Parochos_URL_Api
            CountryText.Text = settings.Parochos_TokenAccess
            NotesText.Text = settings.Parochos_TokenRefresh
            ' CStr formats the times with the current culture. SaveProviderSettings parses them
            ' back with CDate, so the round trip relies on the same culture settings.
            ZipText.Text = CStr(settings.Parochos_TokenAccessTime)
            StateText.Text = CStr(settings.Parochos_TokenRefreshTime)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh object instead of updating the loaded one. Any ConnectionSettings property
    ''' not assigned below is written to the JSON with its constructor default.
    ''' </summary>
    Private Sub SaveProviderSettings()
        Try
            Dim settings As New InvoiceModels.ConnectionSettings()
            settings.Ylida_Username = TextBox13.Text
            settings.Ylida_Password = TextBox21.Text
            settings.Ylida_URLInvoice = TextBox19.Text
            settings.Ylida_URLInvoiceUpload = TextBox17.Text
            settings.Ylida_URLInvoiceStatus = TextBox15.Text
            settings.Ylida_URLsign = CodeText.Text
            settings.ESKAP_Username = TextBox72.Text
            settings.ESKAP_Password = TextBox70.Text
            settings.ESKAP_Token = TextBox58.Text
            settings.ESKAP_customers_id = TextBox56.Text
            settings.ESKAP_recipient_email = TextBox52.Text
            settings.ESKAP_FetchCustomerInfo = TextBox68.Text
            settings.ESKAP_One_Call_Send = TextBox66.Text
            settings.ESKAP_Send_MyDataXML = SendMyDataXmlText.Text
            settings.ESKAP_Invoice_Upload = TextBox54.Text
            settings.ESKAP_createSignature = NameText.Text
            settings.ESKAP_JsonEndPoint = ExtraText.Text
            ' A non-numeric EditValue makes CInt throw, and the property keeps its default. CInt
            ' rounds to even, so 2.5 becomes 2 and 3.5 becomes 4.
            Try
                settings.ESKAP_PliromesCheckPoso = CInt(PaymentCheckAmountEdit.EditValue)
            Catch ex As Exception
            End Try
            settings.Parochos_Username = ParochosUserText.Text
            settings.Parochos_Password = EmailText.Text
            settings.Parochos_Key = CityText.Text
            settings.Parochos_URL_Account = PhoneText.Text
            settings.Parochos_URL_Api = AddressText.Text
            settings.Parochos_TokenAccess = CountryText.Text
            settings.Parochos_TokenRefresh = NotesText.Text
            ' Both dates share one Try. If ZipText fails to parse, neither time is set; if only
            ' StateText fails, the access time is already assigned.
            Try
                settings.Parochos_TokenAccessTime = CDate(ZipText.Text)
                settings.Parochos_TokenRefreshTime = CDate(StateText.Text)
            Catch ex As Exception
            End Try
            ' The JSON goes back into the memo and also into FormLauncher.DocumentType, which
            ' RunSubmission hands to InvoiceModels.LoadSettings right after this call.
            Memo12.Text = JsonConvert.SerializeObject(settings)
            FormLauncher.DocumentType = Memo12.Text
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as LoadProviderSettings for Memo42. An exception on any field skips
    ''' the fields after it.
    ''' </summary>
    Private Sub LoadDefaultSettings()
        Try
            Dim settings As InvoiceModels.Settings2 = JsonConvert.DeserializeObject(Of InvoiceModels.Settings2)(Memo42.Text)
            LookUpBox32.EditValue = settings.AD_FPA_EKTOS_Id_Default
            CheckBox36.Checked = settings.AD_ZeroNetValueNoSent
            CheckBox38.Checked = settings.AD_GroupingDetails
            CommentsSendCheck.Checked = settings.AD_CommentsSend
            CheckBox30.Checked = settings.AD_AutoFilterLinks
            DaysBeforeEdit.EditValue = settings.AD_DaysBefore
            DclUrlText.Text = settings.URL_DCL
            VehicleNumberCombo.Text = settings.VehicleNumber
            TypeLookUp.EditValue = settings.DCL_TypeCompany
            SearchText.Text = settings.DCL_FIMNumber
            ItemLookUp.EditValue = settings.DCL_PelatisDefault
            FilterText.Text = settings.URL_transfer
            ActiveCheck.Checked = settings.AD_ExportXML
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Also builds a new object, so unmapped Settings2 properties are reset to their defaults. If
    ''' an exception occurs, Memo42 and FormLauncher.PostingGroup stay unchanged.
    ''' </summary>
    Private Sub SaveDefaultSettings()
        Try
            Dim settings As New InvoiceModels.Settings2()
            ' The lookup value is copied only when the validation helper returns True; otherwise
            ' the nullable property keeps its default. DirectCast succeeds only for a boxed
            ' Integer or Nothing, and any other type aborts the whole save.
            If GridHelper.ValidateLookUpEdit(LookUpBox32, String.Empty, False, False) Then settings.AD_FPA_EKTOS_Id_Default = DirectCast(LookUpBox32.EditValue, Integer?)
            settings.AD_ZeroNetValueNoSent = CheckBox36.Checked
            settings.AD_GroupingDetails = CheckBox38.Checked
            settings.AD_CommentsSend = CommentsSendCheck.Checked
            settings.AD_AutoFilterLinks = CheckBox30.Checked
            ' This conversion is not guarded separately, so a non-numeric value here aborts the
            ' save before the serialization below runs.
            settings.AD_DaysBefore = CInt(DaysBeforeEdit.EditValue)
            settings.URL_DCL = DclUrlText.Text
            settings.VehicleNumber = VehicleNumberCombo.Text
            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then settings.DCL_TypeCompany = DirectCast(TypeLookUp.EditValue, Integer?)
            settings.DCL_FIMNumber = SearchText.Text
            If GridHelper.ValidateSearchLookUpEdit(ItemLookUp, String.Empty, False, False) Then settings.DCL_PelatisDefault = DirectCast(ItemLookUp.EditValue, Integer?)
            settings.URL_transfer = FilterText.Text
            settings.AD_ExportXML = ActiveCheck.Checked
            Memo42.Text = JsonConvert.SerializeObject(settings)
            FormLauncher.PostingGroup = Memo42.Text
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: each Save must publish its JSON to FormLauncher before the matching
    ''' InvoiceModels loader reads it. The update script is built only after both memos have been
    ''' rewritten.
    ''' </summary>
    Private Sub RunSubmission(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Returning here still runs the Finally block, so the license check happens on every
            ' exit path.
            If Not TryValidate() Then Return
            Dim scripts As New List(Of String)
            ' Each Save catches its own errors and shows an alert. If one fails, the following
            ' loader reads whatever FormLauncher held before.
            SaveProviderSettings()
            InvoiceModels.LoadSettings(FormLauncher.DocumentType)
            SaveDefaultSettings()
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            ' The builder reads the form's controls, so it runs after both saves, when any memo it
            ' reads already holds the new JSON.
            scripts.Add(CStr(DataAccess2.BuildUpdateSql(Me, TableName, KeyColumn, TableColumns, FormControls, RecordId, Nothing, Nothing, String.Empty, False, String.Empty)))
            If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' DocumentType is refreshed from Memo12 only after the scripts report success; the
                ' failure branch only alerts.
                FormLauncher.DocumentType = Memo12.Text
                ' The notice appears only when the stored value equals 1. The supplied default
                ' False converts to 0, so a missing value shows nothing.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144324956)), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            LicenseManager.CheckLicenseState()
        End Try
    End Sub

    ''' <summary>
    ''' Writes preset strings into the same eleven editors that FillPlaceholderTexts writes, so
    ''' whichever runs last decides their contents. The Alt+Shift+D shortcut also calls it directly.
    ''' </summary>
    Private Sub FillDefaultLabels(sender As Object, e As EventArgs)
        TextEdit25.Text = CallerVerifier.GetString2(-1142037362)
        TextEdit23.Text = CallerVerifier.GetString2(-1142037379)
        TextEdit21.Text = CallerVerifier.GetString2(-1142037459)
        TextEdit19.Text = CallerVerifier.GetString2(-1142037016)
        TextEdit65.Text = CallerVerifier.GetString2(-1142037079)
        TextEdit63.Text = CallerVerifier.GetString2(-1142037098)
        TextBox09.Text = CallerVerifier.GetString2(-1142037180)
        TextBox07.Text = CallerVerifier.GetString2(-1142037240)
        TextEdit79.Text = CallerVerifier.GetString2(-1142036750)
        DclUrlText.Text = CallerVerifier.GetString2(-1142036805)
        FilterText.Text = CallerVerifier.GetString2(-1142036845)
    End Sub

    ''' <summary>
    ''' Process.Start passes the clicked link text to the shell, which opens it with the handler
    ''' registered for that kind of target.
    ''' </summary>
    Private Sub OpenHyperlink(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs)
        Process.Start(e.Text)
    End Sub

    Private Sub FillPlaceholderTexts(sender As Object, e As EventArgs)
        TextEdit25.Text = CallerVerifier.GetString2(-1144324776)
        TextEdit23.Text = CallerVerifier.GetString2(-1144324852)
        TextEdit21.Text = CallerVerifier.GetString2(-1144324367)
        TextEdit19.Text = CallerVerifier.GetString2(-1144324431)
        TextEdit65.Text = CallerVerifier.GetString2(-1144324482)
        TextEdit63.Text = CallerVerifier.GetString2(-1144324552)
        TextBox09.Text = CallerVerifier.GetString2(-1142036873)
        TextBox07.Text = CallerVerifier.GetString2(-1142036953)
        TextEdit79.Text = CallerVerifier.GetString2(-1142036971)
        DclUrlText.Text = CallerVerifier.GetString2(-1142036525)
        FilterText.Text = CallerVerifier.GetString2(-1142036553)
    End Sub

    ''' <summary>
    ''' Four more handlers follow this pattern for TextBox21, EmailText, TextBox70 and TextBox58;
    ''' each passes a single editor to AppHelper.TogglePasswordMask.
    ''' </summary>
    Private Sub FocusOutputField(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(TextEdit18)
    End Sub

    ''' <summary>
    ''' Every branch requires Alt and Shift together. All exceptions are swallowed, so a failing
    ''' preset leaves the editors partly filled and shows no message.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F10 or T flips each of the seven token controls independently. Pressing it twice
            ' restores the original visibility, as long as nothing else has changed any one of
            ' them.
            If (e.KeyCode = Keys.F10 Or e.KeyCode = Keys.T) And e.Alt And e.Shift Then
                CountryText.Visible = Not CountryText.Visible
                NotesText.Visible = Not NotesText.Visible
                ZipText.Visible = Not ZipText.Visible
                StateText.Visible = Not StateText.Visible
                RoleLabel.Visible = Not RoleLabel.Visible
                AccessTokenLabel.Visible = Not AccessTokenLabel.Visible
                RefreshTokenLabel.Visible = Not RefreshTokenLabel.Visible
            ElseIf e.KeyCode = Keys.D And e.Alt And e.Shift Then
                ' Alt+Shift+D fills three single editors, reuses FillDefaultLabels, then shows a
                ' 5-second alert.
                DefaultCodeText.Text = CallerVerifier.GetString2(-1144387190)
                TextEdit18.Text = CallerVerifier.GetString2(-1142036632)
                TextEdit59.Text = CallerVerifier.GetString2(-1143475448)
                FillDefaultLabels(Nothing, Nothing)
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142036671), 5000)
            ElseIf e.KeyCode = Keys.I And e.Alt And e.Shift Then
                TextBox13.Text = CallerVerifier.GetString2(-1142036316)
                TextBox21.Text = CallerVerifier.GetString2(-1142036342)
                ApplyDclUrlDefaults(Nothing, Nothing)
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142036671), 5000)
            ElseIf e.KeyCode = Keys.E And e.Alt And e.Shift Then
                ' Alt+Shift+E fills the four ESKAP_ credential editors and then the six ESKAP_
                ' endpoint editors through FillEskapEndpoints.
                TextBox72.Text = CallerVerifier.GetString2(-1144076613)
                TextBox70.Text = CallerVerifier.GetString2(-1142036332)
                TextBox58.Text = CallerVerifier.GetString2(-1142036379)
                TextBox56.Text = CallerVerifier.GetString2(-1143329981)
                FillEskapEndpoints(Nothing, Nothing)
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142036671), 5000)
            ElseIf e.KeyCode = Keys.P And e.Alt And e.Shift Then
                ' Alt+Shift+P fills the three Parochos_ login editors and the account URL. None of
                ' these branches saves anything; the values persist only after a later
                ' RunSubmission.
                ParochosUserText.Text = CallerVerifier.GetString2(-1142036414)
                EmailText.Text = CallerVerifier.GetString2(-1142036433)
                CityText.Text = CallerVerifier.GetString2(-1142036428)
                SetAccountUrlDefault(Nothing, Nothing)
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142036671), 5000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' These four editors map to Ylida_URLInvoice, Ylida_URLInvoiceUpload, Ylida_URLInvoiceStatus
    ''' and Ylida_URLsign in SaveProviderSettings. ApplyTransferUrlDefaults writes the same four
    ''' with another set, and the last call wins.
    ''' </summary>
    Private Sub ApplyDclUrlDefaults(sender As Object, e As EventArgs)
        TextBox19.Text = CallerVerifier.GetString2(-1142035987)
        TextBox17.Text = CallerVerifier.GetString2(-1142036032)
        TextBox15.Text = CallerVerifier.GetString2(-1142036036)
        CodeText.Text = CallerVerifier.GetString2(-1142036120)
    End Sub

    Private Sub ApplyTransferUrlDefaults(sender As Object, e As EventArgs)
        TextBox19.Text = CallerVerifier.GetString2(-1142097077)
        TextBox17.Text = CallerVerifier.GetString2(-1142036156)
        TextBox15.Text = CallerVerifier.GetString2(-1142036163)
        CodeText.Text = CallerVerifier.GetString2(-1142036202)
    End Sub

    Private Sub FocusUsernameField(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(TextBox21)
    End Sub

    ''' <summary>
    ''' A new selection form is created only when FormLauncher.ActivateOwnedForm returns False.
    ''' Errors are ignored silently.
    ''' </summary>
    Private Sub OpenSelectionForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880106)) Then
                ' When LookUpBox32 holds no convertible value, -1 is passed on, as text, as the
                ' current selection.
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(LookUpBox32.EditValue, -1)
                Dim form As New RecordGridForm39(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, LookUpBox32, Nothing)
                ' Making it an owned form ties it to this form, so it closes and minimizes
                ' together with its owner.
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Try
            ' Any failure while loading the table or building the grid form is swallowed, and no
            ' form appears.
            Dim table As DataTable = DataImporter.GetReportTable()
            Dim form As New GridForm6(table, CallerVerifier.GetString2(-1144900934), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            AddOwnedForm(form)
            form.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The login and refresh handlers both call LookupCustomerAsync and differ only in the Boolean
    ''' they pass.
    ''' </summary>
    Private Sub OnLoginClick(sender As Object, e As EventArgs)
        LookupCustomerAsync(False)
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        LookupCustomerAsync(True)
    End Sub

    ''' <summary>
    ''' These six editors feed the ESKAP_ endpoint properties in SaveProviderSettings.
    ''' FillEskapDefaultEndpoints writes the same six with another preset set.
    ''' </summary>
    Private Sub FillEskapEndpoints(sender As Object, e As EventArgs)
        TextBox68.Text = CallerVerifier.GetString2(-1142035767)
        TextBox66.Text = CallerVerifier.GetString2(-1142086713)
        SendMyDataXmlText.Text = CallerVerifier.GetString2(-1142035815)
        TextBox54.Text = CallerVerifier.GetString2(-1142035927)
        NameText.Text = CallerVerifier.GetString2(-1142035463)
        ExtraText.Text = CallerVerifier.GetString2(-1144105098)
    End Sub

    Private Sub FillEskapDefaultEndpoints(sender As Object, e As EventArgs)
        TextBox68.Text = CallerVerifier.GetString2(-1142035528)
        TextBox66.Text = CallerVerifier.GetString2(-1142097094)
        SendMyDataXmlText.Text = CallerVerifier.GetString2(-1142035600)
        TextBox54.Text = CallerVerifier.GetString2(-1142035704)
        NameText.Text = CallerVerifier.GetString2(-1142035264)
        ExtraText.Text = CallerVerifier.GetString2(-1143900776)
    End Sub

    ''' <summary>
    ''' PhoneText holds Parochos_URL_Account. This method and ClearAccountUrl each write their own
    ''' preset into it.
    ''' </summary>
    Private Sub SetAccountUrlDefault(sender As Object, e As EventArgs)
        PhoneText.Text = CallerVerifier.GetString2(-1142035313)
    End Sub

    Private Sub ClearAccountUrl(sender As Object, e As EventArgs)
        PhoneText.Text = CallerVerifier.GetString2(-1142035353)
    End Sub

    ''' <summary>
    ''' Sends the three Parochos_ login editors as credentials. On a returned session, it fills the
    ''' API URL, both tokens and their expiry times into the editors that SaveProviderSettings
    ''' persists, so the next submission stores them.
    ''' </summary>
    Private Sub LoginToParochos(sender As Object, e As EventArgs)
        Try
            Dim credentials As New InvoiceModels.Credentials()
            credentials.Email = ParochosUserText.Text
            credentials.password = EmailText.Text
            credentials.subscriptionKey = CityText.Text
            Dim session As New InvoiceModels.AuthSession()
            session = InvoiceModels.RequestLogin(credentials)
            If session IsNot Nothing Then
                AddressText.Text = session.url1
                CountryText.Text = session.jwt
                ' The expiry times must stay in a form that CDate can parse in
                ' SaveProviderSettings; otherwise both token times are skipped on save.
                ZipText.Text = CStr(session.jwtExpiration)
                NotesText.Text = session.jwtRefreshToken
                StateText.Text = CStr(session.jwtRefreshTokenExpiration)
            Else
                ' A Nothing session leaves every token editor unchanged and only shows an alert.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142096719), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub FocusParochosPassword(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(EmailText)
    End Sub

    ''' <summary>
    ''' Runs each time the popup is about to open: it rebuilds the columns, hides the first one and
    ''' resizes the popup to fit. An exception, such as no columns to index, is swallowed without
    ''' cancelling the popup.
    ''' </summary>
    Private Sub ConfigureLookupColumns(sender As Object, e As CancelEventArgs) Handles ItemLookUp.QueryPopUp
        Try
            ItemLookUp.Properties.PopulateViewColumns()
            ItemLookUp.Properties.View.Columns(0).Visible = False
            ItemLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ItemLookUp.Properties.View.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowHelpDialog(sender As Object, e As EventArgs)
        ' Opens a child form bound to VehicleNumberCombo. ShowInfoMessage uses three of the same
        ' string keys to fill that combo's list directly instead.
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144699203), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), VehicleNumberCombo, 450, 600, 53)
    End Sub

    Private Sub ShowInfoMessage(sender As Object, e As EventArgs)
        GridHelper.FillComboBoxFromCode(VehicleNumberCombo, CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub

    Private Sub FocusEskapPassword(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(TextBox70)
    End Sub

    Private Sub FocusEskapToken(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(TextBox58)
    End Sub

End Class
