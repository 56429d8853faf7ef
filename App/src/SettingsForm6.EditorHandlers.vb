' Handles the settings form's editor, grid and toolbar events, mostly by pushing values between
' controls and the shared helpers. Browse buttons pass a box's current text to an AppHelper file
' or folder picker and write the result back into that box. Grid views ask before deleting rows,
' check boxes enable or relabel related controls, and launcher buttons open owned child forms
' behind a wait form. OnStartupItemClick saves and then reapplies settings to the host window,
' while TestConnection builds and opens a connection string. OnEditorChanging refuses edits unless
' _isInitialized is set or OnFunctionKeyDown's hidden key combination has changed
' ConditionsGroup's caption to the string it compares against.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Save path: the lookup must pass validation before anything is written, and then the stored
    ''' settings are applied to AppHost's window. A failed validation shows an error and leaves
    ''' through Exit Sub, which still runs the Finally license check.
    ''' </summary>
    Private Sub OnStartupItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_lookUpEdit1, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142427522)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' LoadSettingPairs and LoadMappings come after SaveSettings, so they run on the state
            ' that SaveSettings leaves behind.
            SaveSettings()
            AppHelper.LoadSettingPairs()
            MainMenuHelper.LoadMappings()
            ' This inner Try has an empty Catch, so a missing or unreadable background image
            ' cannot stop the skin, bar and tooltip settings below from being applied.
            Try
                If File.Exists(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty))) Then
                    ' The old image is held and disposed only after the new one is assigned, so
                    ' the host never keeps a reference to a disposed image. If FromFile throws,
                    ' the old image stays in place and is not disposed.
                    Dim previousImage As Drawing.Image = AppHost.AppHost.AppHost.BackgroundImage
                    AppHost.AppHost.AppHost.BackgroundImage = Drawing.Image.FromFile(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty)))
                    If previousImage IsNot Nothing Then previousImage.Dispose()
                    ' The layout is stored as an integer and cast to ImageLayout. A missing value
                    ' defaults to 0, which is ImageLayout.None.
                    AppHost.AppHost.AppHost.BackgroundImageLayout = CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518124), 0), ImageLayout)
                Else
                    ' When the configured file does not exist, the timed alert shows the stored
                    ' path itself after the translated text, and the current background is left as
                    ' it is.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143659933)) & CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty), 10000)
                End If
            Catch
            End Try
            ' The skin is applied again here even though SetSkinFromEditor already previews it, so
            ' the saved choice holds even if the combo never raised EditValueChanged.
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = CStr(SkinComboBox.EditValue)
            AppHost.AppHost.AppHost.MainBarManager.AutoSaveInRegistry = AutoSaveCheck.Checked
            AppHelper.ApplyTooltipDelay()
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
            ' Any failure outside the image block ends the save with the exception message. Steps
            ' after the failing one are skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs on every exit: success, failed validation or exception.
            LicenseManager.CheckLicenseState()
        End Try
    End Sub

    ''' <summary>
    ''' Gives a live skin preview while the user picks from the combo. OnStartupItemClick applies
    ''' the same value on save.
    ''' </summary>
    Private Sub SetSkinFromEditor(sender As System.Object, e As System.EventArgs) Handles SkinComboBox.EditValueChanged
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = CStr(SkinComboBox.EditValue)
    End Sub

    Private Sub ResetEditorText(sender As System.Object, e As System.EventArgs)
        ' The picker result replaces the box text outright. The current text is not passed in as a
        ' starting point.
        SelectedFileEdit.Text = AppHelper.BrowseForOpenFile(False, String.Empty)
    End Sub

    Private Sub SetCaptionFromResource(sender As System.Object, e As System.EventArgs)
        FolderEdit.Text = AppHelper.BrowseForFolder(CallerVerifier.GetString2(-1144055172))
    End Sub

    Private Sub FormatEditorText(sender As System.Object, e As System.EventArgs)
        ' BrowseForFilteredFile receives the box's current text as a starting value, and its
        ' result overwrites the box. NormalizeDatabaseText, ResetServerText, FormatTitleText,
        ' FormatFolderText, FormatHostLabel and FormatAliasText use the same arguments and differ
        ' only in the target box.
        LimitTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), LimitTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Hidden shortcuts. Alt+Shift+F10 and Alt+Shift+F11 are exclusive branches. F9 is tested
    ''' separately, so it fires whatever modifiers are held.
    ''' </summary>
    Private Sub OnFunctionKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            ' Sets the caption that OnEditorChanging compares against, which unlocks editing for
            ' the rest of the session unless the caption is changed again.
            ConditionsGroup.Text = CallerVerifier.GetString2(-1142427191)
            OptionCheck14.Visible = Not OptionCheck14.Visible
        ElseIf e.KeyCode = Keys.F11 And e.Alt And e.Shift Then
            ' Toggles masking: when the current mask character matches the fetched string, Chr(0)
            ' turns masking off, and otherwise '*' turns it back on. ClearEditorValue toggles the
            ' same box through AppHelper.
            If CStr(PasswordEdit.Properties.PasswordChar) = CallerVerifier.GetString2(-1144129049) Then
                PasswordEdit.Properties.PasswordChar = Chr(0)
            Else
                PasswordEdit.Properties.PasswordChar = "*"c
            End If
        End If
        If e.KeyCode = Keys.F9 Then
            ' The number is concatenated onto the translated text as part of the message.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 173, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Changes go through while _isInitialized is set. Otherwise a change is cancelled unless the
    ''' hidden Alt+Shift+F10 caption is in place.
    ''' </summary>
    Private Sub OnEditorChanging(sender As System.Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        Try
            If _isInitialized Then Exit Sub
            If ConditionsGroup.Text <> CallerVerifier.GetString2(-1142427191) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142427228)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub

    Private Sub UpdateStatusText(sender As System.Object, e As System.EventArgs)
        ' The folder browse starts from MainMenuHelper.UserName rather than from the box's own
        ' text, unlike the Normalize handlers below.
        UserFolderEdit.Text = AppHelper.BrowseForFolderUntilValid(MainMenuHelper.UserName)
    End Sub

    Private Sub SaveSelectedPath(sender As System.Object, e As System.EventArgs)
        Try
            ' The selected file value becomes DataAccess2.ExtraConnectionString straight away, and
            ' the ribbon status is refreshed. Any failure is silently ignored, so the ribbon may
            ' not reflect it.
            DataAccess2.ExtraConnectionString = CStr(SelectedFileEdit.EditValue)
            UpdateManager.RefreshRibbonStatus(False, True)
        Catch
        End Try
    End Sub

    Private Sub NormalizeNameText(sender As System.Object, e As System.EventArgs)
        ' NormalizeNameText, NormalizeHostText and NormalizeUserText each start the folder browse
        ' from their own box's current text and write the result back into it.
        InputText09.Text = AppHelper.BrowseForFolderUntilValid(InputText09.Text)
    End Sub

    Private Sub NormalizeHostText(sender As System.Object, e As System.EventArgs)
        SecondFolderEdit.Text = AppHelper.BrowseForFolderUntilValid(SecondFolderEdit.Text)
    End Sub

    Private Sub NormalizeUserText(sender As System.Object, e As System.EventArgs)
        _textEdit1.Text = AppHelper.BrowseForFolderUntilValid(_textEdit1.Text)
    End Sub

    Private Sub NormalizeDatabaseText(sender As System.Object, e As System.EventArgs)
        ' Same file filter arguments as FormatEditorText, targeting PathTextBox.
        PathTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), PathTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' The Delete key asks Yes/No/Cancel with the second button (No) as default, so pressing Enter
    ''' does not delete. Only an explicit Yes removes the selected rows. The other grid KeyDown
    ''' handlers in this class repeat this exact pattern for their own views.
    ''' </summary>
    Private Sub ConfirmDeleteOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles HistoryGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(HistoryGridView)
            End If
        End If
    End Sub

    Private Sub ShowOwnerWindow(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Shows the host's owner window with this form as its owner.
        AppHost.AppHost.OwnerWindow().Show(Me)
    End Sub

    Private Sub ResetServerText(sender As System.Object, e As System.EventArgs)
        DescriptionTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), DescriptionTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub PreviewEditorText(sender As System.Object, e As System.EventArgs)
        ' Passes the memo's current text as a string, so the window gets a snapshot taken at click
        ' time.
        FormLauncher.ShowTextWindow(_memoEdit1.Text, False, 890, 700, String.Empty)
    End Sub

    Private Sub LoadFileIntoEditor(sender As System.Object, e As System.EventArgs)
        Try
            ' Only a non-empty code replaces the memo text and raises the alert. An empty code
            ' leaves the memo untouched. A Nothing result would throw at Length, and the empty
            ' Catch swallows it.
            Dim code As String = LicenseManager.GetSecondaryCode(True)
            If code.Length > 0 Then
                _memoEdit1.Text = code
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142092944)), 5000)
            End If
        Catch
        End Try
    End Sub

    Private Sub SyncEnabledState(sender As System.Object, e As System.EventArgs) Handles _checkEdit3.CheckedChanged
        ' The group box is usable only while the check is on.
        GetGroupBox3.Enabled = _checkEdit3.Checked
    End Sub

    Private Sub SyncPairEnabledState(sender As System.Object, e As System.EventArgs) Handles WindowsAuthCheck.CheckedChanged
        ' Windows authentication disables the user and password boxes. TestConnection's integrated
        ' branch builds its string from GetTextEdit52 and GetTextEdit62 only, so these two boxes
        ' would not be read in that mode anyway.
        GetTextEdit7.Enabled = Not WindowsAuthCheck.Checked
        PasswordEdit.Enabled = Not WindowsAuthCheck.Checked
    End Sub

    ''' <summary>
    ''' Builds a connection string from the form, stores it in DataAccess.ControlTypeName and tries
    ''' to open it. A filled file path in _textEdit72 takes priority over both server forms. The
    ''' stored string keeps its value even when Open fails.
    ''' </summary>
    Private Sub TestConnection(sender As System.Object, e As System.EventArgs)
        ' Created outside the Try so that the Finally block can close and dispose it on every
        ' path, including the early Exit Sub.
        Dim connection As New SqlClient.SqlConnection
        Try
            If _textEdit72.Text.Length > 0 Then
                ' A non-empty path must name an existing file. Otherwise the user sees the path in
                ' an error message and no connection string is built.
                If Not File.Exists(_textEdit72.Text) Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143022710)), _textEdit72.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Try
                    ' Its failure is ignored, so the connection string is still built and tried.
                    DataAccess.RunShellCommandAlt(GetTextEdit52.Text, Nothing, False, True)
                Catch
                End Try
                ' The file-based string uses GetTextEdit52 and the file path only. No user or
                ' password text goes into it.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144303539) & GetTextEdit52.Text & CallerVerifier.GetString2(-1144516173) & _textEdit72.Text & CallerVerifier.GetString2(-1144028248)
            Else
                If Not WindowsAuthCheck.Checked Then
                    ' SQL login branch: the server, database, user and password boxes are
                    ' concatenated into the string between fetched fragments.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144303439) & GetTextEdit52.Text & CallerVerifier.GetString2(-1144303482) & GetTextEdit62.Text & CallerVerifier.GetString2(-1144303506) & GetTextEdit7.Text & CallerVerifier.GetString2(-1144303490) & PasswordEdit.Text & CallerVerifier.GetString2(-1144028248)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144303539) & GetTextEdit52.Text & CallerVerifier.GetString2(-1144303521) & GetTextEdit62.Text & CallerVerifier.GetString2(-1144303570)
                End If
            End If
            ' Every branch then has ExtraOptionsEdit's text appended with the same closing
            ' fragment, even when that text is empty.
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144303602) & ExtraOptionsEdit.Text & CallerVerifier.GetString2(-1144028248)
            connection.ConnectionString = DataAccess.ControlTypeName
            ' A malformed string, unreachable server or bad credentials throws here. The Catch
            ' shows one translated alert and drops the exception detail.
            connection.Open()
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144076152)), 5000)
        Catch
            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144303593)), 10000)
        Finally
            ' Close is allowed on a connection that never opened, so this is reached without error
            ' on the early-exit and failure paths.
            connection.Close()
            connection.Dispose()
        End Try
    End Sub

    Private Sub FormatInputText(sender As System.Object, e As System.EventArgs)
        Try
            ' Uses a different filter pair from the FormatEditorText group. FormatLookupText
            ' shares it.
            _textEdit9.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144197401), _textEdit9.Text, False, CallerVerifier.GetString2(-1144197463), String.Empty)
        Catch
        End Try
    End Sub

    Private Sub HideFirstGridColumn(sender As System.Object, e As System.EventArgs)
        Try
            ' Any exception from the column access is ignored, and the column is left as it was.
            _searchLookUpEdit1.Properties.View.Columns(0).Visible = False
        Catch
        End Try
    End Sub

    Private Sub FormatLookupText(sender As System.Object, e As System.EventArgs)
        Try
            ' Filling GetTextEdit172 here raises TextChanged, which UpdateImagePreview handles to
            ' refresh the picture.
            GetTextEdit172.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144197401), GetTextEdit172.Text, False, CallerVerifier.GetString2(-1144197463), String.Empty)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to _gridView1.
    ''' </summary>
    Private Sub DeleteEntryOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles _gridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(_gridView1)
            End If
        End If
    End Sub

    Private Sub FormatTitleText(sender As System.Object, e As System.EventArgs)
        TitleTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), TitleTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub CloseWindow(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub ToggleCustomFields(sender As System.Object, e As System.EventArgs) Handles GetCheck2.CheckedChanged
        Try
            ' The two groups are mutually exclusive: checked enables GetGroup1 and disables
            ' GetGroup2, and unchecked does the reverse.
            GetGroup2.Enabled = Not GetCheck2.Checked
            GetGroup1.Enabled = GetCheck2.Checked
        Catch
        End Try
    End Sub

    Private Sub OpenEditorDialog(sender As System.Object, e As System.EventArgs)
        Try
            ' A wait form covers the lookup and construction. Finally closes it even when creation
            ' throws, and the empty Catch then hides that error.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' An existing owned form that ActivateOwnedForm finds by the fetched name is reused. A
            ' new one is built only when none is found, so repeated clicks do not stack copies.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144683860)) Then
                Dim frm As New GridLookupForm2(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                ' Registering it as an owned form means WinForms keeps it above this form and
                ' closes it with this form.
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same launch pattern as OpenEditorDialog, with RecordGridForm46 and its own lookup name.
    ''' </summary>
    Private Sub OpenSecondaryDialog(sender As System.Object, e As System.EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144906712)) Then
                Dim frm As New RecordGridForm46(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub FormatPathText(sender As System.Object, e As System.EventArgs)
        Try
            ' This fills the file path that TestConnection prefers over the server fields. Unlike
            ' the other browse handlers, the filter description is translated first.
            _textEdit72.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1142427369), _textEdit72.Text, False, TranslationModule.Translate(CallerVerifier.GetString2(-1142426899)), String.Empty)
        Catch
        End Try
    End Sub

    Private Sub UpdateCheckCaption(sender As System.Object, e As System.EventArgs) Handles StatusCheck.CheckedChanged
        Try
            ' The caption follows the check state, with one translated text for each state.
            If StatusCheck.Checked Then
                StatusCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142426922))
            Else
                StatusCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142468028))
            End If
        Catch
        End Try
    End Sub

    Private Sub RunQueryAndShowRows(sender As System.Object, e As System.EventArgs)
        Dim ds As DataSet
        Try
            ' The service address and two credential boxes build the client. GetTextEdit142 is
            ' passed again to Fetch below.
            Dim client As New SoapDataClient(ServiceAddressEdit.Text, _textEdit15.Text, GetTextEdit142.Text)
            ' The endpoint and the request template are overridden only when their boxes are
            ' non-empty, so empty boxes keep whatever SoapDataClient uses by default.
            If _textEdit17.Text.Length > 0 Then client.Endpoint(_textEdit17.Text)
            If NotesMemo.Text.Length > 0 Then client.RequestTemplate(NotesMemo.Text)
            ds = client.Fetch(GetTextEdit142.Text)
            ' A Nothing result gets an information box and ends the handler.
            If ds Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142426983)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Reads row 0 of the first named table directly. A missing table or an empty table
            ' throws, and the outer Catch shows that message. A non-empty value in that column
            ' shows every row of the table as two column values joined, and the second table is
            ' skipped.
            If ds.Tables(CallerVerifier.GetString2(-1143475432)).Rows(0)(CallerVerifier.GetString2(-1143474964)).ToString.Length > 0 Then
                For Each row As System.Data.DataRow In ds.Tables(CallerVerifier.GetString2(-1143475432)).Rows
                    XtraMessageBox.Show(row(CallerVerifier.GetString2(-1143474964)) & CallerVerifier.GetString2(-1144118488) & row(CallerVerifier.GetString2(-1142427064)))
                Next row
                Exit Sub
            End If
            ' Otherwise each row of the second table gets its own modal message box, so N rows
            ' means N boxes in sequence.
            For Each row As System.Data.DataRow In ds.Tables(CallerVerifier.GetString2(-1143474948)).Rows
                XtraMessageBox.Show(CStr(row(CallerVerifier.GetString2(-1142427041))), TranslationModule.Translate(CallerVerifier.GetString2(-1142427096)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Next row
        Catch ex As Exception
            ' Any exception from construction, Fetch or table access ends up here, and the user
            ' sees its message.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub HandleNoAction(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to GridLayout01.
    ''' </summary>
    Private Sub ConfirmDeleteRowOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridLayout01.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(GridLayout01)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to FolderGridView1.
    ''' </summary>
    Private Sub ConfirmDeleteItemsOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles FolderGridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(FolderGridView1)
            End If
        End If
    End Sub

    Private Sub FormatFolderText(sender As System.Object, e As System.EventArgs)
        ' Same file filter arguments as FormatEditorText, targeting FolderTextBox.
        FolderTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), FolderTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub UpdateActiveCaption(sender As System.Object, e As System.EventArgs) Handles ActiveCheckBox.CheckedChanged
        ' The caption follows the check state, like UpdateCheckCaption, but without a surrounding
        ' Try.
        If ActiveCheckBox.Checked Then
            ActiveCheckBox.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142427111))
        Else
            ActiveCheckBox.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142486404))
        End If
    End Sub

    ''' <summary>
    ''' Same launch pattern as OpenEditorDialog. DataGridForm19's constructor takes three extra
    ''' arguments, passed here as 0, 0 and an empty string.
    ''' </summary>
    Private Sub OpenPreviewDialog(sender As System.Object, e As System.EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) Then
                Dim frm As New DataGridForm19(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, 0, String.Empty)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to ItemsGridView.
    ''' </summary>
    Private Sub DeleteSelectionOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ItemsGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(ItemsGridView)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, whether typed or set by FormatLookupText. An image is loaded only
    ''' when the text names an existing file, and otherwise the picture is cleared.
    ''' </summary>
    Private Sub UpdateImagePreview(sender As System.Object, e As System.EventArgs) Handles GetTextEdit172.TextChanged
        If File.Exists(GetTextEdit172.Text) Then
            _pictureEdit1.Image = Drawing.Image.FromFile(GetTextEdit172.Text)
        Else
            _pictureEdit1.Image = Nothing
        End If
    End Sub

    Private Sub FormatHostLabel(sender As System.Object, e As System.EventArgs)
        ' Same file filter arguments as FormatEditorText, targeting NoteTextBox.
        NoteTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), NoteTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to PreviewGridView.
    ''' </summary>
    Private Sub ConfirmDeleteRowsOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles PreviewGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(PreviewGridView)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to ExportGridView.
    ''' </summary>
    Private Sub ConfirmDeleteCellsOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ExportGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(ExportGridView)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to LogGridView.
    ''' </summary>
    Private Sub ConfirmDeleteFilesOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles LogGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(LogGridView)
            End If
        End If
    End Sub

    Private Sub ClearEditorValue(sender As System.Object, e As System.EventArgs)
        ' Toggles masking on the same PasswordEdit that Alt+Shift+F11 toggles in
        ' OnFunctionKeyDown.
        AppHelper.TogglePasswordMask(PasswordEdit)
    End Sub

    Private Sub FormatAliasText(sender As System.Object, e As System.EventArgs)
        ' Same file filter arguments as FormatEditorText, targeting AliasTextBox.
        AliasTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), AliasTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to FolderGridView3.
    ''' </summary>
    Private Sub ConfirmDeleteLinksOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles FolderGridView3.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(FolderGridView3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as ConfirmDeleteOnKey, applied to FolderGridView2.
    ''' </summary>
    Private Sub ConfirmDeleteTagsOnKey(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles FolderGridView2.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(FolderGridView2)
            End If
        End If
    End Sub

    Private Sub ShowTextPreview(sender As System.Object, e As System.EventArgs)
        ' Same call as PreviewEditorText, but with TemplateMemo's text.
        FormLauncher.ShowTextWindow(TemplateMemo.Text, False, 890, 700, String.Empty)
    End Sub

    ''' <summary>
    ''' Same launch pattern as OpenPreviewDialog, with RecordEditorForm9 and its own lookup name.
    ''' </summary>
    Private Sub OpenAlternateDialog(sender As System.Object, e As System.EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207942)) Then
                Dim frm As New RecordEditorForm9(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, 0, String.Empty)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
