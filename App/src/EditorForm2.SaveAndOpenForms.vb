' Handlers for the settings editor: input validation, saving, and opening related windows.
' SaveSettings checks the numeric editors with ValidateInputs, then runs one SQL batch. The batch
' holds the record update and, when the selected mode changed, one extra statement built from
' MainMenuHelper.EditionName and FormLauncher.ColorSchemeIndex. Only a successful batch copies the
' editor values into the shared FormLauncher and MainMenuHelper properties. The open handlers show
' a wait form, reuse an owned window when FormLauncher.ActivateOwnedForm finds one, and otherwise
' create, own and show a new window.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab

Partial Public NotInheritable Class EditorForm2
    Inherits XtraForm

#Region "Funkciók"

    ''' <summary>
    ''' Returns False and shows a warning for the first editor whose value is out of range; 0 to 6
    ''' for the two size editors and 0 to 4 for the other two, both ends inclusive, so 6 passes and
    ''' 7 fails.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            ' VB's Or evaluates both comparisons; any exception from comparing EditValue is caught
            ' below and also yields False.
            If SpinEdit_MeretSzelesseg.EditValue < 0 Or SpinEdit_MeretSzelesseg.EditValue > 6 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142094316)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If SpinEdit_TamPont1.EditValue < 0 Or SpinEdit_TamPont1.EditValue > 4 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142093941)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If NoteText.EditValue < 0 Or NoteText.EditValue > 4 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142093941)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If RemarksText.EditValue < 0 Or RemarksText.EditValue > 6 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142094316)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

        Catch ex As Exception
            ' A failed comparison shows the exception text and counts as invalid input, so
            ' SaveSettings stops.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ' Reached only when all four checks passed.
        Return True
    End Function

#End Region

