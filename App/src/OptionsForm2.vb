' Loads an options dialog. On Load it fills each lookup editor's list through
' GridHelper.BindLookUpFromFile, first storing the source string in the editor's Tag, and then
' copies stored settings from DataAccess.SettingsKey into the check boxes, text boxes, lookups and
' spin editors. Binding runs before LoadSettingsIntoControls, so the keys read from settings are
' assigned to lookups that already hold their lists. Errors in either phase are shown through
' GridHelper.ShowTimedAlert instead of being raised. Translation and the window title are applied
' in a Finally block, whatever happened before.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class OptionsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The controls are declared WithEvents so that methods in this class can attach to their
    ''' events with Handles clauses, and Friend so that other code in the assembly can reach them.
    ''' </summary>
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThemeChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TimeoutText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimeoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PortText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HostLabel As System.Windows.Forms.Label
    Friend WithEvents PrefixLabel As System.Windows.Forms.Label
    Friend WithEvents RetryCountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RetryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EncodingChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AutoStartCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GeneralOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrayIconCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents TimeoutSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DebugCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Runs when the form loads. An inner Try wraps the binding and the outer Try wraps the
    ''' settings load, so a binding failure does not stop settings from loading.
    ''' </summary>
    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' If any bind step throws, control jumps to the inner Catch and the lookups after it
            ' stay unbound. Execution still continues to LoadSettingsIntoControls.
            Try


                ' The Tag is built from three pieces, with the middle one passed through
                ' DataAccess.FormatLabelText. It is kept on the editor so the next call can read
                ' it back with CStr.
                LookUpEdit04.Tag = CallerVerifier.GetString2(-1144258478) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144258131), String.Empty, False) & CallerVerifier.GetString2(-1144258126)
                ' The third argument is the same string that LoadSettingsIntoControls uses as this
                ' editor's settings value name. The fourth argument differs for each numbered
                ' lookup. The last three arguments (String.Empty, False, 12) are the same for
                ' every lookup in this block.
                GridHelper.BindLookUpFromFile(LookUpEdit04, CStr(LookUpEdit04.Tag), CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 12)

                LookUpEdit03.Tag = CallerVerifier.GetString2(-1143123600) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257937), String.Empty, False) & CallerVerifier.GetString2(-1144257935)
                GridHelper.BindLookUpFromFile(LookUpEdit03, CStr(LookUpEdit03.Tag), CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 12)

                LookUpEdit02.Tag = CallerVerifier.GetString2(-1144258038) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257685), String.Empty, False) & CallerVerifier.GetString2(-1144257667)
                GridHelper.BindLookUpFromFile(LookUpEdit02, CStr(LookUpEdit02.Tag), CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 12)

                LookUpEdit01.Tag = CallerVerifier.GetString2(-1144257754) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257401), String.Empty, False) & CallerVerifier.GetString2(-1144257431)
                GridHelper.BindLookUpFromFile(LookUpEdit01, CStr(LookUpEdit01.Tag), CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 12)

                ' LookUpEdit05 follows the same pattern as the four before it, each with its own
                ' Tag source and setting name.
                LookUpEdit05.Tag = CallerVerifier.GetString2(-1144257454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257107), String.Empty, False) & CallerVerifier.GetString2(-1144257097)
                GridHelper.BindLookUpFromFile(LookUpEdit05, CStr(LookUpEdit05.Tag), CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 12)

                ' Unlike the numbered lookups, this Tag interleaves four fixed pieces with three
                ' strings passed through TranslationModule.Translate. Its source text therefore
                ' depends on the active translation.
                EncodingChoice.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144164754)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143123372)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143123427)) & CallerVerifier.GetString2(-1144185672)
                ' EncodingChoice and ThemeChoice are bound with identical third and fourth
                ' arguments. EncodingChoice's setting is later read under a different name than
                ' this third argument.
                GridHelper.BindLookUpFromFile(EncodingChoice, CStr(EncodingChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

                ' ThemeChoice's Tag is a single fixed string, with no formatting or translation.
                ThemeChoice.Tag = CallerVerifier.GetString2(-1143123046)
                GridHelper.BindLookUpFromFile(ThemeChoice, CStr(ThemeChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            Catch ex As Exception
                ' The alert receives 10000 as its second argument. The exception is handled here
                ' so that LoadSettingsIntoControls still runs.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

            End Try

            ' This must come after binding, so that each lookup's EditValue is set against a list
            ' that is already loaded.
            LoadSettingsIntoControls()

        Catch ex As Exception
            ' LoadSettingsIntoControls handles its own errors, so this Catch mostly covers an
            ' exception thrown from inside the inner Catch.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Because this runs in Finally, the form is translated even when loading failed. It
            ' runs after the controls are filled.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            ' The title is the translated text, then a fixed separator, then
            ' DataAccess.RegistryPath.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143122743)) & CallerVerifier.GetString2(-1144346843) & DataAccess.RegistryPath
        End Try

    End Sub

    ''' <summary>
    ''' Reads each setting by name from DataAccess.SettingsKey, passing a fallback as the second
    ''' argument. All assignments share one Try, so the first conversion failure ends the method.
    ''' Controls above that point keep their loaded values, and the rest keep whatever they held
    ''' before.
    ''' </summary>
    Private Sub LoadSettingsIntoControls()
        Try
            ' Check boxes fall back to False when the value is absent. CBool converts whatever is
            ' stored, so "True" or "1" both give True, but text it cannot parse throws and skips
            ' every later line.
            CheckEdit01.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127665), False))
            CheckEdit10.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127602), False))
            CheckEdit09.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127560), False))
            CheckEdit08.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128042), False))
            CheckEdit07.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128064), False))
            CheckEdit05.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127979), False))
            CheckEdit19.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112180), False))
            CheckEdit04.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127995), False))
            CheckEdit03.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127948), False))
            CheckEdit02.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127964), False))

            ' The second group of numbered check boxes follows the same False fallback and the
            ' same CBool rule.
            CheckEdit17.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127844), False))
            CheckEdit16.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127838), False))
            CheckEdit15.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111887), False))
            CheckEdit14.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111897), False))
            CheckEdit13.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111791), False))
            CheckEdit12.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111807), False))
            CheckEdit11.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112108), False))
            CheckEdit21.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111694), False))
            CheckEdit20.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111701), False))
            CheckEdit18.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112155), False))
            CheckEdit06.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128004), False))


            ' Lookup keys are stored as text and passed through AppHelper.ParseIntOrNull before
            ' being assigned. Each value name here matches the third argument used when that
            ' lookup was bound in LoadForm.
            LookUpEdit04.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144250294), String.Empty)))
            LookUpEdit03.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234168), String.Empty)))
            LookUpEdit02.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234065), String.Empty)))
            LookUpEdit01.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234482), String.Empty)))
            LookUpEdit05.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234385), String.Empty)))
            ' Text boxes take the stored value through CStr, and get String.Empty when the value
            ' is absent.
            TextEdit01.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112391), String.Empty))

            ' ThemeChoice's key goes through the same parse as the numbered lookups, but is read
            ' under a name different from its binding argument.
            ThemeChoice.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126170), String.Empty)))

            DatabaseText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125820), String.Empty))

            PortText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125792), String.Empty))
            PasswordText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126247), String.Empty))

            ServerText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126136), String.Empty))
            UserText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126224), String.Empty))

            ' TimeoutText and TimeoutSpin are filled from two different value names, so they are
            ' stored independently.
            TimeoutText.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126195), String.Empty))

            ' The named option check boxes use the same False fallback as the numbered ones.
            UpdateCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False))
            LogCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False))
            TrayIconCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252680), False))
            GeneralOptionCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124780), False))
            AutoStartCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125339), False))

            ' EncodingChoice's setting name differs from the third argument it was bound with in
            ' LoadForm.
            EncodingChoice.EditValue = AppHelper.ParseIntOrNull(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125288), String.Empty)))
            ' The fallback here is a string rather than a number, and CDec converts either the
            ' stored value or that string to Decimal. A value CDec cannot convert throws, which
            ' leaves every control after this line unloaded.
            RetryCountSpin.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126008), CallerVerifier.GetString2(-1144099316)))
            TextEdit04.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty))
            TextEdit03.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty))
            TextEdit02.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty))
            ' CheckEdit22 sits among the text fields but follows the same CBool and False fallback
            ' rule.
            CheckEdit22.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126852), False))
            TextEdit06.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126789), String.Empty))
            TextEdit05.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126711), String.Empty))
            TextEdit07.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127065), String.Empty))


            ' This uses the same fallback string as RetryCountSpin, converted the same way through
            ' CDec.
            TimeoutSpin.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126333), CallerVerifier.GetString2(-1144099316)))

            ' This is the last assignment, so an exception on any earlier line leaves it unset.
            DebugCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127718), False))

        Catch ex As Exception
            ' Only one alert appears however many values are bad, because the first failure ends
            ' the method.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
