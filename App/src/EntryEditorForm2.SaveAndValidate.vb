' Runs the editor's save and validation path for a main record and its detail grid, and asks about
' unsaved edits before the user moves to another record. SaveChanges commits both grids' pending
' edits and calls TrySave. TrySave checks the lock, ValidateInputs and, for a new record, the
' permission and limit rules, then puts the main-table SQL in _saveSql and the detail statements
' in _batchScripts. DataAccess2.ExecuteSqlBatch sends both in one call. The many change handlers
' set the shared _isDirty flag, which ConfirmDiscardChanges reads before any navigation handler
' moves the grid. _batchScripts must be cleared before statements are built, and _currentId must
' hold the saved key before SyncIdentifierField runs.
#Region "Imports"

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Dichiarazioni"

#End Region

#Region "FeaturesG"

    ''' <summary>
    ''' Adds one statement to _batchScripts for each detail row that needs saving. Added rows, and
    ''' every row while _isNewRecord is set, go through BuildUpdateScript with the row's current
    ''' values. Modified rows of an existing record first load their stored values by key into
    ''' StringList12, then go through BuildInsertScript with both value lists. Deleted-key
    ''' statements come last.
    ''' </summary>
    Private Sub BuildPendingStatements()
        'sviluppo dei comandi SQL per il salvataggio del dettaglio
        Dim rowIndex As Integer
        ' Visits data row handles 0 to DataRowCount - 1, so an empty grid adds no row statements.
        ' _currentRow is left pointing at the last row visited.
        For rowIndex = 0 To DetailGridView.DataRowCount - 1
            _currentRow = DetailGridView.GetDataRow(rowIndex)
            ' Or evaluates both sides. With _isNewRecord set, even Unchanged rows pass this test.
            If _currentRow.RowState <> System.Data.DataRowState.Unchanged Or _isNewRecord Then
                ' For a new record, this branch takes every row whatever its RowState. A Modified
                ' row of a new record is treated like an added one.
                If _currentRow.RowState = DataRowState.Added Or _isNewRecord Then
                    'nuovo arrivato
                    GridHelper.GetRowValuesByFields(DetailGridView, rowIndex, _detailColumnNames, StringList11)
                    ' The line before fills StringList11 with the row's values for
                    ' _detailColumnNames. That list then goes to the script builder with
                    ' StringList15 and StringList16.
                    _batchScripts.Add(GridHelper.BuildUpdateScript(DetailGridView, _detailTable, _detailKeyColumn, _detailColumns, _detailColumnNames, StringList11, StringList15, StringList16, False))
                ElseIf _currentRow.RowState = DataRowState.Modified And Not _isNewRecord Then
                    ' The key comes from the column named by _detailKeyColumn and goes through CInt. A
                    ' DBNull key throws, and the exception goes to TrySave, which then runs no
                    ' batch.
                    DataAccess2.FillControlsFromReader(StringList12, _detailSelectSql, _detailKeyColumn, CInt(DetailGridView.GetRowCellValue(rowIndex, DetailGridView.Columns.ColumnByFieldName(_detailKeyColumn))),
                            String.Empty, 10, Nothing)
                    ' StringList11 now holds the current grid values and StringList12 the values
                    ' just read for the same key. BuildInsertScript receives both lists and the
                    ' key, which is read through CInt a second time.
                    GridHelper.GetRowValuesByFields(DetailGridView, rowIndex, _detailColumnNames, StringList11)
                    _batchScripts.Add(GridHelper.BuildInsertScript(DetailGridView, _detailTable, _detailKeyColumn, CInt(DetailGridView.GetRowCellValue(rowIndex, DetailGridView.Columns.ColumnByFieldName(_detailKeyColumn))),
                                     _detailColumns, _detailColumnNames, StringList12, StringList11, False))
                End If
            End If
        Next rowIndex
        Dim textIndex As Integer
        ' This adds one extra statement per entry of _mainDeletedKeys. TrySave clears that list
        ' only after a successful insert of a new record.
        For textIndex = 0 To _mainDeletedKeys.Count - 1
            ' Each key is joined to the statement as its string form, between fragments naming
            ' _detailTable and _mainKeyColumn. With three keys in the list, three statements are
            ' added after the row statements.
            _batchScripts.Add(CallerVerifier.GetString2(-1144253916) & _detailTable & CallerVerifier.GetString2(-1144252861) & _mainKeyColumn & CallerVerifier.GetString2(-1144252835) & _mainDeletedKeys.Item(textIndex))
        Next textIndex
    End Sub

    ''' <summary>
    ''' Ends cell editing in both grids first, so that values still inside an open editor reach the
    ''' data rows before they are read. _isDirty is cleared only when TrySave returns True. Any
    ''' exception is swallowed and leaves the flag set.
    ''' </summary>
    Private Sub SaveChanges(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            DetailGridView.CloseEditor()
            MainGridView.CloseEditor()
            'salvo la riga attuale (UpdateCurrentRow)
            If MainGridView.UpdateCurrentRow() = True And DetailGridView.UpdateCurrentRow() = True Then
                If TrySave(False) = True Then
                    _isDirty = False
                    ' The records form is fetched again for the reload call. Captions are updated
                    ' only when _gridView is set.
                    If (ServiceRegistry.GetRecordsForm6() IsNot Nothing) Then
                        ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
                        If _gridView IsNot Nothing Then
                            UpdateCaptions()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the query text in DataAccess.ControlTypeName and runs it as a scalar. A count of 9
    ''' gives False and a count of 10 gives True.
    ''' </summary>
    Private Function IsRecordLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142994671)
            Dim recordCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If recordCount >= 10 Then
                Return True
            Else
                Return False
            End If
        Catch
            ' A failed count counts as reaching the limit, so TrySave refuses the new record
            ' whenever this query cannot run.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Reads two counts keyed by _currentId and picks one of three cases. If detailCount is 0 and
    ''' CodeText is empty, it saves a record through SaveRecord and reloads the lookup value. If
    ''' headerCount is 0 and detailCount is above 0, it runs an update built from both numbers. If
    ''' both counts are above 0, it does nothing. Errors show as a timed alert for 10000 ms and are
    ''' not passed on.
    ''' </summary>
    Private Sub SyncIdentifierField()
        Try
            Dim headerCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142119250) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            Dim detailCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142119317) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            If detailCount = 0 Then
                'documento non precaricato
                'chiave documento vuota (testa!)
                If CodeText.Text.Length = 0 Then
                    ' Runs only when CodeText is empty. A non-empty code with detailCount 0 leaves
                    ' everything unchanged.
                    SaveRecord(_currentId, CallerVerifier.GetString2(-1142119340), CallerVerifier.GetString2(-1144104199), CallerVerifier.GetString2(-1144104199), CallerVerifier.GetString2(-1144104199),
                               String.Empty, String.Empty, String.Empty, String.Empty, False, True)
                    'assegno nuovamente la chiave
                    GridHelper.RefreshLookUpValue(CategoryLookUpEdit)
                    ' The lookup's data is refreshed before EditValue is set. The new value is the
                    ' scalar read back for _currentId.
                    CategoryLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142119363) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
                End If

            ElseIf headerCount = 0 And detailCount > 0 Then

                ' IIf evaluates both fragments and picks one by DataAccess.IsDirty. With
                ' detailCount 3 and _currentId 42, the texts "3" and "42" are joined into the
                ' statement.
                Dim query As String = CStr(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) &
                      CallerVerifier.GetString2(-1142118913) & detailCount.ToString & CallerVerifier.GetString2(-1144077231) & _currentId.ToString & String.Empty)
                Dim message As String = String.Empty
                Dim affected As Integer = 0
                DataAccess2.ExecuteNonQueryWithProgress(query, message, affected, 30)
                GridHelper.RefreshLookUpValue(CategoryLookUpEdit)
                ' The editor gets detailCount itself, not a value read back from the database.
                CategoryLookUpEdit.EditValue = detailCount
            End If

        Catch exc As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & exc.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after a successful batch. posteriormente = True skips SyncIdentifierField
    ''' after a new insert. Every exit, including the early Return False at the lock check, passes
    ''' through Finally, which enables CommandButton8 again.
    ''' </summary>
    Private Function TrySave(ByVal posteriormente As Boolean) As Boolean

        Try

            If Not DataAccess2.CheckNotLocked() Then Return False

            ' The button stays disabled while the validation, the message boxes and the batch run,
            ' so a second click cannot start a second save.
            CommandButton8.Enabled = False

            '[verifica campi]
            '-----------------
            If Not ValidateInputs() Then Return False
            If _isNewRecord Then
                'se sono in nuovo inserimento, valgono tutti i vincoli
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsRecordLimitReached() Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994231)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                                                   MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                'controllo accessi
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247524)) Then
                    ' Strings are joined with both + and & here. Every operand is a string, so
                    ' both act as concatenation.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(1) + CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                                               MessageBoxIcon.Error)
                    Return False
                End If

                'controllo specifico per cliente
                If CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144101506) Then
                    ' The default False is compared with 1. A missing setting does not equal 1, so
                    ' it never blocks the save.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142118970), False) = 1 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142118993)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                If Flag5 Then
                    ' With Flag5 set, the category is cleared before the SQL is built, and no
                    ' detail row statements are added below.
                    CategoryLookUpEdit.EditValue = DBNull.Value
                End If
                '----------------------------------------------------------------------------
                'genero il comando SQL e lo aggiungo al comando per la collection padre+dett
                _saveSql = CStr(DataAccess2.BuildSaveSql(Me, _tableName, _keyColumn, _tableColumns, _formControls, Nothing, Nothing, _nullableFields, String.Empty))
                ' An empty result from BuildSaveSql stops the save before any statement is sent,
                ' with a warning rather than an error icon.
                If _saveSql = String.Empty Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                'STEP 2 - salvataggio dettaglio, generale. 
                '-----------------------------------------
                _batchScripts.Clear()

                ' _batchScripts was cleared just above, so statements from an earlier failed attempt
                ' are not sent again.
                If Flag5 = False Then
                    ' BuildStatements adds its statements first and BuildPendingStatements appends
                    ' after them, so the batch runs in that order.
                    BuildStatements()
                    BuildPendingStatements()
                End If
                ' Added last, after all detail statements. TextEdit23.Text is spelled out by
                ' NumberToWords.SpellOutDigits and then passed through EscapeQuotes before it is
                ' joined in.
                _batchScripts.Add(CStr(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1141980500) &
                                     IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(TextEdit23.Text)) & CallerVerifier.GetString2(-1144251402)))

                'eseguo il salvataggio e riporto l'eventuale ID come valore di riferimento esterno
                Dim newId As Integer = DataAccess2.ExecuteSqlBatch(Me, _saveSql, _isNewRecord, _batchScripts, 0, Nothing, String.Empty, Nothing, True)
                If newId > 0 Then
                    'salvataggio avvenuto
                    'mi salvo la chiave primaria per gestire eventualmente le righe
                    _currentId = newId
                    'cancello le cache locali
                    _mainDeletedKeys.Clear()
                    _detailDeletedKeys.Clear()

                    ' Runs after _currentId is assigned, because both of its count queries are
                    ' keyed by that field.
                    If posteriormente = False Then SyncIdentifierField()

                    ' AcceptChanges marks every row Unchanged, so the next BuildPendingStatements
                    ' pass skips rows already saved. CType needs the DataSource to be a DataTable;
                    ' any other type throws, and TrySave then returns False through the Catch even
                    ' though the batch already ran.
                    If MainGridView.GridControl.DataSource IsNot Nothing Then
                        DataTable1 = CType(MainGridView.GridControl.DataSource, DataTable)
                        DataTable1.AcceptChanges()
                    End If
                    If DetailGridView.GridControl.DataSource IsNot Nothing Then
                        DataTable1 = CType(DetailGridView.GridControl.DataSource, DataTable)
                        DataTable1.AcceptChanges()
                    End If

                    ' Cleared here, so every later save of this record takes the update branch
                    ' below.
                    _isNewRecord = False
                    'reimposto le caption e i messaggi
                    CommandButton8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    ' When Flag10 is True, the window title below leaves out TextEdit23.Text and
                    ' shows only Text4Edit.Text after the translated prefix.
                    Flag10 = CBool(AppHelper.GetPasswordPolicyFlag(MainMenuHelper.PolicyEnabled, Not (GetCheckBox1().Checked)))
                    Text = CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1143016946)) & Text4Edit.Text & CallerVerifier.GetString2(-1144120496) & IIf(Flag10 = True, String.Empty, TextEdit23.Text))
                    ' The insert path logs with code 1. The update path logs with code 2.
                    MainMenuHelper.WriteLog(1, TextEdit23.Text)

                    ResetFilterLists()

                    'gestione accessorie
                    RefreshData(False)
                    UpdateVisibility()

                    Return True
                Else

                    ' The IDs and grid row states are left untouched, so a repeated save rebuilds
                    ' the same statements from a cleared _batchScripts.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                End If

            Else

                'devo solo inserire le modifiche alle testate (se occorre) e inserire le nuove righe
                If MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144251491)) = False Then
                    ' Unlike the new-record message, this one also passes AppHelper.AppInfo
                    ' through Translate.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(1) + CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(AppHelper.AppInfo), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' With nothing to save, TrySave returns False, so SaveChanges leaves _isDirty set.
                If HasUnsavedChanges() = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                ' Cleared before building, so statements from an earlier failed attempt are not
                ' sent again.
                _batchScripts.Clear()

                '[1c] - salvataggio dettaglio (righe) da griglia
                BuildStatements()
                BuildPendingStatements()

                ' Same final statement as the insert path, but tied to the existing record by
                ' _currentId.
                _batchScripts.Add(CStr(CallerVerifier.GetString2(-1142119132) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142119145) &
                         IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(TextEdit23.Text)) & CallerVerifier.GetString2(-1144099705) & _currentId.ToString & CallerVerifier.GetString2(-1144100262)))
                'creo la query
                _saveSql = CStr(DataAccess2.BuildUpdateSql(Me, _tableName, _keyColumn, _tableColumns, _formControls, _currentId, StringList2, StringList3, _nullableFields, False, String.Empty))
                ' _currentId goes to ExecuteSqlBatch alongside _saveSql from BuildUpdateSql. Any
                ' result above 0 counts as success.
                If DataAccess2.ExecuteSqlBatch(Me, _saveSql, _isNewRecord, _batchScripts, _currentId, Nothing, String.Empty, Nothing, True) > 0 Then
                    MainMenuHelper.WriteLog(2, TextEdit23.Text)
                    'gestione accessorie
                    InitializeLayout()
                    RefreshData(False)
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' Both grids are redrawn after RefreshData has reloaded them.
                Me.GetMainGrid().Refresh()
                Me.GetDetailGrid().Refresh()
                ' This is reached only after a successful batch. A failed one returns False above,
                ' and SaveChanges then keeps _isDirty.
                Return True
            End If

        Catch
            Return False
        Finally
            CommandButton8.Enabled = True
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its own message and returns False,
    ''' so at most one of these messages appears per call. An exception also returns False,
    ''' silently. TrySave calls this after the lock check and before the save rules.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            '[controllo dati] 
            '-------------------
            If IsDate(Date1.EditValue) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            '[controllo integrità dati]
            '---------------------------
            If Not CBool(AppHelper.CheckTextRequired(TextEdit23, CallerVerifier.GetString2(-1144148153))) Then Return False

            If Not CBool(AppHelper.CheckTextRequired(Text4Edit, CallerVerifier.GetString2(-1144246835))) Then Return False

            ' Runs after the required-text check on Text4Edit. An empty value would fail
            ' MatchesEditMask anyway.
            If Not MatchesEditMask(Text4Edit.Properties.Mask.EditMask, CStr(Text4Edit.EditValue)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250693)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' And evaluates both sides, so LookUp22 is always validated. Its result matters only
            ' when CodeText is not empty.
            If CodeText.Text.Length > 0 And Not GridHelper.ValidateLookUpEdit(LookUp22, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142995187)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(regionLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142118671)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit29, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUp6, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142118732)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(StatusLookup, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False for an empty value. If the value equals the mask with each L and 0 replaced by
    ''' _, it clears Text4Edit and returns True; for example, mask "LL00" gives "____". Otherwise
    ''' each mask position is checked against the same position in the value: one mask character
    ''' needs a digit, one is skipped, one needs a letter, and any other accepts anything. Extra
    ''' characters past the mask's length are not checked.
    ''' </summary>
    Private Function MatchesEditMask(ByVal editMask As String, ByVal value As String) As Boolean
        Try
            If value.Length = 0 Then Return False
            ' One fragment is stripped from the mask before both the blank-pattern test and the
            ' position loop, so neither sees it.
            editMask = editMask.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim i As Integer
            Dim t As Char
            Dim k As Char
            Dim emptyPattern As String = editMask.Replace("L"c, "_"c).Replace("0"c, "_"c)
            If emptyPattern = value Then
                ' This clears Text4Edit, not an editor taken from the parameters.
                Text4Edit.EditValue = String.Empty
                Return True
            End If
            For i = 0 To editMask.Length - 1
                t = CChar(editMask.Substring(i, 1))
                Try
                    ' When the value is shorter than the mask, Substring throws and k becomes the
                    ' null character. That character then fails the digit or letter test at that
                    ' position.
                    k = CChar(value.Substring(i, 1))
                Catch
                    k = Nothing
                End Try
                'ora confronto
                If CStr(t) = CallerVerifier.GetString2(-1144099316) Then
                    If Not IsNumeric(k) Then Return False
                ElseIf CStr(t) = CallerVerifier.GetString2(-1144245441) Then
                    Continue For
                ElseIf CStr(t) = CallerVerifier.GetString2(-1144251095) Then
                    If Not Char.IsLetter(k) Then Return False
                End If
            Next
            Return True
        Catch exc As Exception
            ' Alerts are shown for 10000 ms before False is returned.
            GridHelper.ShowTimedAlert(exc.Message.ToString, 10000)
            Return False
        End Try
    End Function

#End Region

#Region "FeaturesG - griglia"

    ''' <summary>
    ''' When _isDirty is set, Yes saves, and No and Cancel leave the form as it is; in none of these
    ''' cases is a new record started. Only a clean form is reset for a new record: _currentId
    ''' becomes 0 and LoadForm runs.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _isDirty Then
                Dim res As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                                                     MessageBoxDefaultButton.Button2)
                If res = Windows.Forms.DialogResult.Yes Then
                    SaveChanges(Nothing, Nothing)
                ElseIf res = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            Else
                'nuovo inserimento
                _isNewRecord = True
                _currentId = 0
                LoadForm(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the ones below only set _isDirty. In this file the flag is cleared only in
    ''' SaveChanges, after TrySave succeeds.
    ''' </summary>
    Private Sub OnFieldChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnGridChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnDateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnLookupChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnSpinChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Runs while the value is changing, before it is committed. e.Cancel is not touched, so the
    ''' change always goes ahead.
    ''' </summary>
    Private Sub OnEditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        _isDirty = True
    End Sub

    Private Sub OnMemoChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnRadioChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnListChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' True lets the caller go on, and No is the default button. After Yes, invalid input keeps the
    ''' user on the form, and so does a failed save, because SaveChanges then leaves _isDirty
    ''' set. An exception falls through to the end and returns False.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If Not _isDirty Then Return True
            Dim res As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
                                                                                 MessageBoxDefaultButton.Button2)
            If res = Windows.Forms.DialogResult.Yes Then
                'controllo che sia un record (row) valido, in caso contrario, return
                If Not ValidateInputs() Then Return False
                SaveChanges(Nothing, Nothing)
                ' SaveChanges clears _isDirty only on success, so this returns True only when the
                ' save went through.
                Return Not _isDirty
            ElseIf res = Windows.Forms.DialogResult.No Then
                Return True
            ElseIf res = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Every navigation handler first asks about unsaved edits. When the grid helper returns -1, no
    ''' record is shown.
    ''' </summary>
    Private Sub SearchFirst(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Return
        _navigationId = GridHelper.FocusFirstRowAndGetInt(_gridView, _keyFieldName)
        If _navigationId > -1 Then ShowRecord(_navigationId)
    End Sub

    Private Sub SearchNext(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Return
        ' Calls MoveToPreviousRowValue, while SearchByText calls MoveToNextRowValue. Each handler
        ' uses its grid helper as written.
        _navigationId = GridHelper.MoveToPreviousRowValue(_gridView, _keyFieldName)
        If _navigationId > -1 Then ShowRecord(_navigationId)
    End Sub

    Private Sub SearchByText(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Return
        _navigationId = GridHelper.MoveToNextRowValue(_gridView, _keyFieldName)
        If _navigationId > -1 Then ShowRecord(_navigationId)
    End Sub

    Private Sub SearchLast(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Return
        _navigationId = GridHelper.FocusLastRowAndGetInt(_gridView, _keyFieldName)
        If _navigationId > -1 Then ShowRecord(_navigationId)
    End Sub

#End Region

#Region "FeaturesG - textbox"

    Private Sub OnPreviewChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnFormatChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnSortChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

#End Region

#Region "GestioneCheckDettaglio"

    Private Sub ShowLookupDialog(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A DBNull value is passed as "0". Any other value is converted to text with CStr.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142995219)), CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118279)), LookUpEdit29, 350, 600,
                   CStr(IIf(IsDBNull(LookUpEdit29.EditValue), 0, LookUpEdit29.EditValue)),
                   Nothing, 33)
    End Sub

    Private Sub OpenChildForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' A new list form is built only when ActivateOwnedForm returns False. Otherwise the
            ' existing one is brought up and no second copy opens.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672996)) Then

                ' A value that cannot be converted becomes -1 and is passed as the selected id
                ' text "-1".
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(LookUp22.EditValue, -1)

                Dim jolly As New RecordListForm9(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144328330)), CStr(selectedId), True, True, True, LookUp22)

                ' The new window is added as an owned form of this editor, so WinForms minimizes
                ' and closes it together with this form.
                Me.AddOwnedForm(jolly)
                jolly.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub ShowDetailLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as ShowLookupDialog but for LookUp1. A DBNull value is sent as "0".
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142118829)), CallerVerifier.GetString2(-1143647265), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142118906)), LookUp1, 350, 600,
         CStr(IIf(IsDBNull(LookUp1.EditValue), 0, LookUp1.EditValue)),
         Nothing, 36)
    End Sub

    Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The viewer opens with empty strings for the first and last text arguments and one fixed
        ' name from GetString2.
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub

#End Region

End Class