#Region "Alapok"

    ''' <summary>
    ''' Builds the command list first and applies the new values to shared state only after the
    ''' database batch succeeds, so a failed save leaves FormLauncher and MainMenuHelper unchanged.
    ''' </summary>
    Private Sub SaveSettings(sender As Object, e As ItemClickEventArgs)
        Try
            ' Exit Sub still passes through the Finally block, so CheckLicenseState runs even when
            ' validation fails.
            If ValidateInputs() = False Then Exit Sub

            Dim _cmd As New List(Of String)
            ' The first batch entry is the statement DataAccess2.BuildUpdateSql returns for this
            ' form's table, key column, column list, bound controls and SelectedId.
            _cmd.Add(DataAccess2.BuildUpdateSql(Me, TableName, KeyColumn, TableColumns, _controls, SelectedId, Nothing, Nothing, String.Empty, False, String.Empty))
            ' The extra statement is added only when the mode selector differs from ModeIndex; an
            ' unchanged mode sends the record statement alone.
            If ModeIndex <> BarEditItem_Eszkoz.EditValue Then
                ' Values 1, 2 and 3 each set EditionName; any other value leaves the previous
                ' EditionName in place for the statement below.
                If BarEditItem_Eszkoz.EditValue = 1 Then
                    MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144125052)
                ElseIf BarEditItem_Eszkoz.EditValue = 2 Then
                    MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293521)
                ElseIf BarEditItem_Eszkoz.EditValue = 3 Then
                    MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293512)
                End If
                If DataAccess.IsDirty Then
                    _cmd.Add(CallerVerifier.GetString2(-1142094038) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142093616) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142093758) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142093313))
                Else
                    _cmd.Add(CallerVerifier.GetString2(-1142093413) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142093107) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142093267) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142093632) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1142092918))
                End If
            End If

            ' Runs every entry of _cmd in one call, passing 30 along with the list; the True/False
            ' result decides between applying the values and showing the failure alert.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, _cmd, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' From here on, the editors' values become the application-wide settings read
                ' through FormLauncher and MainMenuHelper.
                FormLauncher.ColorSchemeIndex = SpinEdit_MeretSzelesseg.EditValue
                FormLauncher.DiscountPrecision = SpinEdit_TamPont1.EditValue
                FormLauncher.TaxPrecision = DateEdit.EditValue
                FormLauncher.QuantityPrecision = RemarksText.EditValue
                FormLauncher.UnitPrecision = NoteText.EditValue
                ' GetEditionName is called right after the precision values are stored, before the
                ' remaining settings are copied.
                MainMenuHelper.GetEditionName()
                FormLauncher.IsFirstRun = BarCheckItem_HC.Checked
                FormLauncher.ElapsedTicks = PageSpin.EditValue
                FormLauncher.StatusFlag = FilterLookUp.EditValue
                FormLauncher.MaxTextLength = SizeSpin.EditValue
                ' The editor holds a percentage, so 15 is stored as 0.15.
                FormLauncher.PendingAmount = SpinEdit_EsemenySzazalek.EditValue / 100
                FormLauncher.ShowDetails = EnabledCheck.Checked
                MainMenuHelper.ProfileName = NameText.Text
                MainMenuHelper.ApplicationPath = RecipientText.Text
                MainMenuHelper.HostName = ZipText.Text
                MainMenuHelper.PortNumber = ReplyText.Text
                MainMenuHelper.CredentialToken = FaxText.Text
                FormLauncher.ConnectionLabel = CopyText.Text
                FormLauncher.UserLabel = BccText.Text
                ' ExitCode takes the lookup value only when GridHelper.ValidateLookUpEdit accepts
                ' the lookup; otherwise it is reset to 0.
                If GridHelper.ValidateLookUpEdit(CcLookUp, String.Empty, False, False) Then FormLauncher.ExitCode = CcLookUp.EditValue Else FormLauncher.ExitCode = 0
                ' GetValue falls back to False when the named setting is absent; the notice
                ' appears only when the stored value equals 1.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False) = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                End If
            Else
                ' A False result from the batch shows a timed alert (10000 passed); the shared
                ' values keep their previous state.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144324956), 10000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after every save attempt: success, failure, exception or early exit.
            LicenseManager.CheckLicenseState()
        End Try
    End Sub

    Private Sub RenameTitle(sender As Object, e As EventArgs)
        Try
            ' Writes the chosen path back into the text box, which fires TextChanged and refreshes
            ' the preview; any exception is swallowed and the old path stays.
            TextEdit_FajlElerese.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144197401), TextEdit_FajlElerese.Text, False, CallerVerifier.GetString2(-1144197463), String.Empty)
        Catch ex1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every text change, including each keystroke, so a partly typed path clears the image
    ''' until it names an existing file.
    ''' </summary>
    Private Sub UpdatePreviewImage(sender As Object, e As EventArgs) Handles TextEdit_FajlElerese.TextChanged
        ' An existing file is loaded into the picture box; a missing or empty path clears it.
        If IO.File.Exists(TextEdit_FajlElerese.Text) Then
            PictureBox_Tervezes_Kep.Image = Bitmap.FromFile(TextEdit_FajlElerese.Text)
        Else
            PictureBox_Tervezes_Kep.Image = Nothing
        End If
    End Sub

    Private Sub HideFirstColumn(sender As Object, e As EventArgs)
        Try
            ' Index 0 is the view's first column; an exception, e.g. when the view has no columns
            ' yet, is swallowed.
            SearchLookUp1.Properties.View.Columns(0).Visible = False
        Catch ex1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Intentionally does nothing when invoked.
    ''' </summary>
    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The wait form stays up while the window is created; the Finally block closes it whether or
    ''' not creation throws.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' When ActivateOwnedForm returns False, a new MainForm9 is made and added as an owned
            ' window, so it is minimized and closed together with this form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617658)) Then
                Dim szert_bt_Reszletek As New MainForm9()
                Me.AddOwnedForm(szert_bt_Reszletek)
                szert_bt_Reszletek.Show()
            End If

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowHelpOnF9(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' The & operator turns 174 into text appended to the translated message.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 174, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as OpenDetailForm, but the name given to ActivateOwnedForm differs, and a new
    ''' ExportForm4 is created when no match is found.
    ''' </summary>
    Private Sub OpenListForm(sender As Object, e As ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142092948)) Then
                Dim szert_bt_Lista As New ExportForm4()
                Me.AddOwnedForm(szert_bt_Lista)
                szert_bt_Lista.Show()
            End If

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub PickTextFile(sender As Object, e As EventArgs)
        Try
            ' Only a non-empty result replaces the memo text and triggers the 5000 alert; an empty
            ' result or an exception leaves the memo unchanged.
            Dim _Eredmeny As String = LicenseManager.GetActivationCode(True)
            If _Eredmeny.Length > 0 Then
                NotesMemo.Text = _Eredmeny
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142092944)), 5000)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This and the next two handlers differ only in the mode text passed to DocumentEditorForm;
    ''' all three need a saved record.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Try
            ' SelectedId 0 means no record is loaded, so no window opens.
            If SelectedId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The button stays disabled while the window opens and is re-enabled in Finally, even
            ' after an error.
            OkButton2.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' All three document handlers pass the same name to ActivateOwnedForm, so an already
            ' open document window from any of them is activated rather than a new one made with
            ' this handler's mode.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                ' The window receives TableName, a mode text and SelectedId, which links it to the
                ' current record.
                Dim szert_bt_Letoltes As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, TableName, CallerVerifier.GetString2(-1144324341), CallerVerifier.GetString2(-1144101327), SelectedId, String.Empty)
                Me.AddOwnedForm(szert_bt_Letoltes)
                szert_bt_Letoltes.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            OkButton2.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenPreviewForm(sender As Object, e As EventArgs)
        Try
            If SelectedId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            OkButton2.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                ' The mode text here differs from the one in OpenReportForm; everything else is
                ' the same.
                Dim szert_bt_Feltoltes As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, TableName, CallerVerifier.GetString2(-1144324325), CallerVerifier.GetString2(-1144101327), SelectedId, String.Empty)
                Me.AddOwnedForm(szert_bt_Feltoltes)
                szert_bt_Feltoltes.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            OkButton2.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDocumentViewer(sender As Object, e As EventArgs)
        ' Passes the memo's current text as is, with 890 and 700; no empty check is made here.
        FormLauncher.OpenRecordWindow(NotesMemo.Text, False, 890, 700, String.Empty)
    End Sub

    Private Sub OpenExportForm(sender As Object, e As EventArgs)
        Try
            If SelectedId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            OkButton2.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                ' Third mode text; the record check, button disabling and window reuse are the
                ' same as in the two handlers above.
                Dim szert_bt_Torles As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, TableName, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), SelectedId, String.Empty)
                Me.AddOwnedForm(szert_bt_Torles)
                szert_bt_Torles.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            OkButton2.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

End Class
