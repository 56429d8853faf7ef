' Guards a backup window behind a level-200 feature check on load, then lets two buttons run
' export routines after a Yes/No/Cancel confirmation, passing the form's ProgressBar to each.
Imports DevExpress.XtraEditors

Public NotInheritable Class ProgressForm

    Private Sub cmdBackup_Click(sender As Object, e As EventArgs) Handles cmdBackup.Click

        ' Only Yes continues; No, Cancel or closing the box does nothing, and Button2 (No) is the
        ' default.
        If XtraMessageBox.Show(TranslationModule.Translate("Proceed with database backup utility?"), TranslationModule.Translate("Proceed?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ReportExporter.ExportListWithSplash(ProgressBar, String.Empty, True)

        End If
    End Sub

    Private Sub Backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' On refusal the form closes and Exit Sub skips the rest of the Try.
            If Not MainMenuHelper.IsFeatureAllowed(200, CallerVerifier.GetString2(-1144247508)) Then
                ' The level shown is the literal 200 given to the check.
                XtraMessageBox.Show(TranslationModule.Translate("You are logged in as level ") & 200 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Restricted!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ' Errors only raise a timed alert, leaving the form open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, even after Me.Close().
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub cmdRestore_Click(sender As Object, e As EventArgs) Handles cmdRestore.Click

        ' Uses the same prompt as the backup button.
        If XtraMessageBox.Show(TranslationModule.Translate("Proceed with database backup utility?"), TranslationModule.Translate("Proceed?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ReportExporter.ExportCheckedRows(True, ProgressBar, String.Empty)

        End If

    End Sub
End Class
