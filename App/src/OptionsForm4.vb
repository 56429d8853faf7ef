' Checks that feature 217 is allowed, then, behind a wait form, gives each lookup editor a Tag
' string and binds the editor through GridHelper using that Tag, and then loads settings. Texts
' come from CallerVerifier.GetString2 by integer key, and user-facing parts pass through
' TranslationModule. OnFormLoad calls InitializeControlTags, which ends with LoadSettings(True),
' and then OnFormLoad calls LoadSettings(True) again.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class OptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception is shown in a message box after a fixed prefix. The Finally block translates
    ''' the form and closes the splash on every path, including the denied-feature branch.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When the check fails, the splash is closed before the error box appears, and the
            ' message includes the number 217 and AppHelper.AppInfo. Execution then goes on to the
            ' lines after Me.Close.
            If MainMenuHelper.IsFeatureAllowed(217, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(217) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The wait form is owned by Me and is closed again in Finally.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            InitializeControlTags()
            LoadSettings(True)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142048978) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Because this runs in Finally, the form is translated even when loading threw.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each editor's Tag is set first and then passed back as CStr(Tag) to the binder, so the Tag
    ''' keeps the exact string used for binding. Every bind call passes the same key, -1144101327,
    ''' as its third argument. If one binding throws, the bindings after it and LoadSettings are
    ''' skipped.
    ''' </summary>
    Private Sub InitializeControlTags()
        Try
            Dim criIcon As String
            ' The Tag is a prefix, then the FormatLabelText result, then a suffix. Here
            ' FormatLabelText's second argument has DataAccess.FalseText appended.
            LookUpEdit.Tag = CallerVerifier.GetString2(-1142048965) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), CallerVerifier.GetString2(-1144209865) & DataAccess.FalseText, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookUpEdit, CStr(LookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            SearchLookUpEdit.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            ' Only SearchLookUpEdit uses the database binder. It passes Properties.View as the
            ' grid to fill and two True flags where the file binders take False and 12.
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit, SearchLookUpEdit.Properties.View, CStr(SearchLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            FourthLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(FourthLookUp, CStr(FourthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)

            ' criIcon joins nine translated captions, each after a fixed piece, and ends with a
            ' closing piece. It is built once, so the three editors below get identical Tags and
            ' the same data key.
            criIcon = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288374)) &
                CallerVerifier.GetString2(-1144288407) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288498)) &
                CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288023)) &
                CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288010)) &
                CallerVerifier.GetString2(-1144288047) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288113)) &
                CallerVerifier.GetString2(-1144288146) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288188)) &
                CallerVerifier.GetString2(-1144288223) & TranslationModule.Translate(CallerVerifier.GetString2(-1144288225)) &
                CallerVerifier.GetString2(-1144287750) & TranslationModule.Translate(CallerVerifier.GetString2(-1144287792)) &
                CallerVerifier.GetString2(-1144287817) & TranslationModule.Translate(CallerVerifier.GetString2(-1144287891)) & CallerVerifier.GetString2(-1144185672)

            LookUpEdit2.Tag = criIcon
            GridHelper.BindLookUpFromFile(LookUpEdit2, CStr(LookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            SecondLookUp.Tag = criIcon
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            FirstLookUp.Tag = criIcon
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            ' Follows the prefix, label, suffix pattern with an empty second argument, like
            ' FourthLookUp.
            ThirdLookUp.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(ThirdLookUp, CStr(ThirdLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            ' Settings load only after every binding above has succeeded.
            LoadSettings(True)
        Catch ex As Exception
            ' The Finally block is empty, so bindings made before an error stay in place.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142048636) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

End Class
