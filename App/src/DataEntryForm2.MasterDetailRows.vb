' Fills a data-entry form's date range, totals, master and detail grids from database queries
' keyed by _recordId. UpdateEarliestDateDisplay and UpdateLatestDateDisplay put the range into
' DateEdit3 and DateEdit2. RecalculateTotals reads the text of those two editors, so the dates
' must be loaded first, as ReloadAllWithSplash does. The _isAdmin flag lets RecalculateTotals run
' once per reset; callers clear it before calling. The master grid (_mainGridView) and the detail
' grid (_historyGridView) follow the same cycle: add a row, validate it, commit it and save it
' through GridHelper, with deleted keys gathered in MainDeletedKeys and DeletedKeys for the save.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region " UpdateLatestDateDisplay "

    ''' <summary>
    ''' Starts from a fixed baseline date and runs three scalar queries for the current record. It
    ''' keeps the latest non-null result and shows it in DateEdit2.
    ''' </summary>
    Public Sub UpdateLatestDateDisplay()
        Try
            ' The baseline is both the starting minimum for the comparisons and the marker tested
            ' later to see whether any query gave a date.
            Dim _latestDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            ' Each query text is stored in DataAccess.ControlTypeName before it runs. The text is
            ' a prefix, the record id and a shared suffix.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142053793) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim _arDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A DBNull result, meaning the query found no date, is skipped, so it can never
            ' replace the running latest date.
            If _arDate IsNot DBNull.Value Then
                If _arDate > _latestDate Then
                    _latestDate = _arDate
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142053452) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            _arDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If _arDate IsNot DBNull.Value Then
                If _arDate > _latestDate Then
                    _latestDate = _arDate
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142053627) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            _arDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If _arDate IsNot DBNull.Value Then
                If _arDate > _latestDate Then
                    _latestDate = _arDate
                End If
            End If
            ' The colour shows where the date came from. AliceBlue means all three queries gave
            ' nothing later than the baseline, so the baseline is shown. Azure means a real date
            ' won. Example: the first query is null, the second is later than the baseline and the
            ' third is earlier than the second, so the second date is shown on Azure.
            If _latestDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                DateEdit2.BackColor = Color.AliceBlue
            Else
                DateEdit2.BackColor = Color.Azure
            End If
            ' The value is assigned last. If a query or conversion throws, the catch swallows the
            ' exception and the editor keeps its previous value.
            DateEdit2.EditValue = _latestDate
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region " UpdateEarliestDateDisplay "

    ''' <summary>
    ''' Mirrors UpdateLatestDateDisplay with a different baseline and a less-than comparison. It
    ''' keeps the earliest non-null date from three queries and shows it in DateEdit3.
    ''' </summary>
    Public Sub UpdateEarliestDateDisplay()
        Try
            Dim _earliestDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142053278) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim _arDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If _arDate IsNot DBNull.Value Then
                If _arDate < _earliestDate Then
                    _earliestDate = _arDate
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142052897) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            _arDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If _arDate IsNot DBNull.Value Then
                If _arDate < _earliestDate Then
                    _earliestDate = _arDate
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142053080) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            _arDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If _arDate IsNot DBNull.Value Then
                If _arDate < _earliestDate Then
                    _earliestDate = _arDate
                End If
            End If
            ' AliceBlue means no query gave a date earlier than the baseline. Azure means one did.
            If _earliestDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                DateEdit3.BackColor = Color.AliceBlue
            Else
                DateEdit3.BackColor = Color.Azure
            End If
            DateEdit3.EditValue = _earliestDate

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " RecalculateTotals "
    ''' <summary>
    ''' Computes the summary figures for the range from DateEdit3 (start) to DateEdit2 (end). Both
    ''' date texts are formatted with AppHelper.FormatQuotedDate before they go into the queries.
    ''' </summary>
    Private Sub RecalculateTotals()
        Try
            ' Exit Sub inside the Try still runs the Finally, which sets _isAdmin back to True. A
            ' second call without a reset does nothing but refresh GroupControl2.
            If _isAdmin Then Exit Sub

            TextEdit9.EditValue = ReportExporter.CalculateTotal(_recordId, AppHelper.FormatQuotedDate(DateEdit3.Text), AppHelper.FormatQuotedDate(DateEdit2.Text))
            DifferenceTextEdit.EditValue = ReportExporter.CalculateAbsoluteDifference(_recordId, AppHelper.FormatQuotedDate(DateEdit3.Text), AppHelper.FormatQuotedDate(DateEdit2.Text))
            ' Derived value: TextEdit9 minus the absolute difference. Example: a total of 100 and
            ' a difference of 30 give 70.
            SeventhTextEdit.EditValue = TextEdit9.EditValue - DifferenceTextEdit.EditValue

            ' Two decimal queries share the same date range and marker-wrapped text and differ
            ' only in their prefix. The first fills FifthTextEdit and the second fills
            ' FourthTextEdit.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142052727) + _recordId.ToString + CallerVerifier.GetString2(-1141940416) + AppHelper.FormatQuotedDate(DateEdit3.Text) + CallerVerifier.GetString2(-1141979069) + AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141940424)) + CallerVerifier.GetString2(-1141979099) + AppHelper.FormatQuotedDate(DateEdit2.Text) + CallerVerifier.GetString2(-1144051193)
            FifthTextEdit.EditValue = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142052790) + _recordId.ToString + CallerVerifier.GetString2(-1141940416) + AppHelper.FormatQuotedDate(DateEdit3.Text) + CallerVerifier.GetString2(-1141979069) + AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141940424)) + CallerVerifier.GetString2(-1141979099) + AppHelper.FormatQuotedDate(DateEdit2.Text) + CallerVerifier.GetString2(-1144051193)
            FourthTextEdit.EditValue = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            ' Example: 50 in FifthTextEdit and 20 in FourthTextEdit give 30.
            SixthTextEdit.EditValue = FifthTextEdit.EditValue - FourthTextEdit.EditValue

            ' The grand figure combines both sub-results. Continuing the examples, 30 + 70 gives
            ' 100 in TextEdit8.
            TextEdit8.EditValue = SixthTextEdit.EditValue + SeventhTextEdit.EditValue

            ' These three date fields ignore the range. The ReportExporter calls get empty strings
            ' instead of dates, and AppHelper.FormatDateOrEmpty turns each result into display
            ' text.
            LastDateTextEdit.Text = AppHelper.FormatDateOrEmpty(DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1142052854) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)))
            EighthTextEdit.Text = AppHelper.FormatDateOrEmpty(ReportExporter.QueryDate(_recordId, String.Empty, String.Empty))
            TenthTextEdit.Text = AppHelper.FormatDateOrEmpty(ReportExporter.QueryAlternateDate(_recordId, String.Empty, String.Empty))
        Catch ex As Exception

        Finally
            ' Runs on success, failure and early exit alike, so the next calculation needs a
            ' caller to set _isAdmin to False again.
            _isAdmin = True
            GroupControl2.Refresh()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Reloads both ends of the date range, earliest first, only for a record that has an id. Its
    ''' event-handler signature lets other handlers call it with Nothing arguments.
    ''' </summary>
    Private Sub RefreshDateDisplays(ByVal sender As Object, ByVal e As EventArgs)
        If _recordId > 0 Then
            UpdateEarliestDateDisplay()
            UpdateLatestDateDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Clears the run-once flag so RecalculateTotals actually computes. It uses the dates already
    ''' shown rather than reloading them.
    ''' </summary>
    Private Sub OnSummaryRequested(ByVal sender As Object, ByVal e As EventArgs)
        If _recordId > 0 Then
            _isAdmin = False
            RecalculateTotals()
        End If
    End Sub

