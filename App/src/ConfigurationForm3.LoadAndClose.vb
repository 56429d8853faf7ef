' Prepares the form on load and saves its bounds on close. Loading checks a feature permission,
' reads the table schema for _caption, and collects the form's controls against that schema. It
' then restores the saved bounds and either resets the inputs or builds a selection and reloads
' the grid, depending on _allowMultiple. RestoreFormBounds in load pairs with SaveFormBounds on
' close.
#Region "Imports"

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

#End Region

Partial Public NotInheritable Class ConfigurationForm3
    Inherits XtraForm

#Region "Declarations"

#End Region

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When the feature check fails, the splash screen is closed before the error box is
            ' shown.
            If Not MainMenuHelper.IsFeatureAllowed(75, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 75 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            Cursor = Cursors.WaitCursor

            _cachedEntry = DataAccess2.GetTableSchema(_caption)
            ' A schema without Fields leaves nothing to bind, so the form closes and Return skips
            ' the remaining setup; Finally still runs.
            If _cachedEntry.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Return
            End If

            _dataSourceName = CallerVerifier.GetString2(-1144101327)
            ' This needs _cachedEntry, so the schema must be read first.
            _controls = GridHelper.CollectFormControls(Me, _cachedEntry)

            FormLauncher.RestoreFormBounds(Me, 1005, 570)

            InitializeTags()
            If _allowMultiple Then
                SecondBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144241714))
                RemoveItemButton.Visible = False
                ResetInputs()
            Else
                SecondBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                RemoveItemButton.Visible = True
                ' The selection is built from the schema fields, so it relies on the Fields check
                ' above.
                _activeSelection = SqlClauseBuilder.BuildArrayValueList(_caption, _cachedEntry.Fields, True)

                ReloadGrid(_pageIndex)
            End If
        Catch ex As Exception
            ' Exceptions from any step are shown as a timed alert and not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally runs after success, early Return or exception alike, so translation always
            ' happens and the wait cursor is always cleared.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            Cursor = Cursors.Arrow
        End Try
    End Sub

#Region "Designer Components"

#End Region

End Class
