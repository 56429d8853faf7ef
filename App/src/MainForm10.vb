' Tool form whose buttons each run one maintenance or export job after a Yes/No/Cancel
' confirmation, reporting progress on the shared ProgressBar. On load it checks whether feature
' 197 is allowed, closing the form if it is not, and seeds the range editors. The range editors
' feed the range export. The shared database and export settings live in DataAccess, DataAccess2
' and the SalesReports, ExportHelper and ReportExporter helpers, which these handlers only call in
' sequence.
Imports DevExpress.XtraEditors

Public NotInheritable Class MainForm10
    ''' <summary>
    ''' Form-level shortcuts: F9 shows an information box, and Alt+Shift+F10 makes the
    ''' ShowInfoButton visible; nothing here hides it again.
    ''' </summary>
    Private Sub MainForm10_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' The number 197 is appended to the translated text, the same feature number checked
            ' in MainForm10_Load.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 197, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            Me.ShowInfoButton.Visible = True
        End If

    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        ' Each confirmation uses YesNoCancel with Button2 (No) as default, so pressing Enter does
        ' nothing; only an explicit Yes runs the job, and No and Cancel behave the same.
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ExportHelper.RunBatchWithProgress(0, 0, True, ProgressBar, String.Empty)
        End If
    End Sub

    Private Sub RangeButton_Click(sender As Object, e As EventArgs) Handles RangeButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' CInt turns the editor values into the inclusive-looking start and end bounds; an
            ' empty editor (Nothing) converts to 0, while text that is not numeric throws here,
            ' outside any Try.
            ExportHelper.RunRangeExportWithProgress(CInt(StartValueEdit.EditValue), CInt(EndValueEdit.EditValue), True, ProgressBar, String.Empty)
        End If
    End Sub

    Private Sub MainForm10_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When the feature check fails the user sees an error with the feature number and
            ' AppInfo, and Close is requested, but the remaining lines of this handler still run
            ' before the form goes.
            If Not MainMenuHelper.IsFeatureAllowed(197, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 197 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The range defaults to 1 through the integer returned by the scalar query, e.g. a
            ' result of 250 gives the range 1..250 for RangeButton.
            StartValueEdit.EditValue = 1
            EndValueEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143855359))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally translates the form's captions whether the check and query succeed or throw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub CheckButton_Click(sender As Object, e As EventArgs) Handles CheckButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The id list is read first and passed whole to the sync; a True result is
                ' reported with the error-style alert for 5 seconds, a False result with the timed
                ' alert for 10 seconds.
                If SalesReports.SyncIdListWithProgress(DataAccess2.ReadIntList(CallerVerifier.GetString2(-1143555066)), ProgressBar) Then
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822746)), 5000)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822765)), 10000)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckSecondButton_Click(sender As Object, e As EventArgs) Handles CheckSecondButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Same flow as CheckButton_Click but with a different id query and the
                ' ProcessIdsWithProgress routine; the outcome messages and timings are identical.
                If SalesReports.ProcessIdsWithProgress(DataAccess2.ReadIntList(CallerVerifier.GetString2(-1143854851)), ProgressBar) Then
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822746)), 5000)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822765)), 10000)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            SalesReports.SendCheckRequest()
        End If
    End Sub

    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        ' The job only runs when DataAccess.IsDirty is set; otherwise an error box is shown and no
        ' confirmation is asked.
        If Not DataAccess.IsDirty Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143837201)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                SalesReports.NotifyWithProgress(DataAccess.ConnectionString, ProgressBar, True)
            End If
        End If
    End Sub

    Private Sub ShowInfoButton_Click(sender As Object, e As EventArgs) Handles ShowInfoButton.Click
        Try
            ' The command text is assembled from 21 fixed segments with
            ' DataAccess.ExportFolderName inserted between each pair, 20 times in all, so changing
            ' the folder name changes every reference at once.
            DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144628505) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628570) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628604) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628622) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628695) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628735) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628238) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628314) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628352) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628358) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628386) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628432) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628460) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628005) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628082) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628108) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628178) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628220) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143854935) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144627753) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143854969), 30, True, False, True)
        Catch

        End Try
    End Sub

    Private Sub AutoArrangeButton_Click(sender As Object, e As EventArgs) Handles AutoArrangeButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' The refresh runs before the dirty check, so the check sees whatever state the
            ' refresh leaves; the notify step then matches UpdateButton_Click.
            ExportHelper.RefreshDataView()
            If DataAccess.IsDirty Then
                SalesReports.NotifyWithProgress(DataAccess.ConnectionString, ProgressBar, True)
            End If
        End If
    End Sub

    Private Sub BatchButton_Click(sender As Object, e As EventArgs) Handles BatchButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Two script entries are queued and run in list order by RunScriptsWithProgressAndSql;
            ' the warning notice appears only when that call returns True.
            Dim listTable As New List(Of String)
            listTable.Add(CallerVerifier.GetString2(-1143854958))
            listTable.Add(CallerVerifier.GetString2(-1143855062))
            If DataAccess2.RunScriptsWithProgressAndSql(Me, listTable, 200, ProgressBar, 0, True, Nothing, String.Empty, Nothing, True, String.Empty) Then
                GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)))
            End If
        End If
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' The three exports run one after another on the UI thread, sharing the same
            ' ProgressBar, so each one restarts the bar's progress; a later export starts only
            ' after the earlier one returns.
            SalesReports.SendFlaggedWithProgress(True, ProgressBar, String.Empty)
            ReportExporter.ExportCheckedRows(True, ProgressBar, String.Empty)
            ExportHelper.ExportCheckedRows(True, ProgressBar, String.Empty)

        End If
    End Sub

    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            ' If an owned form matching the given name can be brought forward, nothing new is
            ' created; only otherwise is a grid form built.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                ' ControlTypeName is set before the constructor call because the new grid form
                ' receives it as its first argument.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143575060)
                ' The grid form opens at 1024 by 728 with all ten Boolean options set to True and
                ' the trailing optional arguments left as Nothing.
                Dim gridForm As New GridForm8(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143574535), 1024, 728, CallerVerifier.GetString2(-1143363235), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                ' Making it an owned form keeps it above this form and closes it when this form
                ' closes, as WinForms does for owned forms.
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            ' Any failure while finding or creating the grid form is shown as a 10-second timed
            ' alert instead of propagating.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
