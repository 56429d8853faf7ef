' Builds and runs the save for the form's record and its two grids, the items grid and the summary
' grid. SaveChanges is the entry point: it gates the save behind lock, validation and licensing
' checks, then fills the shared _errorMessages list with statement strings. Those strings come
' from CollectPrimaryRows, CollectSecondaryRows, AppendRowEntries and InsertSplitRows, and the
' batch runs through DataAccess2. A new record takes one path and returns a new id, which moves
' the form to the existing-record path. _isNew, DeletedIds and the grids' DataRowState values
' decide which rows produce entries, so they must be reset after a successful save.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, every grid row is collected as added whatever its RowState. A successful first
    ''' save sets it to False.
    ''' </summary>
    Dim _isNew As Boolean
    ''' <summary>
    ''' Passed with KeyFields to BuildUpdateSql when an existing record is saved.
    ''' </summary>
    Dim KeyValues As List(Of String)
    ''' <summary>
    ''' Each id here adds one entry in both CollectPrimaryRows and CollectSecondaryRows. It is
    ''' cleared only after a new record saves successfully.
    ''' </summary>
    Dim DeletedIds As List(Of String)
    ''' <summary>
    ''' Passed to BuildUpdateScript for added rows of the items grid.
    ''' </summary>
    Dim MasterValueList As List(Of String)
    ''' <summary>
    ''' Table name used in every summary grid entry, including the entries built from DeletedIds.
    ''' </summary>
    Dim DetailTable As String

    ''' <summary>
    ''' Adds entries to _errorMessages for changed rows of the items grid, then for each id in
    ''' DeletedIds. Any failure is rethrown with a prefix, and SaveChanges shows that message and
    ''' returns False.
    ''' </summary>
    Private Sub CollectPrimaryRows()
        Try
            Dim i As Integer
            For i = 0 To ItemsView.DataRowCount - 1
                ' _currentRow is a shared form field, so it ends up holding the last row visited.
                _currentRow = ItemsView.GetDataRow(i)
                ' Unchanged rows are skipped unless the record is new. This is why SaveChanges
                ' must call AcceptChanges after a save: otherwise the same rows would be collected
                ' again.
                If _currentRow.RowState <> DataRowState.Unchanged Or _isNew = True Then
                    ' An added row, or any row of a new record, takes its entry from
                    ' BuildUpdateScript with the row's values read by field name.
                    If _currentRow.RowState = DataRowState.Added Or _isNew = True Then 'ინსერტი
                        GridHelper.GetRowValuesByFields(ItemsView, i, MasterColumnNames, MasterFieldNames)
                        _errorMessages.Add(GridHelper.BuildUpdateScript(ItemsView, MasterKey, _keyColumn, MasterData, MasterColumnNames, MasterFieldNames, MasterFieldList, MasterValueList, False))
                    ElseIf _currentRow.RowState = DataRowState.Modified And _isNew = False Then 'აფდეითი
                        ' A modified row first loads MasterKeyNames through ListCommand for this
                        ' row's key, and only then reads its values. BuildInsertScript needs both
                        ' to be filled.
                        DataAccess2.FillListFromReader(MasterKeyNames, ListCommand, MasterColumnNames, _keyColumn, CInt(ItemsView.GetRowCellValue(i, ItemsView.Columns.ColumnByFieldName(_keyColumn))), String.Empty, 10)
                        GridHelper.GetRowValuesByFields(ItemsView, i, MasterColumnNames, MasterFieldNames)
                        _errorMessages.Add(GridHelper.BuildInsertScript(ItemsView, MasterKey, _keyColumn, CInt(ItemsView.GetRowCellValue(i, ItemsView.Columns.ColumnByFieldName(_keyColumn))), MasterData, MasterColumnNames, MasterKeyNames, MasterFieldNames, False))
                    End If
                End If
            Next
            ' One entry per deleted id, built from MasterKey, _keyColumn and the id itself.
            For i = 0 To DeletedIds.Count - 1
                _errorMessages.Add(CallerVerifier.GetString2(-1144253916) + MasterKey + CallerVerifier.GetString2(-1144252861) + _keyColumn + CallerVerifier.GetString2(-1144252835) + DeletedIds(i))
            Next
        Catch ex As Exception
            Throw New Exception(CallerVerifier.GetString2(-1144252843) + ex.Message.ToString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as CollectPrimaryRows, applied to the summary grid with DetailTable,
    ''' _detailKeyColumn and the Detail lists, and with its own error prefix.
    ''' </summary>
    Private Sub CollectSecondaryRows()
        Try
            Dim i As Integer
            For i = 0 To SummaryView.DataRowCount - 1
                _currentRow = SummaryView.GetDataRow(i)
                If _currentRow.RowState <> DataRowState.Unchanged Or _isNew = True Then
                    If _currentRow.RowState = DataRowState.Added Or _isNew = True Then 'ინსერტი
                        GridHelper.GetRowValuesByFields(SummaryView, i, DetailColumnNames, DetailFieldNames)
                        _errorMessages.Add(GridHelper.BuildUpdateScript(SummaryView, DetailTable, _detailKeyColumn, DetailData, DetailColumnNames, DetailFieldNames, DetailFieldList, RecordCountValues, False))
                    ElseIf _currentRow.RowState = DataRowState.Modified And _isNew = False Then 'აფდეითი
                        ' The key passed here is read from the _detailKeyColumn cell of this row.
                        DataAccess2.FillListFromReader(DetailKeyNames, DetailCommand, DetailColumnNames, _detailKeyColumn, CInt(SummaryView.GetRowCellValue(i, SummaryView.Columns.ColumnByFieldName(_detailKeyColumn))), String.Empty, 10)
                        GridHelper.GetRowValuesByFields(SummaryView, i, DetailColumnNames, DetailFieldNames)
                        _errorMessages.Add(GridHelper.BuildInsertScript(SummaryView, DetailTable, _detailKeyColumn, CInt(SummaryView.GetRowCellValue(i, SummaryView.Columns.ColumnByFieldName(_detailKeyColumn))), DetailData, DetailColumnNames, DetailKeyNames, DetailFieldNames, False))
                    End If
                End If
            Next
            For i = 0 To DeletedIds.Count - 1
                _errorMessages.Add(CallerVerifier.GetString2(-1144253916) + DetailTable + CallerVerifier.GetString2(-1144252861) + _keyColumn + CallerVerifier.GetString2(-1144252835) + DeletedIds(i))
            Next
        Catch ex As Exception
            Throw New Exception(CallerVerifier.GetString2(-1144252895) + ex.Message.ToString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the statement stored in DataAccess.ControlTypeName as a scalar count. A count of 10 or
    ''' more returns True. So does any exception, which blocks a new save in SaveChanges.
    ''' </summary>
    Private Function HasInvalidCode() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144252867)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count >= 10 Then
                HasInvalidCode = True
            Else
                HasInvalidCode = False
            End If
        Catch
            HasInvalidCode = True
        End Try
    End Function

    ''' <summary>
    ''' Adds one entry per id in PendingIds, joining the id with the quote-escaped text of
    ''' SecondTextEdit and ThirdTextEdit. An error is shown for 10000 ms and swallowed, so the save
    ''' goes on without the remaining entries.
    ''' </summary>
    Public Sub AppendRowEntries()
        Dim i As Integer
        Try
            If DataAccess.IsDirty Then
                For i = 0 To PendingIds.Count - 1
                    _errorMessages.Add(CallerVerifier.GetString2(-1144252908) + CStr(PendingIds(i)) + CallerVerifier.GetString2(-1144252520) + AppHelper.EscapeQuotes(SecondTextEdit.Text) + CallerVerifier.GetString2(-1144252568) + AppHelper.EscapeQuotes(ThirdTextEdit.Text) + CallerVerifier.GetString2(-1144252568) + AppHelper.EscapeQuotes(ThirdTextEdit.Text) + CallerVerifier.GetString2(-1144101318))
                Next i
            Else
                For i = 0 To PendingIds.Count - 1
                    _errorMessages.Add(CallerVerifier.GetString2(-1144252908) + CStr(PendingIds(i)) + CallerVerifier.GetString2(-1144252520) + AppHelper.EscapeQuotes(SecondTextEdit.Text) + CallerVerifier.GetString2(-1144252568) + AppHelper.EscapeQuotes(ThirdTextEdit.Text) + CallerVerifier.GetString2(-1144252568) + AppHelper.EscapeQuotes(ThirdTextEdit.Text) + CallerVerifier.GetString2(-1144101318))
                Next i
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the batch reports a positive result. Every check that fails shows a
    ''' message and returns False. The Finally block re-enables FifthBarButton on every exit,
    ''' including early returns and exceptions.
    ''' </summary>
    Private Function SaveChanges() As Boolean
        Try
            ' The button is disabled only after the lock check passes, which keeps the save from
            ' starting again while it runs.
            If DataAccess2.CheckNotLocked() Then
                FifthBarButton.Enabled = False
                If ValidateInputs() Then
                    If _isNew Then
                        ' HasInvalidCode is consulted only when SentinelValue equals 657893. Any
                        ' other value skips this check.
                        If MainMenuHelper.SentinelValue = 657893 Then 'მონელის ვერსიის ლიმიტის შემოწმება
                            If HasInvalidCode() Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144252570)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                        End If
                        If MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144247524)) = False Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(3) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        ' When index 3 of CodeChars matches, a stored setting equal to 1 blocks
                        ' creating the record.
                        If CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144101506) Then
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252330), False) = 1 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144252358)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                        End If
                        ' An empty result means no statement could be built for the main record,
                        ' so nothing is run.
                        _outputPath = CStr(DataAccess2.BuildSaveSql(Me, RecordKey, SourceName, RecordData, BoundControls, Nothing, Nothing, String.Empty, String.Empty))
                        If _outputPath = String.Empty Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        _errorMessages.Clear()
                        ' Grid rows are collected only when _dataLoaded is False. Otherwise the
                        ' new record is saved without grid entries.
                        If _dataLoaded = False Then
                            CollectPrimaryRows()
                            CollectSecondaryRows()
                        End If
                        _errorMessages.Add(CallerVerifier.GetString2(-1144251772) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144100262))
                        If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                            ' Runs only when index 2 of CodeChars matches, the same test that
                            ' LoadFormValues uses.
                            AppendRowEntries()
                        End If
                        If OptionCheck1.Checked = True Then
                            ' The entry text depends on DataAccess.IsDirty and on the spelled-out
                            ' digits of SecondTextEdit. The existing-record branch builds the same
                            ' text with _currentId appended.
                            _errorMessages.Add(CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144251881) &
                                     IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(SecondTextEdit.Text)) & CallerVerifier.GetString2(-1144251402)))
                        End If
                        ' A positive result is taken as the new record's id. Zero or less means
                        ' failure.
                        Dim sek As Integer = DataAccess2.ExecuteSqlBatch(Me, _outputPath, _isNew, _errorMessages, 0, Nothing, String.Empty, Nothing, True)
                        If sek > 0 Then
                            _currentId = sek
                            DeletedIds.Clear()
                            DetailRowLabels.Clear()
                            ' AcceptChanges marks every grid row Unchanged, so a later save of
                            ' this record only collects rows edited after this point.
                            If ItemsView.GridControl.DataSource IsNot Nothing Then
                                _currentTable = ItemsView.GridControl.DataSource
                                _currentTable.AcceptChanges()
                            End If
                            If SummaryView.GridControl.DataSource IsNot Nothing Then
                                _currentTable = SummaryView.GridControl.DataSource
                                _currentTable.AcceptChanges()
                            End If
                            ' From here on the form follows the existing-record branch, and the
                            ' title shows the text of MainTextEdit and SecondTextEdit.
                            _isNew = False
                            FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144246616)) + MainTextEdit.Text + CallerVerifier.GetString2(-1144120496) + SecondTextEdit.Text
                            ' _isDirty is cleared after ReloadRecord, so changes raised while
                            ' reloading don't leave the form marked dirty.
                            ReloadRecord()
                            _isDirty = False
                            RefreshHistory()
                            Return True
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    Else
                        If MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144251491)) = False Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(3) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        ' Nothing is run when HasUnsavedChanges reports no changes. This check
                        ' comes after the feature check.
                        If HasUnsavedChanges() = False Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        _errorMessages.Clear()
                        ' Rows are always collected here, with _isNew already False, so only added
                        ' and modified rows produce entries.
                        CollectPrimaryRows()
                        CollectSecondaryRows()
                        If OptionCheck1.Checked = True Then
                            _errorMessages.Add(CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144251881) &
                                 IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(SecondTextEdit.Text)) & CallerVerifier.GetString2(-1144099705) &
                                 _currentId.ToString & CallerVerifier.GetString2(-1144100262)))
                        End If
                        Dim sek As Integer
                        ' With IsDirty set, the update statement is passed to ExecuteSqlBatch
                        ' whole. Otherwise it is built with the flag set to True, split in two by
                        ' InsertSplitRows, and the list is run by RunScriptsWithProgressAndSql.
                        If DataAccess.IsDirty Then
                            _outputPath = CStr(DataAccess2.BuildUpdateSql(Me, RecordKey, SourceName, RecordData, BoundControls, _currentId, KeyFields, KeyValues, String.Empty, False, String.Empty))
                            sek = DataAccess2.ExecuteSqlBatch(Me, _outputPath, _isNew, _errorMessages, _currentId, Nothing, String.Empty, Nothing, True)
                        Else
                            _outputPath = CStr(DataAccess2.BuildUpdateSql(Me, RecordKey, SourceName, RecordData, BoundControls, _currentId, KeyFields, KeyValues, String.Empty, True, String.Empty))
                            InsertSplitRows(RecordKey, SourceName, _currentId, _outputPath, _errorMessages)
                            sek = CInt(DataAccess2.RunScriptsWithProgressAndSql(Me, _errorMessages, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty))
                            ' A result of -1 from RunScriptsWithProgressAndSql counts as success.
                            If sek = -1 Then sek = 1
                        End If
                        If sek > 0 Then
                            _isDirty = False
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ' Both grids are refreshed whether or not the save succeeded.
                        ItemsGrid.Refresh()
                        SummaryGrid.Refresh()
                        Return sek > 0
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            FifthBarButton.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' The caller passes RecordKey as tableName and SourceName as keyColumn. If no separator is
    ''' found, a message is shown and scripts is left unchanged, and SaveChanges still runs the
    ''' list.
    ''' </summary>
    Private Sub InsertSplitRows(ByVal tableName As String, ByVal keyColumn As String, ByVal recordId As Integer, ByVal valuesText As String, ByRef scripts As List(Of String))
        Try
            ' The search starts at half the length, so the split falls at the first separator at
            ' or after the middle. CInt rounds to even, so a length of 9 starts at index 4 and a
            ' length of 10 starts at index 5.
            Dim splitIndex As Integer = valuesText.IndexOf(CallerVerifier.GetString2(-1144251259), CInt(valuesText.Length / 2))
            If splitIndex > -1 Then
                Dim statement As String = CallerVerifier.GetString2(-1144251236) + tableName + CallerVerifier.GetString2(-1144251282) + valuesText.Substring(0, splitIndex) + CallerVerifier.GetString2(-1144251270) + keyColumn + CallerVerifier.GetString2(-1144252835) + CStr(recordId) + CallerVerifier.GetString2(-1144253922)
                ' The two halves go to positions 0 and 1, so they run first half, then second
                ' half, before any row entries already in the list.
                scripts.Insert(0, statement)
                ' Skipping splitIndex + 1 drops exactly one character at the split point. For a
                ' 20-character text split at index 12, the second half is the 7 characters at
                ' indexes 13 to 19.
                statement = CallerVerifier.GetString2(-1144251236) + tableName + CallerVerifier.GetString2(-1144251282) + valuesText.Substring(splitIndex + 1, valuesText.Length - splitIndex - 1) + CallerVerifier.GetString2(-1144251270) + keyColumn + CallerVerifier.GetString2(-1144252835) + CStr(recordId) + CallerVerifier.GetString2(-1144253922)
                scripts.Insert(1, statement)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251317)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250926)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for an empty value or on any exception; the exception is shown for 10000 ms.
    ''' Returns True when the value is the unfilled placeholder or passes the per-character checks.
    ''' </summary>
    Private Function ValidateMask(ByVal mask As String, ByVal value As String) As Boolean
        Try
            If value.Length = 0 Then
                Return False
            End If
            mask = mask.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            ' Letters L and digits 0 become underscores to form the empty placeholder. For
            ' example, mask LL00 gives ____.
            Dim normalized As String = mask.Replace("L"c, "_"c).Replace("0"c, "_"c)
            If normalized = value Then
                ' A value equal to the placeholder counts as valid, and MainTextEdit is cleared as
                ' a side effect.
                MainTextEdit.EditValue = String.Empty
                Return True
            Else
                Dim i As Integer
                Dim maskChar As Char
                Dim valueChar As Char
                ' Only positions within the mask are checked, so extra characters at the end of
                ' the value are never looked at.
                For i = 0 To mask.Length - 1
                    maskChar = CChar(mask.Substring(i, 1))
                    Try
                        valueChar = CChar(value.Substring(i, 1))
                    Catch
                        ' A value shorter than the mask gives the null character here, which fails
                        ' both the numeric and the letter test.
                        valueChar = Nothing
                    End Try
                    ' One mask character needs a numeric value character, another skips its
                    ' position, and a third needs a letter. Other mask characters aren't checked.
                    If CStr(maskChar) = CallerVerifier.GetString2(-1144099316) Then 'თუკი დგას ნომრის განსაზღვრა
                        If IsNumeric(valueChar) = False Then
                            Return False
                        End If
                    ElseIf CStr(maskChar) = CallerVerifier.GetString2(-1144245441) Then
                        Continue For
                    ElseIf CStr(maskChar) = CallerVerifier.GetString2(-1144251095) Then
                        If Char.IsLetter(valueChar) = False Then
                            Return False
                        End If
                    End If
                Next i
                Return True
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

End Class
