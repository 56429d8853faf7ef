' Loads a stored list of page numbers and manages closing the form. FormClosing asks whether to
' save pending changes and can cancel the close, including when dependency or child checks fail
' for a nonzero CardId. FormClosed runs only once closing is no longer cancelled. It saves the
' window bounds and a checkbox state, releases the pole display and clears the form's registration
' with ServiceRegistry.
Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit

    Private Sub LoadPageNumbers()
        ' Loading is skipped entirely when the first CodeChars entry matches this stored string.
        If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then Return
        Try
            ' An empty setting leaves Text27 and Numbers2 as they were.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059824), String.Empty).ToString().Length > 0 Then
                ' Semicolons become commas, so "1;2,3" gives Numbers2 = [1, 2, 3].
                Text27 = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059824), String.Empty).ToString().Replace(";"c, ","c)
                ' A non-numeric or empty piece, such as from a trailing comma, makes Integer.Parse
                ' throw. Text27 is already updated by then, but Numbers2 is not, and the error is
                ' shown for 10 seconds.
                Me.Numbers2 = Text27.Split(New Char() {","c}).Select(Function(value As String) Integer.Parse(value)).ToList()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143059848) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OnFormClosedCleanup(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' The checkbox state is stored as a DWord.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142757092), SecondCheckEdit.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            ' This inner Try keeps a failing Dispose from skipping the deregistration below.
            Try
                If _usePoleDisplay Then
                    If _poleDisplay IsNot Nothing Then _poleDisplay.Dispose()
                End If
            Catch ex As Exception
            End Try
            ServiceRegistry.SetRecordEditForm5(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfirmSaveOnClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Either flag skips both the save prompt and the dependency checks.
            If Flag31 Then Return
            If _closeWithoutPrompt Then Return
            If HasPendingChanges() Then
                Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    If Not ValidateTransaction() Then
                        e.Cancel = True
                        Return
                    End If
                    OnSaveItemClickAsync(Nothing, Nothing)
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
            If CardId <> 0 Then
                ' And evaluates both checks even when the first fails. The form closes only if
                ' both pass.
                If CanProceedWithDependencies() And CanProceedWithChildren(False) Then Return
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