#Region " selectionChangedTabPage "
    ''' <summary>
    ''' Selecting XtraTabPage2 triggers a full reload. Any other page change does nothing.
    ''' </summary>
    Private Sub OnTabPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles _mainTabs.SelectedPageChanged

        Try
            If e.Page Is XtraTabPage2 Then
                ReloadAllWithSplash()
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads the dates and then the totals behind a wait form. The order matters because the
    ''' totals read the date editors' text.
    ''' </summary>
    Private Sub ReloadAllWithSplash()
        Try
            If _recordId > 0 Then
                ' Shows the DevExpress wait form over this form while the queries run.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(TranslationModule.Translate(CallerVerifier.GetString2(-1144914352)) + CallerVerifier.GetString2(-1144056449))
                Try
                    ' Resets the flag that RecalculateTotals checks, so the recalculation below is
                    ' not skipped.
                    _isAdmin = False
                    UpdateEarliestDateDisplay()
                    UpdateLatestDateDisplay()

                    RecalculateTotals()

                Catch ex As Exception

                Finally
                    ' CloseForm(False) closes the wait form without throwing if it is already
                    ' closed. It runs even when a recalculation throws.
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                End Try

            End If

        Catch ex As Exception

        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Refreshes the date range first, so the preview query is built from current dates. It fills a
    ''' format string with the start date, end date and record id for
    ''' FormLauncher.ShowDocumentPreview.
    ''' </summary>
    Private Sub ShowSummaryInfo(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If _recordId > 0 Then
            RefreshDateDisplays(Nothing, Nothing)
            FormLauncher.ShowDocumentPreview(Me, String.Format(CallerVerifier.GetString2(-1142052356), AppHelper.FormatQuotedDate(DateEdit3.Text), AppHelper.FormatQuotedDate(DateEdit2.Text), _recordId.ToString), CallerVerifier.GetString2(-1143534029), String.Empty)
        End If

    End Sub

#Region " Editors "
    ''' <summary>
    ''' Opens, or brings forward, a ReportParametersForm for the current record behind a wait form.
    ''' </summary>
    Private Sub OpenMasterEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new form is created only when FormLauncher.ActivateOwnedForm reports that it
                ' did not activate a form with this name.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607773)) Then

                    ' The date range is loaded only when DateEdit3 is still empty, so existing
                    ' dates are not queried again.
                    If DateEdit3.Text.Length = 0 Then
                        RefreshDateDisplays(Nothing, Nothing)

                    End If

                    ' Passes the two date editors themselves, not their values, along with the
                    ' record id as a string.
                    Dim frm As New ReportParametersForm(CStr(_recordId), DateEdit3, DateEdit2, False)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If

            End If

        Catch ex As Exception

        Finally
            ' Runs whether or not a wait form was shown. With False, CloseForm does not throw when
            ' no form is open.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as OpenMasterEditor, but it opens a ReportFilterForm under its own form name.
    ''' </summary>
    Private Sub OpenDetailEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607798)) Then
                    If DateEdit3.Text.Length = 0 Then
                        RefreshDateDisplays(Nothing, Nothing)

                    End If

                    Dim frm As New ReportFilterForm(CStr(_recordId), DateEdit3, DateEdit2)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If

            End If

        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the other editors, with a ReportParametersForm5 under its own form name.
    ''' </summary>
    Private Sub OpenRecordEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607791)) Then

                    If DateEdit3.Text.Length = 0 Then
                        RefreshDateDisplays(Nothing, Nothing)

                    End If
                    Dim frm As New ReportParametersForm5(CStr(_recordId), DateEdit3, DateEdit2)

                    Me.AddOwnedForm(frm)

                    frm.Show()
                End If

            End If

        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs a save with both ClearOnSave and ForceSync set. It needs a feature check and an
    ''' explicit Yes first.
    ''' </summary>
    Private Sub RunFullRebuild(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' When feature level 2 is not allowed, the user sees a translated error that includes
            ' the level and AppHelper.AppInfo, and nothing is saved.
            If MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144247524)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(2) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The default button is Button2 (No). Only Yes continues; No, Cancel and closing the
            ' box all exit.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197058)) + Environment.NewLine + TranslationModule.Translate(CallerVerifier.GetString2(-1142117266)) + Environment.NewLine + TranslationModule.Translate(CallerVerifier.GetString2(-1144196496)), TranslationModule.Translate(CallerVerifier.GetString2(-1144196177)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' These flags are set before CommitAndSave so it can see them during the save. The
            ' Finally clears ClearOnSave afterwards.
            ClearOnSave = True
            ForceSync = True
            CommitAndSave(Nothing, Nothing)

        Catch ex As Exception

        Finally
            ClearOnSave = False

        End Try
    End Sub

    ''' <summary>
    ''' Only marks the form as changed. It does not save.
    ''' </summary>
    Private Sub MarkDirty(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenReport(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If _recordId > 0 Then
            FormLauncher.ShowEditDialog(Me, 5, _recordId, String.Empty, 0)
        End If
    End Sub
    ''' <summary>
    ''' Starts a new row in the master grid. The row reaches the database only through
    ''' CommitMasterRow and SaveMasterData.
    ''' </summary>
    Private Sub AddMasterRow(sender As Object, e As EventArgs)
        _mainGridView.AddNewRow()
    End Sub
    Private Sub AddDetailRow(sender As Object, e As EventArgs)
        _historyGridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' A record with id 0 has not been saved yet, so the whole form goes through CommitAndSave
    ''' instead of a grid-only save.
    ''' </summary>
    Private Sub CommitMasterRow(sender As Object, e As EventArgs)
        If _recordId = 0 Then
            CommitAndSave(Nothing, Nothing)
        Else
            ' Pushes the value of the cell being edited into the row before the row is committed.
            _mainGridView.CloseEditor()
            ' UpdateCurrentRow raises row validation and returns False when the row is rejected,
            ' so an invalid row is never saved.
            If _mainGridView.UpdateCurrentRow() Then
                Me.SaveMasterData(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the record a code only when it has none. Two scalar queries return a count and a
    ''' candidate code.
    ''' </summary>
    Private Sub AssignNextCode()
        Try
            Dim _count As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142052481) + _recordId.ToString + CallerVerifier.GetString2(-1144100262))
            Dim _nextCode As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142052552) + _recordId.ToString + CallerVerifier.GetString2(-1144100262))
            ' Example: a count of 0 and a candidate of 7 run the update with 7 and set
            ' CodeLookUpEdit to 7. A count of 2, or a candidate of 0, changes nothing.
            If _count = 0 And _nextCode > 0 Then
                Dim sql As String = CallerVerifier.GetString2(-1142052123) + _nextCode.ToString + CallerVerifier.GetString2(-1144077231) + _recordId.ToString
                DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
                ' The lookup's list is refreshed before the new value is set, so the editor can
                ' find and display 7.
                GridHelper.RefreshLookUpValue(CodeLookUpEdit)
                CodeLookUpEdit.EditValue = _nextCode
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves changed, new and deleted master rows through GridHelper, using the table names, key
    ''' field, descriptors, field lists and deleted-key list for the master table.
    ''' </summary>
    Private Sub SaveMasterData(ByVal reload As Boolean)
        Try
            ' The reload steps run only when the save reports success and the caller asks for a
            ' reload.
            If GridHelper.SaveModifiedGridRows(Me, _mainGridView, TableName, ParentTableName, MainKeyFieldName, MainTableDescriptor, MainFieldList, MainValueBuffer, MainDeletedKeys, MainParameterNames, MainTypeNames, False) Then
                If reload Then
                    LoadListData()
                    UpdateFilterTag()
                    AssignNextCode()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Detail version of CommitMasterRow. An unsaved record goes through CommitAndSave; otherwise
    ''' the current detail row is committed and saved if it validates.
    ''' </summary>
    Private Sub CommitDetailRow(sender As Object, e As EventArgs)
        If _recordId = 0 Then
            CommitAndSave(Nothing, Nothing)
        Else
            _historyGridView.CloseEditor()
            If _historyGridView.UpdateCurrentRow() Then
                Me.SaveDetailData(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detail counterpart of SaveMasterData, using the child table metadata and DeletedKeys. On
    ''' success it reloads only the summary data.
    ''' </summary>
    Private Sub SaveDetailData(ByVal reload As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, _historyGridView, ChildTableName, ChildKeyColumn, ChildKeyFieldName, ChildTableDescriptor, ChildFieldList, ChildValueBuffer, DeletedKeys, ChildParameterNames, ChildTypeNames, False) Then
                If reload Then
                    LoadSummaryData()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, which is not the default button, the selected master rows are removed and their
    ''' keys gathered for the next save.
    ''' </summary>
    Private Sub DeleteMasterRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' MainDeletedKeys is the same list SaveMasterData passes to SaveModifiedGridRows,
                ' which connects these deletions to the save.
                GridHelper.CollectAndDeleteSelectedRows(_mainGridView, MainDeletedKeys, MainKeyFieldName)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Detail version of DeleteMasterRows. The keys gathered here go into DeletedKeys, which
    ''' SaveDetailData uses.
    ''' </summary>
    Private Sub DeleteDetailRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(_historyGridView, DeletedKeys, ChildKeyFieldName)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' NoAction stops the grid's own invalid-row message. The column errors set during validation
    ''' are what the user sees.
    ''' </summary>
    Private Sub SuppressMasterRowError(sender As Object, e As InvalidRowExceptionEventArgs) Handles _mainGridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' The Delete key in the master grid asks for the same confirmation as DeleteMasterRows and
    ''' removes the same way.
    ''' </summary>
    Private Sub DeleteMasterOnDeleteKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _mainGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(_mainGridView, MainDeletedKeys, MainKeyFieldName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same suppression for the detail grid as SuppressMasterRowError.
    ''' </summary>
    Private Sub SuppressDetailRowError(sender As Object, e As InvalidRowExceptionEventArgs) Handles _historyGridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Keyboard counterpart of DeleteDetailRows for the detail grid.
    ''' </summary>
    Private Sub DeleteDetailOnDeleteKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _historyGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(_historyGridView, DeletedKeys, ChildKeyFieldName)
            End If


        End If
    End Sub
#Region " ValidateRow "
    ''' <summary>
    ''' Rejects a master row when its one required column is empty, through
    ''' GridHelper.ValidateColumnNotEmpty.
    ''' </summary>
    Private Sub ValidateMasterRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs)
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144484059), e, True)


        Catch ex As Exception

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Requires two columns to be filled in and caps a third column's text at 10 characters.
    ''' </summary>
    Private Sub ValidateDetailRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs)
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144117404), e, True)
            ' If the grid has no such column, the length check is skipped and the row is judged
            ' only by the two required columns.
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = view.Columns(CallerVerifier.GetString2(-1144117398))
            If column Is Nothing Then
                Return
            End If
            ' Example: a value of 11 characters invalidates the row and sets a translated column
            ' error. A value of 10 characters or fewer clears any earlier error on that column.
            If view.GetRowCellValue(e.RowHandle, column) IsNot DBNull.Value And view.GetRowCellValue(e.RowHandle, column).ToString.Length > 10 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate(CallerVerifier.GetString2(-1142116879)))
            Else
                view.SetColumnError(column, String.Empty)
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Marks the form as changed, then reloads the detail fields through LoadDetailFields.
    ''' </summary>
    Private Sub MarkDirtyAndPersist(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        LoadDetailFields()
    End Sub
    ''' <summary>
    ''' Switches the main tabs to XtraTabPage4.
    ''' </summary>
    Private Sub ShowDetailTab(ByVal sender As Object, ByVal e As EventArgs)
        _mainTabs.SelectedTabPage = XtraTabPage4
    End Sub
    Private Sub MarkDirtyOnChange(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Leaves the event arguments untouched, so the editor's default invalid-value handling
    ''' applies.
    ''' </summary>
    Private Sub IgnoreInvalidValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)

    End Sub
    ''' <summary>
    ''' Turns a cancelled validation of TextEdit4 into an error icon instead of keeping focus locked
    ''' in the editor.
    ''' </summary>
    Private Sub ShowFieldError(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextEdit4.Validating
        Try
            If e.Cancel Then

                _validationProvider.SetError(TextEdit4, TranslationModule.Translate(CallerVerifier.GetString2(-1144196232)))
                ' Resetting Cancel lets focus leave the editor. The provider's error stays as the
                ' only sign of the bad value.
                e.Cancel = False

            Else
                _validationProvider.SetError(TextEdit4, String.Empty)

            End If
        Catch ex As Exception

        End Try
    End Sub

#Region " Input mask "
    ''' <summary>
    ''' Checks two strings character by character. Each character of edit_value, after a fixed text
    ''' is removed, decides the test for the character at the same position in mask_value. An empty
    ''' mask_value always matches.
    ''' </summary>
    Private Function MatchesInputMask(ByVal edit_value As String, ByVal mask_value As String) As Boolean
        Dim i As Integer
        Dim c, d As Char
        Try
            If mask_value.Length = 0 Then
                Return True
            End If
            '-----> Remove text which is not needed from the value ------
            edit_value = edit_value.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)

            '-----> If there is nothing entered returns true ------>
            Dim MaskValue6 As String = edit_value.Replace("L"c, "_"c).Replace("0"c, "_"c)
            ' If edit_value becomes equal to mask_value once every "L" and "0" is replaced by "_",
            ' it is treated as an unfilled mask. Example: "LL00" becomes "____", so a mask_value
            ' of "____" clears TextEdit4 and returns True.
            If MaskValue6 = mask_value Then
                TextEdit4.EditValue = String.Empty
                Return True
            End If
            ' Only the first edit_value.Length characters of mask_value are checked. If mask_value
            ' is shorter, Substring throws and the catch ends the function, which then returns
            ' False, the Boolean default.
            For i = 0 To edit_value.Length - 1
                c = edit_value.Substring(i, 1)
                d = mask_value.Substring(i, 1)
                ' One marker character requires a numeric character at that position and another
                ' requires a letter. Any other character must match exactly.
                If (c = CallerVerifier.GetString2(-1144099316)) Then
                    If Not IsNumeric(d) Then
                        Return False
                    End If
                ElseIf (c = CallerVerifier.GetString2(-1144251095)) Then
                    If Not Char.IsLetter(d) Then
                        Return False
                    End If
                Else
                    If (c <> d) Then
                        Return False
                    End If
                End If
            Next

            Return True

        Catch ex As Exception

        End Try
    End Function


#Region " F9 key "
    ''' <summary>
    ''' Pressing F9 calls RegenerateCode with Nothing arguments.
    ''' </summary>
    Private Sub RunOnF9Key(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.F9 Then
                RegenerateCode(Nothing, Nothing)
            End If


        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Counts the characters in value that equal any of three marker strings. Two of them are the
    ''' same markers MatchesInputMask tests for digits and letters.
    ''' </summary>
    Private Function CountPlaceholders(ByVal value As String) As Integer
        Dim er As Integer = 0
        For i As Integer = 0 To value.Length - 1
            ' Each position is tested against all three markers, so a character matching any one
            ' of them adds 1. Example: one of each marker among other text gives 3.
            If value.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Or value.Substring(i, 1) = CallerVerifier.GetString2(-1144251095) Or value.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) Then
                er = er + 1
            End If
        Next
        Return er
    End Function
#End Region

End Class
