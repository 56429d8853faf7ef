' Saves the edited document and its detail grid by queuing SQL statements in the _hiddenColumns
' list and running them as one batch. OnSaveClicked commits the grid edit and calls SaveRecord,
' then does the post-save work. SaveRecord chooses a path by _isLocked. With _isLocked True it
' builds the save SQL and takes the new id from the batch result. Otherwise it queues update
' statements for the existing _recordId. Both paths fill the list through CollectRowChanges, which
' writes one statement per grid row, and then AppendAmountLines, which adds stock statements. The
' TableLoader.ScriptTable and _hiddenColumns contents are shared by these methods and cleared
' after a successful save.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

#Region "Variables"
    ''' <summary>
    ''' Field names and values passed to DataAccess2.BuildUpdateSql when an existing record is
    ''' updated.
    ''' </summary>
    Private _filterFields As List(Of String)
    Private _filterValues As List(Of String)
    ''' <summary>
    ''' Cleared after each successful save in OnSaveClicked.
    ''' </summary>
    Private _isModified As Boolean
    ''' <summary>
    ''' OnSaveClicked calls UpdateCounters only when this is set.
    ''' </summary>
    Private _linkedView As GridView
    ''' <summary>
    ''' The grid row that CollectRowChanges is currently turning into a statement. It is overwritten
    ''' on each loop pass.
    ''' </summary>
    Private _currentRow As DataRow
    Private _tableName As String
    ''' <summary>
    ''' Table, key, column and source-query settings used by CollectRowChanges to build per-row
    ''' scripts. _keyField is also read to decide whether a row already exists in the database.
    ''' </summary>
    Private _tableColumns As ProcessingState.ColumnLists
    Private _sourceQuery As String
    Private _keyField As String
    ''' <summary>
    ''' Buffer refilled by GridHelper.GetRowValuesByFields for every row before a script is built
    ''' from it.
    ''' </summary>
    Private _rowValues As List(Of String)
    ''' <summary>
    ''' Set True when the _isLocked save path stores a new id, and set back to False by
    ''' OnSaveClicked once its post-save steps finish.
    ''' </summary>
    Private _isSaved As Boolean
    ''' <summary>
    ''' Held False while SaveRecord rebinds details after a new save, then set True again.
    ''' </summary>
    Private _isInitialized As Boolean
#End Region

#Region "stock"
    ''' <summary>
    ''' Queues one stock statement for each entry of _selectedIds, reading values from _gridView2
    ''' rows whose nrrendor matches that id. It must run after CollectRowChanges, because
    ''' CollectRowChanges(True) clears the list.
    ''' </summary>
    Private Sub AppendAmountLines()

        ' The empty Catch makes any failure stop the loop quietly. Statements queued before the
        ' failure stay in the list.
        Try
            ' This extra statement is queued only for an unlocked record, since it needs the
            ' existing _recordId.
            If Not _isLocked Then _hiddenColumns.Add("update magazija_raw_marreveshje_blerje set mag_link=" & _recordId.ToString & " where mag_link=0 and ndryshim=" &
                                  "EXEC	[dbo].[sp_rimreso_magazinen_per_marreveshje_blerje] @DataXML = N'<dt_mafibl>" &
                                                     "<id>" &
                                                     "</id>" &
                                                     "</dt_mafibl>'")
            ' _selectedIds and _amounts are read by the same index, so both lists must be the same
            ' length and in the same order.
            For iii = 0 To _selectedIds.Count - 1
                Dim cmimi As Decimal = GridHelper.SumGridColumnRounded(_gridView2, "ser", "nrrendor", CStr(_selectedIds(iii)), True)
                ' Builds a comma-separated value list: record id (empty when locked), selected id,
                ' amount, unit value, total, then sums of the data, dbi, tvsh and unnamed columns.
                ' Every decimal comma becomes a dot, so the list does not depend on the culture.
                ' Example: amount 4 and a ser sum of 10.50 give the unit value 2.625, written
                ' "2.625" even where the culture would show "2,625".
                Dim sasia_ASDA As String = IIf(_isLocked, "", _recordId.ToString) & "," & _selectedIds(iii).ToString & "," & _amounts(iii).ToString.Replace(",", ".") & "," & (cmimi / _amounts(iii)).ToString.Replace(",", ".") & "," & cmimi.ToString.Replace(",", ".") & "," & GridHelper.SumGridColumnRounded(_gridView2, "data", "nrrendor", CStr(_selectedIds(iii)), True).ToString.Replace(",", ".") & "," & GridHelper.SumGridColumnRounded(_gridView2, "dbi", "nrrendor", CStr(_selectedIds(iii)), True).ToString.Replace(",", ".") & "," & GridHelper.SumGridColumnRounded(_gridView2, "tvsh", "nrrendor", CStr(_selectedIds(iii)), True).ToString.Replace(",", ".") & "," & GridHelper.SumGridColumnRounded(_gridView2, "", "nrrendor", CStr(_selectedIds(iii)), True).ToString.Replace(",", ".")
                ' DataAccess.ControlTypeName is only a scratch holder here. Its value is copied
                ' into the list on the next line.
                DataAccess.ControlTypeName = "exec [dbo].[sp_update_stock_tesh_me_rimrso] @DataXML = N'<dt_mafbi_rt>" & sasia_ASDA & "</dt_mafbi_rt>'"
                _hiddenColumns.Add(DataAccess.ControlTypeName)
            Next
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Save handler. It commits the grid, runs SaveRecord, and only on success does the follow-up
    ''' work: invoice queue or export, store sync, refresh, then a new record or unlock.
    ''' </summary>
    Private Sub OnSaveClicked(sender As Object, e As ItemClickEventArgs) Handles FifthButton.ItemClick
        Try

            ' Disabled for the whole save so it cannot be clicked again meanwhile. The Finally
            ' block turns it back on for every outcome, including errors.
            FifthButton.Enabled = False
            ' Closing the editor first pushes a value still being typed into the row before the
            ' row is validated.
            _gridView2.CloseEditor()
            ' When UpdateCurrentRow returns False, the current grid row was not accepted and
            ' nothing is saved.
            If _gridView2.UpdateCurrentRow Then
                If SaveRecord() Then
                    ' The queued statements and script table are cleared only after a successful
                    ' save, so they cannot leak into the next save.
                    _hiddenColumns.Clear() : TableLoader.ScriptTable.Clear()
                    If Not CanSave Then
                        ' When CanSave is False, a row for this record is inserted into
                        ' po_gjenerohen_faturat with a 30 timeout. Otherwise the record is
                        ' exported through ExportItem.
                        DataAccess.ControlTypeName = "insert into [po_gjenerohen_faturat] values (" & DataAccess.AppDataFolderName & "," & _recordId & ",getdate(),0,0,0)"
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    Else
                        ExportItem(_recordId)
                    End If
                    ' Sync runs only when the stored setting equals 1 and Multiplier is non-zero.
                    ' ServerType 1 uses RemoteSync, and any other value uses the WooCommerce
                    ' quantity update.
                    If DataAccess.SettingsKey.GetValue("", False) = 1 And Multiplier <> 0 Then
                        If DatabaseHelper.ServerType = 1 Then RemoteSync.UploadRows(0, _recordId, False) Else WooCommerceSync.UpdateQuantityAsync(0, _recordId, False, 0)
                    End If
                    _isSaved = False
                    _isModified = False
                    LoadRates()
                    LicenseManager.UpdateUsageDate(DateEditor.DateTime)
                    ' The list form is refreshed only while ServiceRegistry returns one, and
                    ' counters are updated only when _linkedView is set.
                    If ServiceRegistry.GetRecordGridForm41() IsNot Nothing Then
                        Call ServiceRegistry.GetRecordGridForm41().RefreshGrid(Nothing, Nothing)
                        If _linkedView IsNot Nothing Then UpdateCounters()
                    End If
                    ' CInt throws if the lookup value is not numeric. The outer Catch then shows
                    ' the error after the data has already been saved.
                    OriginalId = CInt(FirstLookUp.EditValue)
                    ' With _autoSave the form moves straight to a new record. Otherwise it stays
                    ' on the saved one with _isLocked cleared.
                    If _autoSave Then
                        NewRecordClick(Nothing, Nothing)
                    Else
                        _isLocked = False
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Siguro eshte pare gabim, detaje : " & ex.Message.ToString, 10000)
        Finally
            FifthButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the scalar read from dt_terrain is 10 or more. SaveRecord then refuses the
    ''' save.
    ''' </summary>
    Private Function IsRecordLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = "select * from dt_terrain where zberu="
            Dim u As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Return u >= 10
        Catch
            ' Any error in the query also returns True, so a failed check blocks the save instead
            ' of letting it through.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Builds and runs the SQL batch for the current document. It returns True on success. It
    ''' returns False when a check fails, when a user message is shown, or when any exception occurs
    ''' (the Catch returns False).
    ''' </summary>
    Private Function SaveRecord() As Boolean

        Try
            ' The lock check and input validation run first, so nothing is queued when either
            ' fails.
            If Not DataAccess2.CheckNotLocked() Then Return False

            If Not ValidateInput() Then Return False
            Dim result As Integer
            ' _isLocked True takes the path that gets its id from the batch result. False updates
            ' the existing _recordId.
            If _isLocked Then
                ' The record-limit check is only run when SentinelValue equals this exact number.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsRecordLimitReached() Then
                        XtraMessageBox.Show(TranslationModule.Translate("Te dhenat tuaja nuk u ruajten ne server." & vbCrLf & "There lacki lidhja me miqesine, verifikoni lidhjen me rrjetin lokal ose me internet"), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                    End If
                End If

                ' Needs feature 7 with the RIMARRJE right. The message shows the number 7 and
                ' AppHelper.AppInfo after the translated text.
                If Not MainMenuHelper.IsFeatureAllowed(7, "RIMARRJE") Then
                    XtraMessageBox.Show(TranslationModule.Translate("Nuk kini te drejte per te rimarre prodhim, verifikoni te drejtat tregtare.") & 7 & "" & AppHelper.AppInfo, TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
                ' The save SQL is kept in _savedKey and passed to the batch runner. An empty
                ' result aborts before anything is queued.
                _savedKey = CStr(DataAccess2.BuildSaveSql(Me, _formTitle, _activeFilter, _currentRecord, _bindingControls, Nothing, Nothing, String.Empty, String.Empty))
                If _savedKey = String.Empty Then XtraMessageBox.Show(TranslationModule.Translate("Numri i dokumentit nuk eshte percaktuar."), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False

                _pendingNotes.Clear()

                ' Passing True clears _hiddenColumns and the script table first. Every statement
                ' below is therefore added after the row statements.
                CollectRowChanges(True)
                AppendAmountLines()
                BuildPriceReport()
                ' Return Nothing in a Boolean function yields False, so an empty list aborts like
                ' the other checks.
                If _hiddenColumns.Count = 0 Then XtraMessageBox.Show(TranslationModule.Translate("Nuk jane bere ndryshimie qe te ruhen"), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return Nothing
                ' Single quotes in the typed text are doubled before it is placed inside a quoted
                ' SQL literal.
                If SecondTextBox2.Text.Length > 0 Then _hiddenColumns.Add("update dt_mafbi set te_rejat_tepricen=round(te_rejat_tepricen+" & SecondTextBox2.Text.Replace("'", "''") & "," & ")," & "nrpako=nrpako+" & MatchCount.ToString & ",lepo='" & SecondTextBox2.Text.Replace("'", "''") & "' where nrrendor=" & " and dt_mafibl_nrrendor=0")
                If _additionalInfo.Length > 0 Then _hiddenColumns.Add("update dt_mafbi set valuta='" & _additionalInfo.ToString.Replace("'", "''") & "' where nrrendor=" & " and dt_mafibl_nrrendor=0")

                ' The serial statements are queued only when _includeExtras is set and
                ' JoinColumnValues("ser") returns a non-empty string.
                If _includeExtras Then
                    Dim mrkval As String
                    mrkval = JoinColumnValues("ser")
                    If mrkval.Length > 0 Then
                        Dim dls_eksporto_lidhjen As String
                        ' _itemList is joined with single quotes around each integer for use in
                        ' the serial update below.
                        dls_eksporto_lidhjen = GridHelper.JoinIntegerList(_itemList, "'", False)

                        _hiddenColumns.Add("update dt_mafbi set serialMark='" & dls_eksporto_lidhjen & "' where nrrendor=" & " and dt_mafibl_nrrendor=0")

                        If DataAccess.IsDirty Then
                            _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserialname_te_dokumentit_prodhim] @DataXML = N'<dt_mafbi>" & "<ser>" & dls_eksporto_lidhjen & "</ser>" & "<nrrendor>" & "</nrrendor>" & "</dt_mafbi>'")
                        Else
                            _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserialname_te_dokumentit] @DataXML = N'<dt_mafbi>" & "<ser>" & dls_eksporto_lidhjen & "</ser>" & "<nrrendor>" & "</nrrendor>" & "</dt_mafbi>'")
                        End If

                        If DataAccess.IsDirty Then
                            _hiddenColumns.Add("" & dls_eksporto_lidhjen & "")
                        Else
                            _hiddenColumns.Add("" & dls_eksporto_lidhjen & "")
                        End If

                    End If
                End If

                ' DataAccess.IsDirty chooses between the _prodhim variant of each stored procedure
                ' and the plain one, here and in the blocks below.
                If DataAccess.IsDirty Then
                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit_prodhim] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "</ser>" & "<nrrendor>" & "</nrrendor>" & "</dt_mafbi>'")
                Else
                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & DataAccess.BuildQualifiedPath("", "") & "," & FormLauncher.ColorSchemeIndex & "</ser>" & "<nrrendor>" & "</nrrendor>" & "</dt_mafbi>'")
                End If

                _hiddenColumns.Add("exec sp_update_stock_tesh_mrk_me_rimrso @DataXML = N'<dt_mafbi_rt><id>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "</id></dt_mafbi_rt>'")
                If DataAccess.IsDirty Then
                    _hiddenColumns.Add("")

                    _hiddenColumns.Add("EXEC [dbo].[sp_kompilo_dokumentin_e_eksportimit_te_shitjes]  @DataXML = N'<dt_mafbi>" & "<data>" &
                                                                                         "</data>" &
                                                                                         "<nrrendor>" & "</nrrendor>" &
                                                                                         "<datan>" & "</datan>" &
                                                                                         "<pd>" & "@nrrendor" & "</pd>" &
                                                                                         "<tvsh>" & IIf(DataAccess.IsDirty, "1", "0") & "</tvsh>" &
                                                                                         "" & "" & "" & "" & "" & "" &
                                                                                         "</dt_mafbi>'")
                    _hiddenColumns.Add("")
                    _hiddenColumns.Add("")


                Else
                    _hiddenColumns.Add("")

                    _hiddenColumns.Add("")

                    _hiddenColumns.Add("")
                    _hiddenColumns.Add("")

                End If

                ' The table-based runner is used only in AUTOMATIC mode when CollectRowChanges
                ' added link rows. Otherwise the plain batch runs.
                If FormLauncher.CodeChars(0) = "AUTOMATIC" And TableLoader.ScriptTable.Rows.Count > 0 Then
                    result = DataAccess2.ExecuteSqlBatchFromTable(Me, _savedKey, _isLocked, _hiddenColumns, 0, TableLoader.ScriptTable, _editItem1, TranslationModule.Translate("Procesi Rkthimi duhet te perfundoj pa pengesa !"), _progressRepository1, True)
                Else
                    result = DataAccess2.ExecuteSqlBatch(Me, _savedKey, _isLocked, _hiddenColumns, 0, _editItem1, TranslationModule.Translate("Procesi Rkthimi duhet te perfundoj pa pengesa !"), _progressRepository1, True)
                End If

                ' A positive result is taken as the new record id. Zero or less counts as failure.
                If result > 0 Then
                    _recordId = result
                    Me.FirstTextBox.Text = result.ToString
                    _amount6 = CDec(FifthTextEdit.EditValue)
                    _amount7 = CDec(SixthTextEdit.EditValue)
                    _isSaved = True

                    ' AcceptChanges marks every grid row Unchanged, so the next save in the
                    ' unlocked path skips rows not edited since.
                    If Not Me._gridView2.GridControl.DataSource Is Nothing Then
                        _dataTable = Me._gridView2.GridControl.DataSource : _dataTable.AcceptChanges()
                    End If

                    ' _parameters now holds only the new id, which later row scripts receive.
                    _parameters.Clear()
                    _parameters.Add(_recordId)

                    ' Clearing _isLocked makes the next save use the update path for this id.
                    _pendingNotes.Clear() : _isLocked = False
                    ApplyActiveFilter()
                    ConfigureSourceEdit(False)
                    Me.FifthButton.Caption = TranslationModule.Translate("Perditso Dokument")
                    Text = TranslationModule.Translate("Kthimi nga prodhimi me nr :") & "" & _recordId.ToString & " !"
                    ' BindDetails runs while _isInitialized is False, and the flag is restored
                    ' before UpdateBarVisibility.
                    _isInitialized = False : BindDetails(False)
                    _isInitialized = True : UpdateBarVisibility()
                    Return True
                Else
                    ' On a failed batch the form keeps _isLocked and its queued state, so the user
                    ' can retry.
                    XtraMessageBox.Show(TranslationModule.Translate("Procesi RIMARRJE nuk perfundoi pa pengesa !"), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            Else

                ' Updating an existing record needs feature 7 with the KTHIM right instead.
                If Not MainMenuHelper.IsFeatureAllowed(7, "KTHIM") Then
                    XtraMessageBox.Show(TranslationModule.Translate("Nuk kini te drejte per te rikthyer prodhimin, verifikoni te drejtat tregtare.") & 7 & "" & AppHelper.AppInfo, TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If

                ' These updates are queued before the document's own update SQL and the row
                ' statements, so they run first in the batch.
                If DataAccess.IsDirty Then
                    _hiddenColumns.Add("update dt_mafbi set dbi=round(dbi*(cmimi+kmimi),2) where mag_link=" & _recordId.ToString & " and ndryshim=")
                    _hiddenColumns.Add("update dt_mafbi set mag_link=-1 , dmg=" & _recordId.ToString & " where mag_link=" & _recordId.ToString & " and ndryshim=")
                    _hiddenColumns.Add("update dt_mafbi set mag_link=-1  where nrrendor=" & _recordId.ToString & "" & _recordId.ToString & " and ndryshim=")
                Else
                    _hiddenColumns.Add("update dt_mafbi set dbi=round((dbi+perqind+perqind_shtese-perqindZbritejeMallit)*(cmimi+kmimi),2) where mag_link=" & _recordId.ToString & " and ndryshim=")
                    _hiddenColumns.Add("update dt_mafbi set dbi=round((dbi+perqind+perqind_shtese-perqindZbritejeMallit)*(cmimi+kmimi),2) where nrrendor=" & _recordId.ToString & " and ndryshim=")
                    _hiddenColumns.Add("update dt_mafbi set mag_link=-1 where mag_link=" & _recordId.ToString & " and ndryshim=")
                End If

                ' The update SQL uses _recordId and the filter field/value lists. It is also kept
                ' in _savedKey.
                _savedKey = CStr(DataAccess2.BuildUpdateSql(Me, _formTitle, _activeFilter, _currentRecord, _bindingControls, _recordId, _filterFields, _filterValues, String.Empty, False, String.Empty))

                _hiddenColumns.Add(_savedKey)

                ' Passing False keeps the statements queued above. Row statements are appended
                ' after them.
                CollectRowChanges(False)

                AppendAmountLines()


                ' When HasUnsavedChanges reports nothing to save, an information message is shown
                ' and False is returned without running the batch.
                If Not HasUnsavedChanges() Then XtraMessageBox.Show(TranslationModule.Translate("Perputhje ne Baze."), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False

                Dim ms As String
                ' BuildPriceReport returns text describing adjustments made while computing. It is
                ' shown for 10 seconds only when non-empty.
                ms = BuildPriceReport()

                'raporte nese ka pas gjate computimit ndonje veprim
                If ms.Length > 0 Then GridHelper.ShowTimedAlert(ms, 10000)

                ' Sets open=0 on the document row for this id.
                _hiddenColumns.Add("update dt_mafibl set open=0 where nrrendor=" & _recordId.ToString & "")

                If DataAccess.IsDirty Then
                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit_prodhim] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "</ser>" & "<nrrendor>" & _recordId.ToString & "</nrrendor>" & "</dt_mafbi>'")
                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit_prodhim] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "</ser>" & "<nrrendor>" & _recordId.ToString)
                    _hiddenColumns.Add("exec sp_update_stock_tesh_mrk_me_rimrso @DataXML = N'<dt_mafbi_rt><id>" & _recordId.ToString & "</id></dt_mafbi_rt>'")
                    _hiddenColumns.Add("EXEC [dbo].[sp_kompilo_dokumentin_e_eksportimit_te_shitjes]  @DataXML = N'<dt_mafbi>" & "<data>" &
                                                                                         "</data>" &
                                                                                         "<nrrendor>" & "</nrrendor>" &
                                                                                         "<datan>" & "</datan>" &
                                                                                         "<pd>" & "@nrrendor" & "</pd>" &
                                                                                         "<tvsh>" & IIf(DataAccess.IsDirty, "1", "0") & "</tvsh>" &
                                                                                         "" & "" & "" & "" & "" & "" & "" &
                                                                                         _recordId.ToString &
                                                                                         "</dt_mafbi>'")
                    _hiddenColumns.Add("exec sp_update_stock_tesh_mrk @DataXML = N'<dt_mafbi_rt><id>" & _recordId.ToString & "</id></dt_mafbi_rt>'")
                    _hiddenColumns.Add("exec sp_update_stock_tesh_mrkURLs  @DataXML = N'<dt_mafbi_rt><id>" & _recordId.ToString & "</id></dt_mafbi_rt>'")
                    _hiddenColumns.Add("update dt_mafibl set nr_submarreveshje=" & MatchCount.ToString & " where nrrendor=" & _recordId.ToString & ";")
                Else
                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & DataAccess.BuildQualifiedPath("", "") & "," & FormLauncher.ColorSchemeIndex & "" & _recordId.ToString & "")

                    _hiddenColumns.Add("EXEC [dbo].[sp_gjenero_nrserial_te_dokumentit_prodhim] @DataXML = N'<dt_mafbi>" & "<ser>" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "</ser>" & "<nrrendor>" & _recordId.ToString)

                    _hiddenColumns.Add("" & _recordId.ToString & " and ndryshim=")
                    _hiddenColumns.Add("" & _recordId.ToString & " and ndryshim=")

                    _hiddenColumns.Add("exec sp_update_stock_tesh_mrk @DataXML = N'<dt_mafbi_rt><id>" & _recordId.ToString & "</id></dt_mafbi_rt>'")
                    _hiddenColumns.Add("exec sp_update_stock_tesh_mrkURLs  @DataXML = N'<dt_mafbi_rt><id>" & _recordId.ToString & "</id></dt_mafbi_rt>'")
                    _hiddenColumns.Add("update dt_mafibl set nr_submarreveshje=" & MatchCount.ToString & " where nrrendor=" & _recordId.ToString & ";")

                End If

                ' The whole list runs as one scripted batch with a 30 timeout. Grid changes are
                ' accepted and state is reset only when it succeeds.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, _hiddenColumns, 30, Nothing, 1, False, _editItem1, TranslationModule.Translate("Procesi Rkthimi duhet te perfundoj pa pengesa !"), _progressRepository1, True, String.Empty) Then
                    If Not Me._gridView2.GridControl.DataSource Is Nothing Then
                        _dataTable = Me._gridView2.GridControl.DataSource : _dataTable.AcceptChanges()
                    End If
                    ResetState()
                    BindDetails(False)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Perputhje ne Baze."), TranslationModule.Translate("Lidhje !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

            Return True

        Catch

            ' Any exception, including one from a helper that builds SQL, returns False with no
            ' message.
            Return False

        Finally
        End Try

    End Function
    ''' <summary>
    ''' Turns each grid row into an SQL statement in _hiddenColumns. Passing True clears the list
    ''' and script table first. Passing False appends to what is already queued.
    ''' </summary>
    Private Sub CollectRowChanges(aa As Boolean)
        Try
            Dim u As String
            Dim nic As Integer
            Dim di_dt_mafbt As Integer = _gridView2.DataRowCount
            If aa Then
                Me._hiddenColumns.Clear() : TableLoader.ScriptTable.Clear()
            End If
            ' DataRowCount covers the data rows only, not the grid's new-item row.
            For i As Integer = 0 To di_dt_mafbt - 1
                _currentRow = _gridView2.GetDataRow(i)
                ' Unchanged rows are skipped unless the record is locked, in which case every row
                ' is written.
                Select Case _currentRow.RowState
                    Case DataRowState.Unchanged
                        If Not _isLocked Then Continue For
                End Select

                ' A missing or non-numeric key reads as 0. The row is then treated as new.
                Dim dls_sasiaASDA As Integer = AppHelper.ToInt32Safe(_gridView2.GetRowCellValue(i, _gridView2.Columns.ColumnByFieldName(_keyField)))
                ' New rows, rows of a locked record, and rows whose key is 0 get a script from
                ' BuildUpdateScript. Example: an unlocked record with an Added row keyed 0 takes
                ' this branch, while a Modified row keyed 15 takes the next.
                If _currentRow.RowState = DataRowState.Added Or _isLocked Or dls_sasiaASDA = 0 Then
                    GridHelper.GetRowValuesByFields(_gridView2, i, _columnNames, _rowValues)
                    ' The script's position in the list is the count minus 1. Link rows added
                    ' below store that position.
                    _hiddenColumns.Add(GridHelper.BuildUpdateScript(_gridView2, _tableName, _keyField, _tableColumns, _columnNames, _rowValues, _columnTypes, _parameters, False))
                    ' Link rows are only made in AUTOMATIC mode for a locked record, from each
                    ' LinkTable row whose ser equals this row's dmg.
                    If FormLauncher.CodeChars(0) = "AUTOMATIC" And _isLocked Then
                        For Each r As DataRow In TableLoader.LinkTable.Rows
                            If r("ser") = _currentRow("dmg") Then
                                u = "insert into   dt_lidhje_hyrje_dalje_arkat  (  ser,  nrd,  sasia ) values (  " & "'" & r("nrd").ToString.Replace("'", "''") & "'" & ","
                                ' A sasia of 0 is written as an empty string literal instead of
                                ' the number.
                                If r("sasia") = 0 Then
                                    u = u & "''"
                                Else
                                    u = u & r("sasia").ToString
                                End If
                                ' nrserial goes through AppHelper.NormalizeDecimalPoint before
                                ' being placed in the values list.
                                u = u & "," & AppHelper.NormalizeDecimalPoint(CStr(r("nrserial"))) & ")"
                                Dim drr As DataRow = TableLoader.ScriptTable.NewRow()
                                ' nrrendor ties this insert to the row statement just added, so
                                ' the table-based batch runner can pair them.
                                drr("nrrendor") = _hiddenColumns.Count - 1
                                drr("uaddmin") = u
                                TableLoader.ScriptTable.Rows.Add(drr)
                            End If
                        Next 'r
                    End If
                Else
                    ' A modified row with a positive key on an unlocked record reads its current
                    ' stored values through _sourceQuery. The script is then built from those
                    ' values and the grid values. A modified row with a negative key matches
                    ' neither branch and queues nothing.
                    If _currentRow.RowState = DataRowState.Modified And _isLocked = False And dls_sasiaASDA > 0 Then
                        DataAccess2.FillListFromReader(_changedValues, _sourceQuery, _columnNames, _keyField, dls_sasiaASDA, String.Empty, 10)
                        GridHelper.GetRowValuesByFields(_gridView2, i, _columnNames, _rowValues)
                        _hiddenColumns.Add(GridHelper.BuildInsertScript(_gridView2, _tableName, _keyField, CInt(dls_sasiaASDA), _tableColumns, _columnNames, _changedValues, _rowValues, False))
                    End If
                End If
            Next
            ' Each pending note becomes an update of _tableName that sets _keyField. These come
            ' after all row statements.
            For nic = 0 To _pendingNotes.Count - 1
                _hiddenColumns.Add("update " & _tableName & " set " & _keyField & "=" & _pendingNotes(nic))
            Next
        Catch

        End Try
    End Sub
#End Region

End Class
