' Handlers for the form's grid view GridView_notepad_events, each acting on the focused row or on
' the selected rows. Most read the focused DataRow, take an integer key from one column and hand
' it to FormLauncher, PostingService or DataSetLoader; the posting handlers reload the grid
' through ReloadPreservingFilters only when the posting call returns True. The multi-row handlers
' either join the selected keys into one string for a newly opened owned form, or build one script
' per selected row and run them through DataAccess2 before reloading. The Alt+Shift+F10 key
' handler sets _altShiftMode, which the two DataSetLoader handlers later pass on. Failures in
' almost every handler are caught and shown as a 10-second timed alert instead of escaping the
' event.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient

Partial Public NotInheritable Class BarGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Finds a shop id for the focused row before opening the export dialog. The scalar query text
    ''' is a fixed prefix with the row's key value appended, run on DataAccess.ConnectionString; a
    ''' result of 0 is taken as no matching shop and only a translated alert is shown, while any
    ''' other value is passed as the dialog's shop id. ValidateFocusedRowB to E repeat this with
    ''' other prefixes and alert texts.
    ''' </summary>
    Private Sub ValidateFocusedRowA(sender As Object, e As EventArgs)

        Try
            ' GetDataRow returns Nothing when no data row is focused, such as on an empty grid or
            ' a group row. The next line then throws, and the Catch shows the error as a timed
            ' alert.
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)


            ' The key cell is appended as text, so a row whose key is 57 gives the prefix followed
            ' by 57 as the command text.
            Dim iShopID As Integer = DataAccess.ExecuteScalarToInt16FromConnString(CallerVerifier.GetString2(-1143387256) & dr(CallerVerifier.GetString2(-1144101327)), DataAccess.ConnectionString, 30)

            ' Zero is the only value treated as no match; any non-zero result, negative included,
            ' opens the dialog.
            If iShopID = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387326)), 10000)
            Else
                ' The dialog gets this form as parent and the shop id; every other argument is a
                ' fixed empty value, and ValidateFocusedRowB to E pass the same ones.
                FormLauncher.ShowGridExportDialog(Me, iShopID, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as ValidateFocusedRowA with its own query prefix and alert text; the key column
    ''' and the dialog call are identical.
    ''' </summary>
    Private Sub ValidateFocusedRowB(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)


            Dim iShopID As Integer = DataAccess.ExecuteScalarToInt16FromConnString(CallerVerifier.GetString2(-1143386971) & dr(CallerVerifier.GetString2(-1144101327)), DataAccess.ConnectionString, 30)

            If iShopID = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387016)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, iShopID, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub



    ''' <summary>
    ''' Same lookup as ValidateFocusedRowA with its own query prefix and alert text.
    ''' </summary>
    Private Sub ValidateFocusedRowC(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)

            Dim iShopID As Integer = DataAccess.ExecuteScalarToInt16FromConnString(CallerVerifier.GetString2(-1143386602) & dr(CallerVerifier.GetString2(-1144101327)), DataAccess.ConnectionString, 30)

            If iShopID = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386195)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, iShopID, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as ValidateFocusedRowA with its own query prefix and alert text.
    ''' </summary>
    Private Sub ValidateFocusedRowD(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)

            Dim iShopID As Integer = DataAccess.ExecuteScalarToInt16FromConnString(CallerVerifier.GetString2(-1143386354) & dr(CallerVerifier.GetString2(-1144101327)), DataAccess.ConnectionString, 30)
            If iShopID = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385914)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, iShopID, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as ValidateFocusedRowA with its own query prefix and alert text.
    ''' </summary>
    Private Sub ValidateFocusedRowE(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)

            Dim iShopID As Integer = DataAccess.ExecuteScalarToInt16FromConnString(CallerVerifier.GetString2(-1143388074) & dr(CallerVerifier.GetString2(-1144101327)), DataAccess.ConnectionString, 30)

            If iShopID = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387670)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, iShopID, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entity view for the focused row's integer key. OnGridKeyDown calls it for F4 with
    ''' Nothing for both arguments, which works because neither argument is read.
    ''' </summary>
    Private Sub OpenFocusedRecord(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            ' CInt throws on DBNull or a missing row. The exception is shown as a timed alert and
            ' nothing opens.
            FormLauncher.OpenEntityView(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))))


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the form's own KeyDown. F4 opens the focused record; Alt+Shift+F10 retitles the form
    ''' with a translated text and sets _altShiftMode, which nothing in these handlers sets back to
    ''' False, so it holds for the rest of the form's life and changes what OpenRecordEditorA and B
    ''' pass to PrintReportAsync. Any exception in either branch is discarded without an alert.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F4 Then
                OpenFocusedRecord(Nothing, Nothing)
            End If

            ' And does not short-circuit here, but all three operands are plain Booleans, so the
            ' result matches AndAlso; Alt and Shift must both be held together with F10.
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142668376))

                _altShiftMode = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the focused record through OpenEntityEdit; as in the other single-row handlers, a
    ''' missing row or a non-numeric key ends in the timed alert.
    ''' </summary>
    Private Sub OpenFocusedRecordB(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenEntityEdit(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenFocusedRecordB but routed to OpenEntityList.
    ''' </summary>
    Private Sub OpenFocusedRecordC(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenEntityList(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))))


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenFocusedRecordB but routed to OpenEntityReport.
    ''' </summary>
    Private Sub OpenFocusedRecordD(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenEntityReport(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenFocusedRecordB but routed to OpenEntityForm.
    ''' </summary>
    Private Sub OpenFocusedRecordE(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenEntityForm(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Posts the focused record through PostWithPriceCheck with flags True and False. A False
    ''' result leaves the grid as it is; only True triggers ReloadPreservingFilters, so the grid
    ''' shows the posted state without losing the user's filters. ConfirmFocusedRowB to H follow
    ''' this shape with other posting calls.
    ''' </summary>
    Private Sub ConfirmFocusedRowA(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostWithPriceCheck(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as ConfirmFocusedRowA, posting through PostDebitNote.
    ''' </summary>
    Private Sub ConfirmFocusedRowB(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostDebitNote(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as ConfirmFocusedRowA, posting through PostCreditNote.
    ''' </summary>
    Private Sub ConfirmFocusedRowC(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostCreditNote(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as ConfirmFocusedRowA, posting through PostAdjustmentDebit.
    ''' </summary>
    Private Sub ConfirmFocusedRowD(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostAdjustmentDebit(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub



    ''' <summary>
    ''' Same shape as ConfirmFocusedRowA, posting through PostAdjustmentCredit.
    ''' </summary>
    Private Sub ConfirmFocusedRowE(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostAdjustmentCredit(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as ConfirmFocusedRowA, posting through PostBulkTransferReverse.
    ''' </summary>
    Private Sub ConfirmFocusedRowF(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostBulkTransferReverse(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Posts through PostBulkTransfer and, unlike the other confirm handlers, passes True for both
    ''' flags.
    ''' </summary>
    Private Sub ConfirmFocusedRowG(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostBulkTransfer(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, True) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a dashboard for the focused row: the first argument is a fixed prefix with the row key
    ''' appended as text, the second a fixed string and the third empty.
    ''' </summary>
    Private Sub SendFocusedRowMessage(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenDashboard(Me, CallerVerifier.GetString2(-1143385614) & dr(CallerVerifier.GetString2(-1144101327)), CallerVerifier.GetString2(-1143385662), String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens one owned form for all selected rows. The selected key values are joined into one
    ''' quoted string; if it is empty, a warning box is shown and no form opens. Otherwise the wait
    ''' form is shown and an owned form found under the looked-up name is activated; only when none
    ''' is found is a new RecordEditForm15 built, so the joined string reaches only a newly built
    ''' form.
    ''' </summary>
    Private Sub OpenContentViewForm(sender As Object, e As EventArgs)

        Try
            Try
                Dim filePath As String = GridHelper.JoinSelectedValuesQuoted(GridView_notepad_events, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                If filePath.Length > 0 Then
                    ' The arguments are parent form, wait form type, fade-in, fade-out, and False
                    ' for throwing when a wait form is already open, so a second call while one is
                    ' showing does not raise.
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144491584)) Then
                        Dim newForm As New RecordEditForm15(filePath)
                        ' Making the new form owned keeps it above this form and closes it when
                        ' this form closes.
                        Me.AddOwnedForm(newForm)
                        newForm.Show()
                    End If
                Else
                    ' Warns with a translated message and caption; nothing else happens on this
                    ' path.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Runs on every path, including exceptions handled by the inner Catch, so the wait
            ' form cannot stay on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Handles changes of EditValueItem. An empty value is replaced by 0 before the grid is
    ''' refreshed, so ShowGridData is not reached with an empty value. If setting EditValue raises
    ''' this event again, the new value "0" has length 1 and is left alone, so the reset cannot
    ''' repeat.
    ''' </summary>
    Private Sub ResetEditValueOnChange(sender As Object, e As EventArgs) Handles EditValueItem.EditValueChanged
        If EditValueItem.EditValue.ToString.Length = 0 Then
            EditValueItem.EditValue = 0
        End If
        ShowGridData()
    End Sub

    ''' <summary>
    ''' Same flow as OpenContentViewForm, but looks up a different owned form name and builds a
    ''' DataEntryForm7 from the joined keys.
    ''' </summary>
    Private Sub OpenContentEditForm(sender As Object, e As EventArgs)

        Try
            Try
                Dim filePath As String = GridHelper.JoinSelectedValuesQuoted(GridView_notepad_events, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                If filePath.Length > 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144286743)) Then
                        Dim newForm As New DataEntryForm7(filePath)
                        Me.AddOwnedForm(newForm)
                        newForm.Show()
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' CloseForm(False) does not throw when no wait form is open, which is the case on the
            ' empty-selection path where ShowForm was never called.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected rows after confirmation. The prompt formats SelectedRowsCount into
    ''' translated text and defaults to the second button, No, so pressing Enter does not delete; No
    ''' and Cancel both end the handler. With three rows selected, three script strings are built,
    ''' each a fixed prefix, the row's key and a fixed suffix, and handed to
    ''' RunScriptsWithProgressAndSql as one batch.
    ''' </summary>
    Private Sub DeleteSelectedRowsA(sender As Object, e As EventArgs)
        Try
            Dim i As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142668393)), GridView_notepad_events.SelectedRowsCount), CallerVerifier.GetString2(-1142668102), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If i = DialogResult.Yes Then


                Dim dsObj As New List(Of String)
                ' GetSelectedRows returns row handles; each handle is used to read the key cell
                ' through the grid's column collection rather than from a DataRow.
                For Each index As Integer In GridView_notepad_events.GetSelectedRows
                    dsObj.Add(CallerVerifier.GetString2(-1142668223) & GridView_notepad_events.GetRowCellValue(index, GridView_notepad_events.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))
                Next

                ' The grid is reloaded only when the batch call returns True. The fifth argument
                ' here is 2, where DeleteSelectedRowsB passes 1.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, dsObj, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ReloadPreservingFilters(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other single-row handlers, reads its integer key from a different column before
    ''' opening the child grid; a DBNull there fails in CInt and ends in the timed alert.
    ''' </summary>
    Private Sub OpenRecordWithErrorToast(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenGridEntityChild(Me, CInt(dr(CallerVerifier.GetString2(-1144735599))), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Starts PrintReportAsync for the focused key, passing _altShiftMode so that pressing
    ''' Alt+Shift+F10 earlier changes the call. OpenRecordEditorA and B differ only in the last
    ''' flag, False here and True in B.
    ''' </summary>
    Private Sub OpenRecordEditorA(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            DataSetLoader.PrintReportAsync(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))), _altShiftMode, True, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenRecordEditorA with True as the last flag.
    ''' </summary>
    Private Sub OpenRecordEditorB(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            DataSetLoader.PrintReportAsync(Me, CInt(dr(CallerVerifier.GetString2(-1144101327))), _altShiftMode, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenContentViewForm, building a BatchProgressForm2 from the joined keys under
    ''' its own owned form name.
    ''' </summary>
    Private Sub OpenContentPreviewForm(sender As Object, e As EventArgs)

        Try
            Try
                Dim filePath As String = GridHelper.JoinSelectedValuesQuoted(GridView_notepad_events, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                If filePath.Length > 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143629773)) Then
                        Dim newForm As New BatchProgressForm2(filePath)
                        Me.AddOwnedForm(newForm)
                        newForm.Show()
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Posts the focused record through PostStockIn with flags True and False and reloads on
    ''' success, like ConfirmFocusedRowA.
    ''' </summary>
    Private Sub ConfirmFocusedRowH(sender As Object, e As EventArgs)

        Try
            Dim dr As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            If PostingService.PostStockIn(CInt(dr(CallerVerifier.GetString2(-1144101327))), True, False) Then
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same confirm, build and run sequence as DeleteSelectedRowsA, with its own prompt, caption
    ''' and script prefix, and 1 instead of 2 as the fifth argument to RunScriptsWithProgressAndSql.
    ''' </summary>
    Private Sub DeleteSelectedRowsB(sender As Object, e As EventArgs)
        Try
            Dim i As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142668286)), GridView_notepad_events.SelectedRowsCount), CallerVerifier.GetString2(-1144199927), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If i = DialogResult.Yes Then


                Dim dsObj As New List(Of String)
                For Each index As Integer In GridView_notepad_events.GetSelectedRows
                    dsObj.Add(CallerVerifier.GetString2(-1142667965) & GridView_notepad_events.GetRowCellValue(index, GridView_notepad_events.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))
                Next

                If DataAccess2.RunScriptsWithProgressAndSql(Me, dsObj, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ReloadPreservingFilters(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            ' As in DeleteSelectedRowsA, a failure here is shown to the user for 10 s, here with
            ' a prefix.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try

    End Sub
End Class
