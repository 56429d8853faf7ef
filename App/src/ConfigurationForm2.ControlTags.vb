' Fills the form's lookup editors from files and saves its settings when the primary bar button is
' clicked. ApplyControlTags works through 35 lookup controls in a fixed order. For each one it
' builds a string, stores it in the control's Tag, and passes that Tag to
' GridHelper.BindLookUpFromFile. Controls in the same group get identical Tag and bind arguments.
' HandleItemClick calls SaveSettingsToRegistry and then GridHelper.ShowWarningNotice. The two
' handlers share no fields of their own; they reach the form only through its controls and these
' helper modules.
Partial Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each pair of lines first writes a control's Tag and then binds that control. The bind reads
    ''' the value back with CStr(Tag), so the order inside each pair matters: swapping the two lines
    ''' would bind from the old Tag, or from Nothing on first use. Every bind passes String.Empty,
    ''' False and 12 as its last three arguments. Only the control, its Tag, and two strings fetched
    ''' with CallerVerifier.GetString2 vary between calls. The composed string stays on the
    ''' control's Tag after binding.
    ''' </summary>
    Private Sub ApplyControlTags()
        Try
            ' FirstLookUp uses the pattern most of the form follows: a fixed prefix, then
            ' DataAccess.FormatLabelText on a fixed string with String.Empty and False, then a
            ' fixed suffix. Its bind uses the third-argument string that GetThemeLookUp and
            ' GetFormatLookUp also use, and a fourth-argument string no other control uses.
            Me.FirstLookUp.Tag = CallerVerifier.GetString2(-1144284462) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & CallerVerifier.GetString2(-1144284625)
            GridHelper.BindLookUpFromFile(Me.FirstLookUp, CStr(Me.FirstLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284666), String.Empty, False, 12)
            ' TwelfthLookUp, EleventhLookUp and ThirteenthLookUp get the same Tag. It inserts
            ' DataAccess.AppDataFolderName and a fixed separator between the prefix and the
            ' formatted label, so the Tag follows whatever that folder name holds when this runs.
            ' Each line evaluates the whole expression again, so FormatLabelText and
            ' AppDataFolderName are read three times, once per control.
            Me.TwelfthLookUp.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.TwelfthLookUp, CStr(Me.TwelfthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.EleventhLookUp.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.EleventhLookUp, CStr(Me.EleventhLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.ThirteenthLookUp.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.ThirteenthLookUp, CStr(Me.ThirteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ' Five controls share this Tag: FourteenthLookUp, SixteenthLookUp, FifteenthLookUp,
            ' GetModeLookUp and SecondLookUp. It alternates four fixed strings with three values
            ' passed through TranslationModule.Translate instead of FormatLabelText. Because of
            ' that, the Tag depends on the translation in effect when ApplyControlTags runs.
            ' Calling it again after the language changes would give different Tags.
            Me.FourteenthLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143409797)) & CallerVerifier.GetString2(-1142442097) & TranslationModule.Translate(CallerVerifier.GetString2(-1144168647)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143420260)) & CallerVerifier.GetString2(-1144185672)
            ' All five controls in this group bind with the same fourth-argument string, which is
            ' shared by no other group.
            GridHelper.BindLookUpFromFile(Me.FourteenthLookUp, CStr(Me.FourteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142442200), String.Empty, False, 12)
            Me.SixteenthLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143409797)) & CallerVerifier.GetString2(-1142442097) & TranslationModule.Translate(CallerVerifier.GetString2(-1144168647)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143420260)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(Me.SixteenthLookUp, CStr(Me.SixteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142442200), String.Empty, False, 12)
            Me.FifteenthLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143409797)) & CallerVerifier.GetString2(-1142442097) & TranslationModule.Translate(CallerVerifier.GetString2(-1144168647)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143420260)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(Me.FifteenthLookUp, CStr(Me.FifteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142442200), String.Empty, False, 12)
            Me.GetModeLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143409797)) & CallerVerifier.GetString2(-1142442097) & TranslationModule.Translate(CallerVerifier.GetString2(-1144168647)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143420260)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(Me.GetModeLookUp, CStr(Me.GetModeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142442200), String.Empty, False, 12)
            Me.SecondLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143409797)) & CallerVerifier.GetString2(-1142442097) & TranslationModule.Translate(CallerVerifier.GetString2(-1144168647)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143420260)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(Me.SecondLookUp, CStr(Me.SecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142442200), String.Empty, False, 12)
            ' SixthLookUp, FourthLookUp, FifthLookUp, NineteenthLookUp and ThirdLookUp share this
            ' Tag and the bind's fourth argument. Editing the expression for one of them without
            ' the others would make that control differ from the rest of its group.
            Me.SixthLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.SixthLookUp, CStr(Me.SixthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.FourthLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.FourthLookUp, CStr(Me.FourthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.FifthLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.FifthLookUp, CStr(Me.FifthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.NineteenthLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.NineteenthLookUp, CStr(Me.NineteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.ThirdLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.ThirdLookUp, CStr(Me.ThirdLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.SeventeenthLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.SeventeenthLookUp, CStr(Me.SeventeenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.TenthLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.TenthLookUp, CStr(Me.TenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.NinthLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.NinthLookUp, CStr(Me.NinthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.EighthLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.EighthLookUp, CStr(Me.EighthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.SeventhLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.SeventhLookUp, CStr(Me.SeventhLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.GetRegionLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetRegionLookUp, CStr(Me.GetRegionLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetLanguageLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetLanguageLookUp, CStr(Me.GetLanguageLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetCurrencyLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetCurrencyLookUp, CStr(Me.GetCurrencyLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ' EighteenthLookUp, GetTimeoutLookUp, GetDensityLookUp, GetScaleLookUp and
            ' GetOrientationLookUp share this Tag. They also share the bind's fourth argument,
            ' which appears in no other group.
            Me.EighteenthLookUp.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Me.EighteenthLookUp, CStr(Me.EighteenthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            Me.GetTimeoutLookUp.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Me.GetTimeoutLookUp, CStr(Me.GetTimeoutLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            Me.GetDensityLookUp.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Me.GetDensityLookUp, CStr(Me.GetDensityLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            Me.GetScaleLookUp.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Me.GetScaleLookUp, CStr(Me.GetScaleLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            Me.GetOrientationLookUp.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Me.GetOrientationLookUp, CStr(Me.GetOrientationLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            ' This starts the second run of the line-45 expression. It covers GetMarginLookUp,
            ' GetPaperLookUp, GetPrinterLookUp, GetColorLookUp, TwentiethLookUp and
            ' GetCopiesLookUp, and each one's Tag matches GetRegionLookUp's.
            Me.GetMarginLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetMarginLookUp, CStr(Me.GetMarginLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetPaperLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetPaperLookUp, CStr(Me.GetPaperLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetPrinterLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetPrinterLookUp, CStr(Me.GetPrinterLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetColorLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetColorLookUp, CStr(Me.GetColorLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.TwentiethLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.TwentiethLookUp, CStr(Me.TwentiethLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Me.GetCopiesLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.GetCopiesLookUp, CStr(Me.GetCopiesLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ' GetThemeLookUp is the only control bound with this Tag pattern and this fourth
            ' argument. Its third argument is the one FirstLookUp uses rather than the one most
            ' controls use.
            Me.GetThemeLookUp.Tag = CallerVerifier.GetString2(-1143376344) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592265), String.Empty, False) & CallerVerifier.GetString2(-1143375941)
            GridHelper.BindLookUpFromFile(Me.GetThemeLookUp, CStr(Me.GetThemeLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144863730), String.Empty, False, 12)
            ' GetFormatLookUp reuses the suffix and fourth argument of the SixthLookUp group but
            ' pairs them with its own prefix and label. Like FirstLookUp and GetThemeLookUp, it
            ' uses the less common third argument.
            Me.GetFormatLookUp.Tag = CallerVerifier.GetString2(-1143375980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592358), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.GetFormatLookUp, CStr(Me.GetFormatLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
        Catch ex As Exception
            ' The exception message and the number 10000 go to GridHelper.ShowTimedAlert. The
            ' exception is then handled here, so the caller continues with some controls possibly
            ' unbound.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time PrimaryItemButton is clicked. It saves first and shows the notice second, so
    ''' the notice appears only if SaveSettingsToRegistry returns without throwing.
    ''' </summary>
    Private Sub HandleItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrimaryItemButton.ItemClick
        ' The empty Catch ends the handler quietly on any exception. A failure in either the save
        ' or the notice produces no message from this method and does not reach the caller.
        Try
            SaveSettingsToRegistry()
            ' The notice is shown with String.Empty as its only argument, after the save has
            ' finished.
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
        End Try
    End Sub

End Class
