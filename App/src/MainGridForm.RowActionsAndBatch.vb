' Runs row-level and batch actions on the rows of MainGridView. Most handlers join a key column of
' the selected rows into a quoted list with GridHelper.JoinSelectedValuesQuoted. They then either
' build command text around that list and run it through DataAccess2, or pass the list to a child
' form opened as an owned form of this window. Ribbon-item and key handlers are thin wrappers that
' call the shared handlers with Nothing arguments. DataAccess.ControlTypeName holds each command
' text between building and executing it, and RestoreFilterState reloads the grid after a delete,
' archive or batch run reports success.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainGridForm
    Inherits XtraForm

    ''' <summary>
    ''' These flags are passed to FormLauncher.OpenReportList as its seventh and eighth arguments by
    ''' ShowFilterDialog; this file only reads them.
    ''' </summary>
    Dim reportOptionA, reportOptionB As Boolean
    ''' <summary>
    ''' The enable flag picks both the translated action word shown in the prompt and the command
    ''' template that is built. Only a Yes answer runs the command. Button2 is the default, so
    ''' pressing Enter without choosing does not confirm.
    ''' </summary>
    Private Sub ProcessSelected(ByVal enable As Boolean)
        Try
            ' With nothing selected, the method returns before any prompt, so no empty id list
            ' ever reaches the command text.
            If MainGridView.SelectedRowsCount = 0 Then Exit Sub
            Dim actionText As String
            If enable = True Then actionText = TranslationModule.Translate(CallerVerifier.GetString2(-1142683724)) Else actionText = TranslationModule.Translate(CallerVerifier.GetString2(-1142683797))
            ' The format string receives the action word as {0} and the selection count as {1};
            ' with three rows selected, {1} becomes 3.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142683840)), actionText, MainGridView.SelectedRowsCount),
                TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Every handler in this file passes the same two arguments here, so all of them
                ' read the same key column and get the same list format.
                Dim acID As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                ' The True template places DataAccess.ExportFolderName between its prefix and the
                ' id list, while the False template wraps only the id list. Both forms overwrite
                ' the shared DataAccess.ControlTypeName before it is executed on the next line.
                If enable = True Then DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142683513) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1142683573) & acID & CallerVerifier.GetString2(-1144100262) Else DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142683594) & acID & CallerVerifier.GetString2(-1144100262)
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
            End If

        Catch : End Try
    End Sub
    ''' <summary>
    ''' This handler passes False, the same path RunSelectedWithoutConfirm takes.
    ''' </summary>
    Private Sub ProcessSelectedClick(ByVal sender As Object, ByVal e As EventArgs)
        ProcessSelected(False) : End Sub
    ''' <summary>
    ''' Follows the launcher pattern used by several handlers here. An empty selection shows a
    ''' warning. Otherwise the wait form is shown, and ActivateOwnedForm is asked to bring forward
    ''' an already open form of the given name; a new ItemEditorForm2 is built only when it returns
    ''' False, which keeps at most one such window per owner.
    ''' </summary>
    Private Sub OpenDetailView(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                Try
                    Dim acid0 As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                    If acid0.Length > 0 Then
                        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143840447)) = False Then
                            Dim frem As New ItemEditorForm2(acid0, 0)
                            AddOwnedForm(frem) : frem.Show()
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Catch : End Try
            Finally
                ' This Finally runs on every path, including the warning path where the wait form
                ' was never shown.
                SplashScreenManager.CloseForm(False)
            End Try
        Catch : End Try

    End Sub
    ''' <summary>
    ''' A cleared search value is replaced with 0 before the grid reloads. If assigning 0 raises
    ''' this event again, the second pass sees the text "0", which is not empty, and goes straight
    ''' to LoadGridData.
    ''' </summary>
    Private Sub NormalizeLookupValue(ByVal sender As Object, ByVal e As EventArgs) Handles SearchEditItem.EditValueChanged
        If SearchEditItem.EditValue.ToString.Length = 0 Then SearchEditItem.EditValue = 0
        LoadGridData()
    End Sub
    ''' <summary>
    ''' Reads from the focused row, not the selection, and converts the named column's value with
    ''' CInt. The same column name is passed again as a later argument. A missing row or a
    ''' non-numeric value throws, and the exception is discarded.
    ''' </summary>
    Private Sub ShowRowInfo(ByVal sender As Object, ByVal e As EventArgs)
        Try
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143849530)))), Nothing,
                 String.Empty, Nothing, False, Nothing, MainGridView, Nothing, CallerVerifier.GetString2(-1143849530), Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The two key checks are independent, so Enter opens details and Delete goes through the
    ''' delete confirmation.
    ''' </summary>
    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then ShowRowDetails(Nothing, Nothing)
            If e.KeyCode = Keys.Delete Then DeleteCurrentItem(Nothing, Nothing)
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Unlike the other launchers, an empty selection here returns silently without a warning.
    ''' </summary>
    Private Sub OpenEditForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                Dim acid0 As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                If acid0.Length > 0 Then
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143803038)) = False Then
                        Dim frem As New BatchSaveForm(acid0)
                        AddOwnedForm(frem) : frem.Show()
                    End If
                End If
            Catch : End Try
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Private Sub ShowFilterDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        FormLauncher.OpenReportList(Me, Nothing, Nothing,
                        String.Empty, True, False, Me.reportOptionA, Me.reportOptionB, True) : End Sub
    ''' <summary>
    ''' Despite its name, this item opens row details through ShowRowDetails, the same action as the
    ''' Enter key.
    ''' </summary>
    Private Sub ProcessSelectedBarItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ShowRowDetails(Nothing, Nothing) : End Sub
    Private Sub DeleteSelectedBarItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        DeleteCurrentItem(Nothing, Nothing) : End Sub
    Private Sub ShowRowInfoBarItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ShowRowInfo(Nothing, Nothing) : End Sub
    Private Sub OpenEditBarItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        OpenEditForm(Nothing, Nothing) : End Sub
    Private Sub OpenDetailBarItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        OpenDetailView(Nothing, Nothing) : End Sub
    ''' <summary>
    ''' Both this handler and RunSelectedWithoutConfirm show the same Yes/No/Cancel prompt; only the
    ''' action word and the command template differ.
    ''' </summary>
    Private Sub RunSelectedWithConfirm(sender As Object, e As ItemClickEventArgs)
        ProcessSelected(True)
    End Sub

    Private Sub RunSelectedWithoutConfirm(sender As Object, e As ItemClickEventArgs)
        ProcessSelected(False)
    End Sub
    ''' <summary>
    ''' Shown fires after the form is first displayed, so the grid's find panel is toggled once at
    ''' startup.
    ''' </summary>
    Private Sub HandleFormShown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(MainGridView) : End Sub

    ''' <summary>
    ''' There is no ActivateOwnedForm check here, so each click opens another GridLayoutForm bound
    ''' to this grid view.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As ItemClickEventArgs)
        Dim frem As New GridLayoutForm(Me, MainGridView)
        AddOwnedForm(frem) : frem.Show()
    End Sub

    Private Sub OpenRecordForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                Dim acid0 As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                If acid0.Length > 0 Then
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143622437)) = False Then
                        Dim frem As New BatchProgressForm(acid0)
                        AddOwnedForm(frem) : frem.Show()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch : End Try
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs)
        MainGridView.SelectAll()
    End Sub

    Private Sub ClearRowSelection(ByVal sender As Object, ByVal e As EventArgs)
        MainGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Acts on every selected row, not only the focused one. The single command built from the
    ''' joined list goes to RunScriptsWithProgressAndSql, and the grid reloads through
    ''' RestoreFilterState only when that call returns True.
    ''' </summary>
    Private Sub DeleteCurrentItem(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142683171)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim nd = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim fl As New List(Of String) : fl.Add(CallerVerifier.GetString2(-1142683334) & nd & CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(Me, fl, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Same flow as DeleteCurrentItem, but the prompt and the command template come from different
    ''' strings.
    ''' </summary>
    Private Sub ArchiveCurrentItem(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682886)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim nd = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim fl As New List(Of String) : fl.Add(CallerVerifier.GetString2(-1142683093) & nd & CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(Me, fl, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Same launcher pattern as OpenDetailView, with FileReplaceForm2 receiving the joined id list.
    ''' </summary>
    Private Sub OpenHistoryForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                Dim acID As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                If acID.Length > 0 Then
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143622091)) = False Then
                        Dim frem As New FileReplaceForm2(acID)
                        AddOwnedForm(frem) : frem.Show()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch : End Try
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Same launcher pattern, opening DateRangeForm3 with the joined id list.
    ''' </summary>
    Private Sub OpenNotesForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                Dim acid0 As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                If acid0.Length > 0 Then
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142682645)) = False Then
                        Dim frem As New DateRangeForm3(acid0)
                        AddOwnedForm(frem) : frem.Show()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch : End Try
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' The focused row's key value is inserted five times into one command template, and the
    ''' trailing String.Empty adds nothing. The integer returned by ExecuteScalarInt becomes the id
    ''' passed to OpenGridChildForm. With no focused row, GetDataRow returns Nothing, and the
    ''' resulting exception is discarded.
    ''' </summary>
    Private Sub CopyRowText(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dr0 As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142682636) & dr0(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142682691) & dr0(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142682726) & dr0(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142682778) & dr0(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142682816) & dr0(CallerVerifier.GetString2(-1144101327)) & String.Empty
            FormLauncher.OpenGridChildForm(Me, DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After the user confirms, the method checks that LicenseChecker2 is configured and opens the
    ''' settings form if it is not. It then sends one document per selected row and collects a
    ''' command for each send that returns error text. All collected commands run as one batch at
    ''' the end, followed by a summary and a grid reload.
    ''' </summary>
    Private Sub RunBatchProcess(ByVal sender As Object, ByVal e As EventArgs)

        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682847)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The early Exit Sub still passes through the Finally below, so CloseForm runs
                ' even though the wait form was not shown yet.
                If Not LicenseChecker2.IsConfigured() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143481793)) Then
                        AddOwnedForm(AppHost.AppHost.GetSettingsForm()) : AppHost.AppHost.GetSettingsForm().Show()
                    End If
                    Exit Sub
                End If

                Dim XcErr As String = String.Empty
                Dim ifler As Integer = 0

                Dim XcUzunluq As Long
                Dim drx As DataRow
                Dim jsølist As New List(Of String)

                Dim sayi As Integer = 0

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' Selection indexes run from 0 to SelectedRowsCount - 1, and GetSelectedRows maps
                ' each index to a row handle.
                For i As Integer = 0 To MainGridView.SelectedRowsCount - 1


                    ' sayi counts every row visited, whether its send succeeds, fails or is
                    ' skipped.
                    sayi = sayi + 1
                    drx = MainGridView.GetDataRow(MainGridView.GetSelectedRows(i))

                    ' This scalar query, keyed by the row's id, decides whether the row is sent;
                    ' only results of 30 or more go to SendDocument.
                    XcUzunluq = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142682131) & drx(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262))

                    If XcUzunluq >= 30 Then

                        XcErr = LicenseChecker2.SendDocument(XcUzunluq, LicenseChecker2.ServerAddress, LicenseChecker2.UserName, LicenseChecker2.Password, LicenseChecker2.DeviceId)

                        ' A non-empty return from SendDocument counts as a failure. A command
                        ' recording the error text against this row's id is queued, ifler is
                        ' increased, and the loop moves to the next row.
                        If XcErr.Length > 0 Then
                            ' Doubling each apostrophe keeps the error text inside its SQL string
                            ' literal.
                            jsølist.Add(CallerVerifier.GetString2(-1142682177) & XcErr.Replace("'", "''") & CallerVerifier.GetString2(-1144099705) & drx(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262)) : ifler = ifler + 1 : Continue For
                        End If
                    Else
                        ' A result below 30 only shows a ten-second alert; the row is not counted
                        ' in ifler.
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142682269)), 10000)
                    End If

                Next

                ' The queued commands run together only after the loop. With five rows visited and
                ' two send errors, the summary is formatted with 2 as {0} and 5 as {1}, and it
                ' appears only when the batch call returns True.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, jsølist, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142682350)), ifler, sayi), 5000)
                    RestoreFilterState(Nothing, Nothing)
                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                SplashScreenManager.CloseForm(False)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation and configuration check as RunBatchProcess, but each selected row sends a
    ''' fixed string rather than a per-row value. Send errors are shown at once instead of being
    ''' queued, and no summary or reload follows the loop.
    ''' </summary>
    Private Sub RunBatchProcessSimple(ByVal sender As Object, ByVal e As EventArgs)
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682847)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                If Not LicenseChecker2.IsConfigured() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143481793)) Then
                        AddOwnedForm(AppHost.AppHost.GetSettingsForm()) : AppHost.AppHost.GetSettingsForm().Show()
                    End If
                    Exit Sub
                End If

                Dim XcErr As String = String.Empty
                Dim XcErr2 As String = String.Empty
                Dim ifler As Integer = 0
                Dim drx As DataRow
                Dim sayi As Integer = 0

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                For i As Integer = 0 To MainGridView.SelectedRowsCount - 1


                    ' Here ifler counts rows visited and sayi counts failures, the reverse of
                    ' their roles in RunBatchProcess.
                    ifler = ifler + 1
                    drx = MainGridView.GetDataRow(MainGridView.GetSelectedRows(i))
                    ' XcErr is reassigned the same fixed string on every pass, so the length check
                    ' below gives the same branch for every row.
                    XcErr = CallerVerifier.GetString2(-1142681979)

                    If XcErr.Length > 0 Then
                        XcErr2 = LicenseChecker2.SendDocument(XcErr, LicenseChecker2.ServerAddress, LicenseChecker2.UserName, LicenseChecker2.Password, LicenseChecker2.DeviceId)

                        If XcErr2.Length > 0 Then
                            ' Each failed send raises its own five-second alert, so several
                            ' failures produce several alerts.
                            GridHelper.ShowErrorAlert(XcErr2, 5000) : sayi = sayi + 1
                        End If

                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142682002)), 10000)
                    End If

                Next


            Catch ex As Exception
                ' An exception ends the loop early; any rows already sent stay sent, and only the
                ' exception message is shown.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                SplashScreenManager.CloseForm(False)
            End Try
        End If
    End Sub

End Class
