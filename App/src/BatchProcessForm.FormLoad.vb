' Prepares the batch form when it opens. Each lookup gets its source text built into its Tag and
' is bound from that Tag. Saved choices are then restored from DataAccess.SettingsKey, along with
' dates, the passed file list, the archive option and a path mask. Any exception stops the
' remaining steps and shows a timed alert. The Finally block still translates the form and runs
' OnToggleVisibility, so those happen even after a partial load.
Partial Public NotInheritable Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Filled only when _filePathsText is non-empty, by splitting it on commas; otherwise it stays
    ''' Nothing.
    ''' </summary>
    Private _filePaths() As String
    Private _savedIdsText As String

    ''' <summary>
    ''' Each lookup is bound before its EditValue is set or validated. For example, the LocaleChoice
    ''' check needs the binding done earlier, so moving a bind below its value assignment changes
    ''' what the editor holds.
    ''' </summary>
    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            EndDateEdit.Text = AppHelper.GetTodayShortDate()
            ' The Tag is written first because the next line passes that same Tag text to
            ' BindLookUpFromFile. Every bind call here shares the same third argument and ends
            ' with False, 12.
            LanguageChoice.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(LanguageChoice, CStr(LanguageChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)
            ' Fixed pieces alternate with TranslationModule.Translate results, so the lookup's
            ' source text follows the current translation. LocaleChoice is built the same way with
            ' one more translated piece.
            RegionChoice.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(RegionChoice, CStr(RegionChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' The region's starting value comes from DataAccess2.GetIntByLookup, not from the
            ' settings key like the other choices.
            RegionChoice.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
            CategoryChoice.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(CategoryChoice, CStr(CategoryChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)
            LocaleChoice.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
            GridHelper.BindLookUpFromFile(LocaleChoice, CStr(LocaleChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ThemeChoice.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(ThemeChoice, CStr(ThemeChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
            TimeZoneChoice.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(TimeZoneChoice, CStr(TimeZoneChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)
            ' If ValidateLookUpEdit rejects the locale's current value, the value falls back to 1.
            If Not GridHelper.ValidateLookUpEdit(LocaleChoice, String.Empty, False, False) Then
                LocaleChoice.EditValue = 1
            End If
            ' A missing or empty stored value gives 0. Otherwise Integer.Parse is used, so
            ' non-numeric stored text throws into the Catch and skips every later loading step.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty) <> String.Empty Then
                ThemeChoice.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225))))
            Else
                ThemeChoice.EditValue = 0
            End If
            ' Follows the same rule as the theme: empty gives 0, otherwise the stored text is
            ' parsed.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty) <> String.Empty Then
                TimeZoneChoice.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300))))
            Else
                TimeZoneChoice.EditValue = 0
            End If
            ServerNameEdit.Text = CallerVerifier.GetString2(-1144105114)
            ' A stored 0, or no stored value, clears the choice to DBNull.
            LanguageChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169596), System.DBNull.Value))
            PrimaryChoice.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(PrimaryChoice, CStr(PrimaryChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            SecondaryChoice.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(SecondaryChoice, CStr(SecondaryChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)
            TertiaryChoice.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(TertiaryChoice, CStr(TertiaryChoice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            StartDateEdit.Text = AppHelper.GetTodayShortDate()
            ' Example: "a,b,c" gives three paths. The memo shows the raw text, and the second tab
            ' caption becomes the translated label, a fixed piece, "3", and a closing piece.
            If _filePathsText.Length > 0 Then
                _filePaths = _filePathsText.Split(","c)
                NotesMemo.Text = _filePathsText
                SecondTabPage.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170303)) & CallerVerifier.GetString2(-1144066716) & _filePaths.Length.ToString & CallerVerifier.GetString2(-1144100262)
            End If
            ' Visibility depends only on the first entry of FormLauncher.CodeChars compared with a
            ' fixed string. The Checked value set in either branch is then replaced by the query
            ' result below.
            Dim use_it As Boolean = CStr(FormLauncher.CodeChars(0)) <> CallerVerifier.GetString2(-1144099316)
            If use_it = False Then
                ArchiveCheck.Checked = False
                ArchiveCheck.Visible = False
            Else
                ArchiveCheck.Checked = True
                ArchiveCheck.Visible = True
            End If
            ' A count above zero checks the box even when it was hidden above. So an invisible box
            ' can still be checked.
            If DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169645)) > 0 Then
                ArchiveCheck.Checked = True
            Else
                ArchiveCheck.Checked = False
            End If
            ' Stored 0 or missing values become DBNull, the same as for LanguageChoice.
            PrimaryChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169968), System.DBNull.Value))
            SecondaryChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143170034), System.DBNull.Value))
            TertiaryChoice.EditValue = AppHelper.ZeroToDbNull(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169568), System.DBNull.Value))
            ' The stored setting takes precedence over MainMenuHelper.ApplicationPath. Either one
            ' is prefixed with the same fixed piece and used as a Simple mask. If both are empty,
            ' the mask is left unchanged.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty) <> String.Empty Then
                PathEdit.Properties.Mask.EditMask = CStr(CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty))
                PathEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                PathEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                PathEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            End If
            ' Runs after the mask branch, whichever branch set the mask.
            PathEdit.Text = FormLauncher.ConnectionLabel
        Catch ert As System.Exception
            ' The message is shown with 10000 as the duration argument and nothing is rethrown, so
            ' the form still opens with whatever loaded before the failure.
            GridHelper.ShowTimedAlert(ert.Message.ToString, 10000)
        Finally
            ' Runs on success and failure alike. OnToggleVisibility receives Nothing for both
            ' arguments, so it cannot rely on sender or event data.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            OnToggleVisibility(Nothing, Nothing)
        End Try
    End Sub

End Class
