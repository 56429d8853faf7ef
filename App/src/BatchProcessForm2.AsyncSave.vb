' Saves the accounting posting batch shown on the form, either inserting a new batch or updating
' the existing one, then brings the grid, toolbar and caption back in step with the stored data.
' SavePendingRecord handles the toolbar click: it commits the grid edit, awaits ConfirmCloseAsync,
' and runs the print, list reload and reset steps only when that returns True. ConfirmCloseAsync
' chooses between the two paths with _autoNumberNewRows. Both paths collect SQL and log lines in
' _pendingStatements, which is cleared only by SavePendingRecord after a successful save. After an
' insert, it may also send deposit payments for qualifying detail rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class BatchProcessForm2
    Inherits XtraForm

#Region "Save part asynchrone comptabilisation"

    ''' <summary>
    ''' Returns True when the data was saved, or when the update path finds nothing to change. It
    ''' returns False on a lock, failed validation, missing module right, empty input or a failed
    ''' database call. Any exception is shown as an alert and also gives False.
    ''' </summary>
    Private Async Function ConfirmCloseAsync() As Task(Of Boolean)

        Try
            ' This return is inside the Try, so the Finally block still runs and re-enables the
            ' save button.
            If Not DataAccess2.CheckNotLocked() Then Return False

            '*** Save Data ***
            '******************************************************************************************
            Dim BatchNumber As Integer = 0
            Dim Row As DataRowView

            ' The button stays disabled until every exit path, including the awaited payment
            ' calls, reaches Finally.
            ToolbarButtonFive.Enabled = False

            If ValidateInput() = False Then Return False

            ' Insert path: _autoNumberNewRows marks a batch not yet stored.
            If _autoNumberNewRows = True Then
                If MainMenuHelper.SentinelValue = 657893 Then '** Show limited version message
                    If ProcessingState.IsLimitReached() = True Then
                        XtraMessageBox.Show(TranslationModule.Translate("AlnoLin Kit Hôtel"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                If MainMenuHelper.IsFeatureAllowed(4, "BSVC") = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Pas de droit d'accès au module - Comptabilisation - ") & 4 & " " & AppHelper.AppInfo, TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' The SQL built here is both stored in _currentFilter and passed to
                ' ExecuteSqlBatch; an empty result means there is nothing to insert.
                _currentFilter = DataAccess2.BuildSaveSql(Me, _defaultTitle, _currentSortKey, _currentRecord, _editableControls, Nothing, Nothing, String.Empty, String.Empty)
                If _currentFilter = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate("Pas de numéro de logement a enregistrer"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Cleared before LoadPendingChanges(True) and again after a successful insert.
                _deletedKeys.Clear()

                LoadPendingChanges(True)

                ' An empty list after loading means no history lines were collected, so the insert
                ' stops before touching the database.
                If _pendingStatements.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Pas d'information a mettre dans l'historique"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _pendingStatements.Add("" & ValueTextBox.Text & " a " & _rowCount.ToString & " historique and 'VSC Comptabilisation'" & ValueTextBox.Text & "")
                ' Two more entries are appended, and their first text depends on
                ' DataAccess.IsDirty; the trailing numbers mark their order after the description
                ' line.
                If DataAccess.IsDirty = True Then
                    _pendingStatements.Add("No Lieu de Facturation") '1
                    _pendingStatements.Add("Reférence") '2
                Else
                    _pendingStatements.Add("No Location Facturation") '1
                    _pendingStatements.Add("Reférence") '2
                End If

                ' The returned batch number decides the outcome: above zero is success, and zero
                ' or below goes to the error branch.
                BatchNumber = DataAccess2.ExecuteSqlBatch(Me, _currentFilter, _autoNumberNewRows, _pendingStatements, 0, Nothing, String.Empty, Nothing, True)

                If BatchNumber > 0 Then
                    ' The new number becomes the form's current record and is shown in the search
                    ' box.
                    _recordId = BatchNumber
                    SearchTextBox.Text = BatchNumber.ToString

                    If Not Me.DetailGridView.GridControl.DataSource Is Nothing Then
                        Dim Table As DataTable = CType(DetailGridView.GridControl.DataSource, DataTable)
                        ' AcceptChanges marks every grid row unchanged, so the next change check
                        ' starts from the saved state.
                        Table.AcceptChanges()
                    End If

                    _savedIds.Clear()
                    _savedIds.Add(_recordId)

                    _deletedKeys.Clear()

                    ' Clearing the flag sends the next save down the update branch, and the button
                    ' caption changes to match.
                    _autoNumberNewRows = False
                    ApplyActiveFilter2()
                    ToolbarButtonFive.Caption = TranslationModule.Translate("Enregistrer")
                    Me.Text = TranslationModule.Translate("Page historique de comptabilisation") & " : " & _recordId.ToString & ")"

                    '** Audit trail
                    MainMenuHelper.WriteLog(7, Me.ItemSearchLookUp.Text)

                    RefreshGridData2()

                    UpdateToolbarVisibility()

                    ' Deposit processing has its own Try, so a payment exception only shows an
                    ' alert and the function still returns True for the saved batch.
                    Try
                        Dim Counter As Integer
                        ' Deposits are sent only when _priority is -1.
                        If _priority = -1 Then
                            For Counter = 0 To Me.DetailGridView.DataRowCount - 1
                                Dim ProductId As Integer = CInt(Me.DetailGridView.GetRowCellValue(Counter, CType(Me.DetailGridView, ColumnView).Columns("line_id")))
                                Dim SourceKey As Integer = CInt(Me.DetailGridView.GetRowCellValue(Counter, CType(Me.DetailGridView, ColumnView).Columns("AcctPostHistID")))
                                Dim Amount As Decimal = CDec(Me.DetailGridView.GetRowCellValue(Counter, CType(Me.DetailGridView, ColumnView).Columns("MetAmount")))
                                ' The history row is found through the AcctPostHistID cell value;
                                ' its CodeMet_id decides whether the row qualifies.
                                Row = HistoryLookUp.GetDataSourceRowByKeyValue(SourceKey)
                                Dim CodeMet_id As Object = Row.Item("CodeMet_id")
                                Dim Pos_id = AppHelper.ParseIntOrZero(CodeMet_id)
                                ' Only codes 2, 4, 6, 8 and 10 with a positive amount trigger a
                                ' payment; zero or negative amounts are skipped.
                                If (Pos_id = 2 Or Pos_id = 4 Or Pos_id = 6 Or Pos_id = 8 Or Pos_id = 10) And Amount > 0 Then
                                    Dim Key As Object = Row.Item("Document_id")
                                    Dim Description As String = "Vous avez Facturation de " & Key & " - " & CategoryLookUp.GetColumnValue("CodeAbreg") & " " & FilterTextBox.Text & " - " & Format(ValueTextBox.Text, "yyyy-dd-MM")
                                    Dim Flag As Boolean = False
                                    ' The decimal amount is sent in cents, for example 125.50
                                    ' becomes 12550. Convert.ToInt32 rounds half to even, so
                                    ' 10.005 gives 1000.
                                    Dim AmountCents As Integer = Convert.ToInt32(Amount * 100)

                                    ' Each qualifying row is awaited in turn, so payments run one
                                    ' after another in grid order.
                                    Flag = Await PaymentGateway2.ProcessPaymentAsync(0, SourceKey, CInt(CodeMet_id), True, 0, AmountCents, 0, 0, True, 3, ProductId, String.Empty, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Description, 0, False)

                                    ' A True result shows the deposit alert for 5 seconds; False
                                    ' shows a longer 10-second alert with the amount.
                                    If Flag Then
                                        GridHelper.ShowErrorAlert("A/R Depot: " & Amount.ToString(" ### ###.00"), 5000)
                                    Else
                                        GridHelper.ShowTimedAlert("La caution est superieur au montant du dépot: " & Amount.ToString(" ### ###.00"), 10000)
                                    End If
                                End If
                            Next Counter
                        End If
                    Catch [Error] As Exception
                        GridHelper.ShowTimedAlert("Erreur Depot: " & [Error].Message.ToString, 10000)
                    End Try

                    Return True
                Else
                    ' When SequenceNumber is 2601, the value box is set to ProcessRecordCount for
                    ' the selected category plus one before the error is shown.
                    If FormLauncher.SequenceNumber = 2601 Then
                        ValueTextBox.EditValue = SalesReports.ProcessRecordCount(CategoryLookUp.EditValue) + 1
                        XtraMessageBox.Show("No. de la franchise invalide", "Comptabilisation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Erreur d'enregistrement - verifier les informations saisies"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return False
                End If
            Else
                ' Update path: a True result from ValidateAgainstRules stops the save.
                If ValidateAgainstRules(_recordId) = True Then Return False

                If MainMenuHelper.IsFeatureAllowed(4, "MAGE") = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Pas de droit d'accès au module - Comptabilisation - ") & 4 & " " & AppHelper.AppInfo, TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' The header log line goes in before LoadPendingChanges(False) adds the changed
                ' rows.
                If DataAccess.IsDirty = True Then
                    _pendingStatements.Add("Modification a l'Historique comptable " & _recordId.ToString & " -> N'importe Quel Change - Style Online " & _recordId.ToString & ")")
                Else
                    _pendingStatements.Add("Modification a l'Historique comptable " & _recordId.ToString & ")")
                End If

                LoadPendingChanges(False)

                ' With no unsaved changes the result is True, so the caller still runs its
                ' post-save steps.
                If HasUnsavedChanges() = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Pas de changements a enregistrer"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                Else
                    ' The update SQL sits between the header line and the closing description
                    ' line, and all of them run as one script list.
                    _currentFilter = DataAccess2.BuildUpdateSql(Me, _defaultTitle, _currentSortKey, _currentRecord, _editableControls, _recordId, _cellValues, _errorMessages, String.Empty, False, String.Empty)
                    _pendingStatements.Add(_currentFilter)
                    If DataAccess.IsDirty = True Then
                        _pendingStatements.Add("Modifié une facture provenant de l'historique numéro #: " & _recordId.ToString & " -> N'importe Quel Change - Style Online " & _recordId.ToString & ")")
                    Else
                        _pendingStatements.Add("Modifié une facture provenant de l'historique numéro #: " & _recordId.ToString & ")")
                    End If

                    ' The 30 and other arguments are passed as given; success writes audit entry 8
                    ' and reloads layout and grid.
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, _pendingStatements, 30, Nothing, 1, False, Nothing, "", Nothing, True, String.Empty) Then
                        '** Audit trail
                        MainMenuHelper.WriteLog(8, Me.ItemSearchLookUp.Text)

                        ' The layout is rebuilt before the grid refresh, so the refresh applies to
                        ' the new layout.
                        InitializeLayout()

                        RefreshGridData2()

                    Else
                        ' On failure the statements stay in _pendingStatements, because only the
                        ' caller clears them after success.
                        XtraMessageBox.Show(TranslationModule.Translate("Erreur d'enregistrement - verifier les informations saisies"), TranslationModule.Translate("Comptabilisation"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                    Return True
                End If
            End If
            '******************************************************************************************
        Catch FatalError As Exception
            ' Any unhandled error in either path ends up here as a 10-second alert and a False
            ' result.
            GridHelper.ShowTimedAlert("Save Error: " & FatalError.Message.ToString, 10000)
            Return False
        Finally
            ToolbarButtonFive.Enabled = True
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Toolbar click handler. CloseEditor pushes the open cell editor's value into the row.
    ''' UpdateCurrentRow returns False when row validation rejects it, and then no save is
    ''' attempted. As an Async Sub, it catches its own exceptions, including those after the await.
    ''' </summary>
    Private Async Sub SavePendingRecord(sender As Object, e As ItemClickEventArgs)
        Try
            Me.DetailGridView.CloseEditor()
            If Me.DetailGridView.UpdateCurrentRow() Then
                If Await ConfirmCloseAsync() Then
                    _pendingStatements.Clear()
                    _isModified = False
                    ' The balance is read back for the saved record before the totals are
                    ' recalculated and the record is printed.
                    _balance = SalesReports.GetAltAmountTwo(_recordId)
                    RecalculateTotals()
                    ReportContext.PrintState.PrintRecord(Me, _recordId, _captionToggled, True, True, True, True)
                    LicenseManager.UpdateUsageDate(DateSelector.DateTime)
                    ' The list refresh and caption update run only when the RecordGridForm25 slot is registered.
                    If Not ServiceRegistry.GetRecordGridForm25() Is Nothing Then
                        Call ServiceRegistry.GetRecordGridForm25().ReloadData(Nothing, Nothing)
                        If Not _ownerForm Is Nothing Then
                            Call UpdateCaptions()
                        End If
                    End If
                    ' When FormLauncher.ShowDetails is True, DeleteRecord runs as the last step of
                    ' a successful save.
                    If FormLauncher.ShowDetails = True Then Call DeleteRecord(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
