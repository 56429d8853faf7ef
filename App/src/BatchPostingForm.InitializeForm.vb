' Sets up the batch posting form when it loads. Each lookup choice gets a source text built in its
' Tag and is bound through GridHelper.BindLookUpFromFile, and then saved values from
' DataAccess.SettingsKey are applied. Every lookup is bound before any value is assigned to it, so
' a restored setting always lands on a lookup that already has its list. Both dates start at
' today, and the items in _selectedItemsText fill the notes and the tab caption. The server field
' gets its input mask before its text, and the Finally block runs even when a step fails.
Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private fields"
#End Region

    ''' <summary>
    ''' Runs once, on the form's Load event. All the steps share one Try, so the first exception
    ''' skips every step after it, and those controls keep their designer values.
    ''' </summary>
    Private Sub InitializeForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.EndDate.Text = AppHelper.GetTodayShortDate
            ' The Tag keeps the composed source text: a prefix, a label formatted by
            ' DataAccess.FormatLabelText, and a suffix. The next line reads it back with CStr, so
            ' the Tag must be set before the bind call.
            Me.LevelChoice.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), "", False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(Me.LevelChoice, CStr(Me.LevelChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), "", False, 12)

            ' Unlike the label-based Tags, this one alternates fixed pieces with translated ones,
            ' so the entries follow the current language.
            Me.ModeChoice.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(Me.ModeChoice, CStr(Me.ModeChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), "", False, 12)
            ' The value is assigned only after the lookup is bound on the line above.
            Me.ModeChoice.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))

            Me.FourthChoice.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(Me.FourthChoice, CStr(Me.FourthChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)

            ' Built the same way as the ModeChoice Tag, but with four translated pieces instead of
            ' three.
            Me.ExtraChoice.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
            GridHelper.BindLookUpFromFile(Me.ExtraChoice, CStr(Me.ExtraChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), "", False, 12)

            Me.FirstChoice.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(Me.FirstChoice, CStr(Me.FirstChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

            Me.LanguageChoice.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(Me.LanguageChoice, CStr(Me.LanguageChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)

            ' If ExtraChoice does not pass validation after binding, for example because it has no
            ' value, it falls back to 1.
            If Not GridHelper.ValidateLookUpEdit(Me.ExtraChoice, "", False, False) Then Me.ExtraChoice.EditValue = 1

            ' A missing setting comes back as "" and is passed to SetLookUpEditValue as an empty
            ' string.
            GridHelper.SetLookUpEditValue(Me.FirstChoice, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), "")), False)
            GridHelper.SetLookUpEditValue(Me.LanguageChoice, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), "")), False)

            Me.HeaderLabel.Text = CallerVerifier.GetString2(-1144105114)

            ' A stored 0 means no saved level, so the choice is left empty as DBNull rather than
            ' set to 0; so does a level never saved.
            Me.LevelChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169596), DBNull.Value))

            Me.ThemeChoice.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), "", False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.ThemeChoice, CStr(Me.ThemeChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), "", False, 12)

            Me.SecondChoice.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), "", False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(Me.SecondChoice, CStr(Me.SecondChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), "", False, 12)

            Me.ThirdChoice.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), "", False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(Me.ThirdChoice, CStr(Me.ThirdChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), "", False, 12)

            ' Both dates start at today, so the default range covers a single day.
            Me.StartDate.Text = AppHelper.GetTodayShortDate

            ' An empty list skips this block, leaving the notes and the tab caption as they were.
            ' Split keeps empty entries, so "a,,b" counts as 3 and "a,b," also counts as 3.
            If _selectedItemsText.Length > 0 Then
                _selectedFiles = _selectedItemsText.Split(","c)
                Me.NotesMemo.Text = _selectedItemsText
                ' The caption is the translated text, a separator, the item count and a suffix;
                ' for "a,b,c" the count is 3.
                Me.OptionsTabPage.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170303)) & CallerVerifier.GetString2(-1144066716) & _selectedFiles.Length.ToString & CallerVerifier.GetString2(-1144100262)
            End If

            ' These three use the same rule as the level: a stored 0, or no stored value, becomes
            ' DBNull, which leaves the choice empty.
            Me.ThemeChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169968), DBNull.Value))
            Me.SecondChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143170034), DBNull.Value))
            Me.ThirdChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169568), DBNull.Value))

            ' The saved setting takes priority over MainMenuHelper.ApplicationPath. If both are
            ' empty, the mask is not changed.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), "") <> "" Then
                Me.ServerText.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), "")
                Me.ServerText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                Me.ServerText.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                Me.ServerText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            End If

            ' The text is set after the mask is configured, so it is entered under the new mask.
            Me.ServerText.Text = FormLauncher.ConnectionLabel

        Catch ex As Exception
            ' The message is shown in a timed alert with a duration argument of 10000 instead of
            ' being rethrown, so the form still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs whether or not initialization failed, so a form that stopped
            ' partway is still translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ' The checkbox handler is called directly with Nothing for both sender and e, so any
            ' control states it sets apply from the start.
            OnCheckBoxToggled(Nothing, Nothing)
        End Try

    End Sub

End Class
