' Loads saved settings from a registry key into the form's editors and provides the handlers
' behind its buttons: file and folder pickers, a connection-string editor, shell commands run on
' editor text, confirmed resets, and database lookups. Every registry key, query and default
' string is produced by CallerVerifier.GetString2. EncryptPassphrase builds and tests
' _connectionString from ServerNameEdit and fills ThemeLookUp. When ThemeLookUp's value changes,
' UpdateEncryptedFields queries with that same _connectionString, so its results depend on
' EncryptPassphrase having run first. Most handlers catch exceptions and either show the message
' for 10000 ms or discard it.
#Region "Imports"
Imports Microsoft.Win32

#End Region

Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set only by EncryptPassphrase from ServerNameEdit's text, and read by UpdateEncryptedFields
    ''' for its three queries. It is assigned before the connection test, so it keeps the parsed
    ''' value even when that test fails.
    ''' </summary>
    Private _connectionString As String

    ''' <summary>
    ''' Reads each value with GetValue and a default for when the value is missing: empty string for
    ''' text, False for check boxes, a GetString2 string for spins. The whole load is one Try block,
    ''' so the first conversion that throws stops all editors after it from loading, and the message
    ''' is shown for 10000 ms.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ServerNameEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447638), String.Empty))
            ' The lookups are parsed only when the stored value is non-empty, because
            ' Integer.Parse("") would throw. A stored value such as "abc" still throws and ends
            ' the load here.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty) <> String.Empty Then CategoryLookUp().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713))))
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271), String.Empty) <> String.Empty Then ThemeLookUp().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271))))
            DescriptionEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501570), String.Empty))
            CodeEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501287), String.Empty))
            StatusEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501174), String.Empty))
            ReferenceEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501157), String.Empty))
            AttachmentPathEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142502136), String.Empty))
            NotesEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501227), String.Empty))
            AmountEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142501656), String.Empty))
            NameEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142502586), String.Empty))
            PhoneEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142498265), String.Empty))
            CityEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447632), String.Empty))
            AddressEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447662), String.Empty))
            RegionEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty))
            CountryEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty))
            PostalEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty))
            PasswordEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151921), String.Empty))
            EndEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152356), String.Empty))
            YearEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty))
            NoteEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty))
            PriceEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty))
            QuantityEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty))
            UserNameEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152339), String.Empty))
            ' CBool accepts a stored "True"/"False" string as well as a numeric DWORD, where any
            ' non-zero value such as 1 gives True.
            AutoStartCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252330), False))
            EnableCacheCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142118970), False))
            EnableLoggingCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142053676), False))
            ' The spins' default is a GetString2 string rather than a number, so CDec must be able
            ' to parse it. The same default key serves both TimeoutSpin and RetrySpin.
            TimeoutSpin().Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447694), CallerVerifier.GetString2(-1144099316)))
            RetrySpin().Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142503467), CallerVerifier.GetString2(-1144099316)))
            ProxyCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142502401), False))
            DatabaseEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142503503), String.Empty))
            ' This check box is reached through the _checkEnabled field directly rather than
            ' through an accessor method like the other editors.
            _checkEnabled.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447719), False))
            KeepAliveCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142498354), False))
            ShowTipsCheck().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152181), False))

            ' If no value was stored for PasswordEdit, it is filled with the directory part of
            ' another stored path. It is then written back as a String under the key it was loaded
            ' from, so later loads find it set and skip this step.
            If PasswordEdit().Text = String.Empty Then
                PasswordEdit().Text = IO.Path.GetDirectoryName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447770), String.Empty)))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142151921), PasswordEdit().Text, RegistryValueKind.String)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the editor text with the result of BrowseForFilteredFile, passing the current text
    ''' as the starting value. The four file handlers share one filter argument and alternate
    ''' between two first arguments.
    ''' </summary>
    Private Sub FormatFirstField(ByVal sender As Object, ByVal e As EventArgs)
        StatusEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144501209), StatusEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub FormatSecondField(ByVal sender As Object, ByVal e As EventArgs)
        ReferenceEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1142447796), ReferenceEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub FormatThirdField(ByVal sender As Object, ByVal e As EventArgs)
        AttachmentPathEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144501209), AttachmentPathEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub FormatFourthField(ByVal sender As Object, ByVal e As EventArgs)
        NotesEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1142447796), NotesEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Replaces NameEdit's text with the result of BrowseForFolderUntilValid, starting from the
    ''' current text. The other Clean handlers work the same way on their own editors.
    ''' </summary>
    Private Sub CleanFifthField(ByVal sender As Object, ByVal e As EventArgs)
        NameEdit().Text = AppHelper.BrowseForFolderUntilValid(NameEdit().Text)
    End Sub

    ''' <summary>
    ''' ActivateOwnedForm is given the same GetString2 name by both OpenChildForm handlers. An owned
    ''' form found under that name is brought forward instead of opening a second one. Otherwise a
    ''' ConnectionStringForm is created around AmountEdit and its text. AddOwnedForm makes it
    ''' findable by the next call.
    ''' </summary>
    Private Sub OpenChildFormOne(ByVal sender As Object, ByVal e As EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144874222)) = False Then
            Dim connectionForm As New ConnectionStringForm(AmountEdit().Text, AmountEdit(), Nothing, String.Empty, -1)
            AddOwnedForm(connectionForm)
            connectionForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Passes DescriptionEdit's current text to ShowServiceStatus; CopySecondValue does the same
    ''' with YearEdit.
    ''' </summary>
    Private Sub CopyFirstValue(ByVal sender As Object, ByVal e As EventArgs)
        DataAccess.ShowServiceStatus(DescriptionEdit().Text)
    End Sub

    Private Sub CleanSixthField(ByVal sender As Object, ByVal e As EventArgs)
        PhoneEdit().Text = AppHelper.BrowseForFolderUntilValid(PhoneEdit().Text)
    End Sub

    Private Sub CleanSeventhField(ByVal sender As Object, ByVal e As EventArgs)
        RegionEdit().Text = AppHelper.BrowseForFolderUntilValid(RegionEdit().Text)
    End Sub

    Private Sub CopySecondValue(ByVal sender As Object, ByVal e As EventArgs)
        DataAccess.ShowServiceStatus(YearEdit().Text)
    End Sub

    Private Sub FormatEighthField(ByVal sender As Object, ByVal e As EventArgs)
        PriceEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144501209), PriceEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub FormatNinthField(ByVal sender As Object, ByVal e As EventArgs)
        QuantityEdit().Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1142447796), QuantityEdit().Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub CleanTenthField(ByVal sender As Object, ByVal e As EventArgs)
        EndEdit().Text = AppHelper.BrowseForFolderUntilValid(EndEdit().Text)
    End Sub

    Private Sub CleanEleventhField(ByVal sender As Object, ByVal e As EventArgs)
        UserNameEdit().Text = AppHelper.BrowseForFolderUntilValid(UserNameEdit().Text)
    End Sub

    ''' <summary>
    ''' Runs whenever ThemeLookUp's EditValue changes. If the lookup validates, its value is
    ''' appended to three query prefixes: for a value of 7, each query is prefix &amp; "7". The
    ''' first result is an integer for CategoryLookUp, and the other two are strings for the contact
    ''' editors. If the lookup does not validate, all three editors are cleared, with DBNull.Value
    ''' for the lookup.
    ''' </summary>
    Private Sub UpdateEncryptedFields(ByVal sender As Object, ByVal e As EventArgs) Handles ThemeLookUp.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(ThemeLookUp(), String.Empty, False, False) Then
                CategoryLookUp().EditValue = DataAccess.QueryIntWithConnectionString(CStr(CallerVerifier.GetString2(-1142513271) & ThemeLookUp().EditValue), _connectionString, 30, True)
                ContactEdit().EditValue = DataAccess.QueryStringWithConnectionString(CStr(CallerVerifier.GetString2(-1142512948) & ThemeLookUp().EditValue), _connectionString, True)
                SecondContactEdit().EditValue = DataAccess.QueryStringWithConnectionString(CStr(CallerVerifier.GetString2(-1142512971) & ThemeLookUp().EditValue), _connectionString, True)
            Else
                CategoryLookUp().EditValue = DBNull.Value
                ContactEdit().EditValue = String.Empty
                SecondContactEdit().EditValue = String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenChildFormOne but bound to ServerNameEdit. Any exception is discarded with no
    ''' alert.
    ''' </summary>
    Private Sub OpenChildFormTwo(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144874222)) = False Then
                Dim connectionForm As New ConnectionStringForm(ServerNameEdit().Text, ServerNameEdit(), Nothing, String.Empty, -1)
                AddOwnedForm(connectionForm)
                connectionForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds _connectionString from ServerNameEdit's text and tests it. On failure, a translated
    ''' alert is shown only when the stored flag equals 0. A missing flag defaults to False, which
    ''' compares equal to 0, so the alert is shown. On success, the query text is kept in
    ''' ThemeLookUp.Tag, and that same Tag is passed to BindLookUpFromQuery to fill the lookup.
    ''' </summary>
    Private Sub EncryptPassphrase(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _connectionString = DataAccess.ParseConnectionParts(ServerNameEdit().Text, CallerVerifier.GetString2(-1144028248))
            If DataAccess.TestConnectionString(_connectionString, False) = False Then
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924278), False) = 0 Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142447782)), 10000)
                End If
            Else
                ThemeLookUp().Tag = CallerVerifier.GetString2(-1144272140) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144272283), String.Empty, False) & CallerVerifier.GetString2(-1144272309)
                DataAccess.BindLookUpFromQuery(ThemeLookUp(), CStr(ThemeLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144272350), _connectionString, String.Empty, False, 12)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs NoteEdit's text through RunShellCommandAlt. The next five handlers use the plain,
    ''' Checked and Alt variants on NoteEdit or CodeEdit. Only the Checked variant is passed True
    ''' for its last argument.
    ''' </summary>
    Private Sub ExportFirstGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommandAlt(NoteEdit().Text, Nothing, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ImportFirstGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommand(NoteEdit().Text, Nothing, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ExportSecondGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommandChecked(NoteEdit().Text, Nothing, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ExportThirdGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommandChecked(CodeEdit().Text, Nothing, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ImportSecondGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommandAlt(CodeEdit().Text, Nothing, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ImportThirdGrid(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataAccess.RunShellCommand(CodeEdit().Text, Nothing, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation uses Yes/No/Cancel with No as the default button, so any answer other than
    ''' Yes, including Cancel or closing the box, leaves the fields unchanged. The editors are then
    ''' set to GetString2 defaults and TimeoutSpin to 0. Nothing is written to the registry here.
    ''' </summary>
    Private Sub ResetFirstGroup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142447423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144199927)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            YearEdit().Text = CallerVerifier.GetString2(-1142437415)
            NoteEdit().Text = CallerVerifier.GetString2(-1142438596)
            PasswordEdit().Text = CallerVerifier.GetString2(-1142447540)
            EndEdit().Text = CallerVerifier.GetString2(-1142447564)
            PriceEdit().Text = CallerVerifier.GetString2(-1142447596)
            QuantityEdit().Text = CallerVerifier.GetString2(-1142447168)
            TimeoutSpin().EditValue = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation as ResetFirstGroup, but it resets the second group of editors and sets
    ''' RetrySpin to 0.
    ''' </summary>
    Private Sub ResetSecondGroup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142447423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144199927)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            DescriptionEdit().Text = CallerVerifier.GetString2(-1142437415)
            StatusEdit().Text = CallerVerifier.GetString2(-1142447184)
            ReferenceEdit().Text = CallerVerifier.GetString2(-1142447254)
            CodeEdit().Text = CallerVerifier.GetString2(-1142438596)
            AmountEdit().Text = CallerVerifier.GetString2(-1142447296)
            AttachmentPathEdit().Text = CallerVerifier.GetString2(-1142446877)
            NotesEdit().Text = CallerVerifier.GetString2(-1142446932)
            NameEdit().Text = CallerVerifier.GetString2(-1142447007)
            RetrySpin().EditValue = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+F10 makes both hidden tab pages visible. It never hides them again. As with any
    ''' WinForms form KeyDown, a key pressed while a child control has focus reaches this handler
    ''' only when KeyPreview is on.
    ''' </summary>
    Private Sub ShowHiddenPagesOnKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F10 And e.Alt = True And e.Shift = True Then
                SecondTabPage().PageVisible = True
                FirstTabPage().PageVisible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same folder-picker pattern as the Clean handlers, applied to PasswordEdit.
    ''' </summary>
    Private Sub CleanPathField(ByVal sender As Object, ByVal e As EventArgs)
        PasswordEdit().Text = AppHelper.BrowseForFolderUntilValid(PasswordEdit().Text)
    End Sub

    ''' <summary>
    ''' Because this handles CheckedChanged, it also runs when LoadSettings sets ShowTipsCheck, but
    ''' only if the loaded value differs from the current one. Otherwise PasswordEdit keeps whatever
    ''' Enabled state it already had.
    ''' </summary>
    Private Sub ToggleEnabledState(ByVal sender As Object, ByVal e As EventArgs) Handles ShowTipsCheck.CheckedChanged
        ' Checking ShowTipsCheck disables PasswordEdit.
        PasswordEdit().Enabled = Not ShowTipsCheck().Checked
    End Sub
End Class
