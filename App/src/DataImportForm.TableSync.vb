' Synchronizes imported DataTables into a database inside one OleDb transaction, and commits only
' after the user confirms. RunSynchronization walks ImportedTables and calls SyncTableRows for
' each one. SyncTableRows can first check schemas through ValidateTableSchemas and
' CollectColumnDifferences, and it builds match keys with BuildJoinKeys. It then pairs each
' imported row with a row of the matching AllTables entry and runs update or insert statements.
' All of these statements go through the shared Command, which RunSynchronization must bind to the
' connection and transaction before anything runs. Executed statements gather in ExecutedScripts,
' and with TestCheck on, target rows that nothing matched get statements queued in
' PendingColumnNames to run after all tables.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Partial Public NotInheritable Class DataImportForm
    Inherits XtraForm

    ''' <summary>
    ''' Holds every update and insert statement that SyncTableRows executes, in order; each insert
    ''' is prefixed with the integer returned by its follow-up scalar query. If this list and
    ''' PendingColumnNames are both empty, RunSynchronization treats the run as having nothing to
    ''' commit.
    ''' </summary>
    Dim ExecutedScripts As New List(Of String)
    Dim LinkedTables As List(Of String)

    ''' <summary>
    ''' Reloads AllTables(index) from the database, passing the shared Command that
    ''' RunSynchronization has bound to the open transaction. When the mapping is not locked, the
    ''' old primary key is rebuilt on the new table by matching each old key column's Caption to a
    ''' column name. A locked mapping gets no key here, because SyncTableRows sets one itself.
    ''' </summary>
    Private Function ApplyPrimaryKey(ByVal index As Integer) As Boolean
        Try
            ' Captured before the reload, because AllTables(index) is replaced below.
            Dim keyColumns() As DataColumn = AllTables(index).PrimaryKey
            Dim table As DataTable = DataAccess2.ExecuteCommandToTable(SourceTables(index).SourcePath, SourceTables(index).JobId, PathBox.Text, Command)
            ' A failed reload clears the slot so no old table stays in use, and returns False,
            ' which makes RunSynchronization roll back.
            If table Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142099035) & SourceTables(index).JobId & CallerVerifier.GetString2(-1142535785), FileGridView, Nothing, String.Empty, False) : AllTables(index) = Nothing : Return False
            If SourceTables(index).IsLocked = False Then
                Dim newKeys(keyColumns.Count - 1) As DataColumn
                For x = 0 To keyColumns.Count - 1
                    newKeys(x) = table.Columns.Item(keyColumns(x).Caption)
                Next
                table.PrimaryKey = newKeys
            End If
            AllTables(index) = table
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Measures the time since StartTime, shows it in VersionItem's caption and returns the same
    ''' text; any formatting error yields an empty string rather than interrupting the sync.
    ''' </summary>
    Private Function GetElapsedText() As String
        Try
            ElapsedTime = Now.Subtract(StartTime)
            VersionItem.Caption = ElapsedTime.ToString(CallerVerifier.GetString2(-1142535896))
            Return VersionItem.Caption
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole import in one transaction: open, sync each table, optionally run queued
    ''' statements, then ask before committing. It returns False only on failure or cancellation, so
    ''' a user who declines to commit still gets True after the rollback.
    ''' </summary>
    Private Function RunSynchronization() As Boolean
        Try
            Connection = DataAccess2.OpenConnection(PathBox.Text)
            If Connection.State = ConnectionState.Closed Then Connection.Open()
            Transaction = Connection.BeginTransaction()
            ' Every statement from SyncTableRows and from the pending loop below uses this one
            ' Command, so binding it to the transaction here makes all of them commit or roll back
            ' together.
            Command.Connection = Connection
            Command.Transaction = Transaction
            For x = 0 To ImportedTables.Count - 1
                ' DoEvents keeps the form responsive; hiding WaitPanel during that time is treated
                ' as a cancel request.
                Application.DoEvents()
                If WaitPanel.Visible = False Then Transaction.Rollback() : Return False
                ' From the second table on, both the previous and the current target tables are
                ' reloaded first, while the first table uses AllTables as already loaded; any
                ' failed reload aborts the whole run.
                If x > 0 Then
                    If ApplyPrimaryKey(x - 1) = False Then Transaction.Rollback() : Return False
                    If ApplyPrimaryKey(x) = False Then Transaction.Rollback() : Return False
                End If
                ElapsedText = GetElapsedText()
                ' A False result for any table rolls back the earlier tables too, since they share
                ' the transaction.
                If SyncTableRows(ImportedTables(x), AllTables(x), x) = True Then
                    ElapsedText = GetElapsedText()
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535873) & ImportedTables(x).TableName & CallerVerifier.GetString2(-1144118488) & ElapsedText, FileGridView, Nothing, String.Empty, False)
                Else
                    ElapsedText = GetElapsedText()
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535916) & AllTables(x).TableName & CallerVerifier.GetString2(-1144118488) & ElapsedText & CallerVerifier.GetString2(-1142535463), FileGridView, Nothing, String.Empty, False)
                    Transaction.Rollback() : Return False
                End If
            Next
            ' Runs the statements queued by SyncTableRows in up to five passes. Each pass
            ' re-executes every non-blank entry, not only those that failed before, and counts its
            ' failures. The loop stops after a pass with no failures or after the fifth pass.
            ' Errors are logged only on the fifth pass (attempt = 4), so a statement that fails
            ' early and succeeds in a later pass leaves no log row.
            If TestCheck.Checked = True Then
                Dim failedCount As Long = 0
                Dim attempt As Integer = 0
                Do
                    failedCount = 0
                    LoadProgress.Properties.Maximum = PendingColumnNames.Count
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0
                    For x = 0 To PendingColumnNames.Count - 1
                        If PendingColumnNames(x).Trim.Length > 0 Then
                            LoadProgress.PerformStep()
                            LoadProgress.Update()
                            StatusLabel.Text = CallerVerifier.GetString2(-1142535552) & (LoadProgress.EditValue + 1).ToString & CallerVerifier.GetString2(-1143096456) & LoadProgress.Properties.Maximum.ToString
                            Try
                                Command.CommandText = PendingColumnNames.Item(x)
                                Command.ExecuteNonQuery()
                            Catch deleteEx As Exception
                                failedCount += 1
                                If attempt = 4 Then GridHelper.AddTimestampedLogRow(deleteEx.Message.ToString & CallerVerifier.GetString2(-1144118488) & PendingColumnNames.Item(x), FileGridView, Nothing, String.Empty, False)
                            End Try
                            Application.DoEvents()
                        End If
                    Next
                    attempt += 1
                Loop Until failedCount = 0 Or attempt = 5
            End If
            ' When nothing was executed and nothing was queued, the transaction is rolled back and
            ' the run still counts as successful.
            If ExecutedScripts.Count = 0 And PendingColumnNames.Count = 0 Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535569), FileGridView, Nothing, String.Empty, False)
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142535569), 5000)
                Transaction.Rollback()
                Return True
            End If
            Try
                ' Button2 is the default, so pressing Enter answers No. Only Yes commits; No and
                ' Cancel roll back and return True.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144943184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144943347)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Try
                        Transaction.Commit() : Return True
                    Catch commitEx As Exception
                        Transaction.Rollback() : XtraMessageBox.Show(commitEx.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                    End Try
                Else
                    Transaction.Rollback() : Return True
                End If
            Catch confirmEx As Exception
                Transaction.Rollback() : GridHelper.AddTimestampedLogRow(confirmEx.Message.ToString, FileGridView, Nothing, String.Empty, False) : Return False
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False) : Return False
        Finally
            ' Every exit closes the connection here, after any rollback above.
            If Connection IsNot Nothing Then Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when column comparison in both directions finds no missing columns and no
    ''' differences. The first CollectColumnDifferences call checks imported columns against the
    ''' target, and the second call swaps the tables. If either table is Nothing, that is logged
    ''' with its job id and the check fails.
    ''' </summary>
    Private Function ValidateTableSchemas(ByVal importedTable As DataTable, ByVal targetTable As DataTable, ByVal index As Integer) As Boolean
        Try
            If importedTable Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535626) & SchemaTables(index).JobId & CallerVerifier.GetString2(-1142535191), FileGridView, Nothing, String.Empty, False) : Return False
            If targetTable Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535268) & SourceTables(index).JobId & CallerVerifier.GetString2(-1142535191), FileGridView, Nothing, String.Empty, False) : Return False
            Dim missingInTarget As New List(Of String)
            Dim missingInImport As New List(Of String)
            Dim targetDifferences As New List(Of String)
            Dim importDifferences As New List(Of String)
            CollectColumnDifferences(importedTable, targetTable, index, missingInTarget, targetDifferences)
            If missingInTarget.Count > 0 Then
                Dim joined As String = TextUtil.JoinList(missingInTarget, CallerVerifier.GetString2(-1144126082))
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535349) & targetTable.TableName & CallerVerifier.GetString2(-1142535392) & joined, FileGridView, Nothing, String.Empty, False)
            End If
            ' Only the first pass's differences are logged line by line; the second pass's
            ' differences are not logged here but still make the result False.
            For x = 0 To targetDifferences.Count - 1
                GridHelper.AddTimestampedLogRow(targetDifferences.Item(x), FileGridView, Nothing, String.Empty, False)
            Next
            CollectColumnDifferences(targetTable, importedTable, index, missingInImport, importDifferences)
            If missingInImport.Count > 0 Then
                Dim joined As String = TextUtil.JoinList(missingInImport, CallerVerifier.GetString2(-1144126082))
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534913) & importedTable.TableName & CallerVerifier.GetString2(-1142535392) & joined, FileGridView, Nothing, String.Empty, False)
            End If
            If missingInTarget.Count = 0 And missingInImport.Count = 0 And targetDifferences.Count = 0 And importDifferences.Count = 0 Then Return True
            Return False
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Walks firstTable's columns, skipping any whose name contains IgnoredColumnMarker, and looks
    ''' for a same-named column in secondTable. Metadata comes from the Result buffers of
    ''' SchemaTables and SourceTables at index. ColumnNames, ColumnTypes, ColumnSizes and
    ''' ColumnFlags are read as parallel lists sharing one position. The first table's names are
    ''' always looked up in the schema buffers and the second table's in the source buffers,
    ''' whichever order the tables arrive in.
    ''' </summary>
    Private Sub CollectColumnDifferences(ByVal firstTable As DataTable, ByVal secondTable As DataTable, ByVal index As Integer, ByRef missingColumns As List(Of String), ByRef differences As List(Of String))
        Try
            Dim schemaBuffers As ProcessingState.ColumnBuffers = SchemaTables.Item(index).Result
            Dim sourceBuffers As ProcessingState.ColumnBuffers = SourceTables.Item(index).Result
            For Each column As DataColumn In firstTable.Columns
                If column.ColumnName.Contains(IgnoredColumnMarker) = False Then
                    Dim columnIndex As Integer = schemaBuffers.ColumnNames.IndexOf(column.ColumnName)
                    ' A first-table column absent from the schema buffers is logged and recorded
                    ' as missing, and it ends the whole scan, so later columns go unchecked.
                    If columnIndex = -1 Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534913) & firstTable.TableName & CallerVerifier.GetString2(-1142534954) & column.ColumnName, FileGridView, Nothing, String.Empty, False) : missingColumns.Add(column.ColumnName) : Return
                    Dim found As Boolean = False
                    For Each otherColumn As DataColumn In secondTable.Columns
                        If otherColumn.ColumnName.Contains(IgnoredColumnMarker) = False Then
                            Dim otherIndex As Integer = sourceBuffers.ColumnNames.IndexOf(otherColumn.ColumnName)
                            ' The same applies to a second-table column absent from the source
                            ' buffers: it is logged, recorded, and ends the scan.
                            If otherIndex = -1 Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535349) & secondTable.TableName & CallerVerifier.GetString2(-1142534954) & otherColumn.ColumnName, FileGridView, Nothing, String.Empty, False) : missingColumns.Add(otherColumn.ColumnName) : Return
                            If column.ColumnName = otherColumn.ColumnName Then
                                found = True
                                ' Each mismatch adds one message to differences, so a single
                                ' column can contribute up to four.
                                If column.GetType().Name <> otherColumn.GetType().Name Then differences.Add(CallerVerifier.GetString2(-1142535089) & secondTable.TableName & CallerVerifier.GetString2(-1142535088) & column.ColumnName & CallerVerifier.GetString2(-1142535109) & column.GetType().Name & CallerVerifier.GetString2(-1144120496) & otherColumn.GetType().Name)
                                If schemaBuffers.ColumnTypes.Item(columnIndex) <> sourceBuffers.ColumnTypes.Item(otherIndex) Then differences.Add(CallerVerifier.GetString2(-1142535089) & secondTable.TableName & CallerVerifier.GetString2(-1142535088) & column.ColumnName & CallerVerifier.GetString2(-1142535138) & schemaBuffers.ColumnTypes.Item(columnIndex) & CallerVerifier.GetString2(-1144120496) & sourceBuffers.ColumnTypes.Item(otherIndex))
                                If schemaBuffers.ColumnSizes.Item(columnIndex) <> sourceBuffers.ColumnSizes.Item(otherIndex) Then differences.Add(CallerVerifier.GetString2(-1142535089) & secondTable.TableName & CallerVerifier.GetString2(-1142535088) & column.ColumnName & CallerVerifier.GetString2(-1142534709) & schemaBuffers.ColumnSizes.Item(columnIndex) & CallerVerifier.GetString2(-1144120496) & sourceBuffers.ColumnSizes.Item(otherIndex))
                                If schemaBuffers.ColumnFlags.Item(columnIndex) <> sourceBuffers.ColumnFlags.Item(otherIndex) Then differences.Add(CallerVerifier.GetString2(-1142535089) & secondTable.TableName & CallerVerifier.GetString2(-1142535088) & column.ColumnName & CallerVerifier.GetString2(-1142534724) & schemaBuffers.ColumnFlags.Item(columnIndex) & CallerVerifier.GetString2(-1144120496) & sourceBuffers.ColumnFlags.Item(otherIndex))
                                Exit For
                            End If
                        End If
                    Next
                    ' A column with no same-named counterpart in secondTable is recorded as
                    ' missing.
                    If found = False Then missingColumns.Add(column.ColumnName)
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            ' The exception message is added as a difference, so ValidateTableSchemas returns
            ' False.
            differences.Add(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list of key column names used to pair imported rows with target rows, taken from
    ''' the comma-separated Comment of SourceTables(index). A name whose table-and-column key
    ''' appears in CombinedKeys becomes a name built from the last linked table and alias in its
    ''' chain. For example, with Comment "A,B", where A matches once and B not at all, the result is
    ''' [built name for A, B]. Returns Nothing if anything throws.
    ''' </summary>
    Private Function BuildJoinKeys(ByVal index As Integer) As List(Of String)
        Try
            Dim tableKey As String = AppHelper.RemoveWrapper(SourceTables(index).JobId)
            Dim columns As New List(Of String)
            Dim keys As New List(Of String)
            columns = SourceTables(index).Comment.Split(",").ToList
            Dim tableName As String = String.Empty
            Dim columnName As String = String.Empty
            Dim linkedTable As String = String.Empty
            Dim linkedAlias As String = String.Empty
            For x = 0 To columns.Count - 1
                keys.Add(columns.Item(x))
                tableName = AppHelper.RemoveWrapper(tableKey)
                columnName = AppHelper.RemoveWrapper(columns(x))
                Dim key As String = tableName & CallerVerifier.GetString2(-1144066343) & columnName
                Dim matchCount As Integer = 0
                ' CombinedKeys, ForeignTables and ForeignAliases are parallel lists indexed
                ' together. A match is followed along its chain of linked table and alias until
                ' the next key is not found (position 0) or the chain reaches entry 0. The last
                ' link visited is used in the expression.
                For i = 0 To CombinedKeys.Count - 1
                    If CombinedKeys.Item(i) = key Then
                        matchCount += 1
                        Dim position As Integer = i
                        Do
                            linkedTable = ForeignTables.Item(position)
                            linkedAlias = ForeignAliases.Item(position)
                            Dim nextKey As String = AppHelper.RemoveWrapper(linkedTable) & CallerVerifier.GetString2(-1144066343) & AppHelper.RemoveWrapper(linkedAlias)
                            Dim nextPosition As Integer = 0
                            For d = 0 To CombinedKeys.Count - 1
                                If nextKey = CombinedKeys.Item(d) Then nextPosition = d : Exit For
                            Next
                            position = nextPosition
                        Loop Until position = 0
                        ' The first match overwrites the entry just added for this column, which
                        ' is the last one in keys; later matches append more entries. The built
                        ' name contains IgnoredColumnMarker, so CollectColumnDifferences skips
                        ' columns with such names.
                        If matchCount > 1 Then
                            keys.Add(columnName & AssignmentOperator & linkedTable & IgnoredColumnMarker & linkedAlias & ExcludedSuffix)
                        Else
                            keys.Item(keys.Count - 1) = columnName & AssignmentOperator & linkedTable & IgnoredColumnMarker & linkedAlias & ExcludedSuffix
                        End If
                    End If
                Next
            Next
            Return keys
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False) : Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Applies one imported table to its target. It runs an optional schema check and builds the
    ''' keys, then updates the matching target row for each imported row or inserts a new one. It
    ''' returns False on any failure or on cancel and leaves the rollback to RunSynchronization. A
    ''' Nothing importedTable is only logged and returns True.
    ''' </summary>
    Private Function SyncTableRows(ByRef importedTable As DataTable, ByRef targetTable As DataTable, ByVal index As Integer) As Boolean
        Try
            Dim resultText As String = String.Empty
            ' With DefaultCheck on, a Nothing imported table fails validation here instead of
            ' reaching the skip branch at the end.
            If DefaultCheck.Checked = True Then
                If ValidateTableSchemas(importedTable, targetTable, index) = False Then Return False
            End If
            Dim tableName As String = AppHelper.RemoveWrapper(SourceTables(index).JobId)
            ' idColumn holds an integer identifying each target row; it drives processedIds and
            ' remainingIds.
            Dim idColumn As String = GetTableAlias(tableName, False)
            Dim keyColumns As New List(Of String)
            keyColumns = BuildJoinKeys(index)
            Dim matchRow As DataRow = Nothing
            Dim remainingIds As New List(Of Integer)
            ' Starts with every target id; ids matched below are removed, so the leftovers are the
            ' target rows the import did not contain.
            If TestCheck.Checked = True Then
                For Each targetRow As DataRow In targetTable.Rows
                    matchRow = targetRow
                    remainingIds.Add(matchRow.Item(idColumn))
                Next
            End If
            Dim processedIds As New List(Of Integer)
            If importedTable IsNot Nothing Then
                Dim groups As New List(Of ColumnGroup)
                groups = BuildColumnGroups(importedTable)
                ' The column groups are stored on the mapping, which is written back so
                ' SourceTables(index) carries the new Batches when FillMappedValues runs with this
                ' index.
                Dim mapping As ColumnMapping = SourceTables(index)
                mapping.Batches = New List(Of ColumnGroup)
                If groups IsNot Nothing Then mapping.Batches = groups
                SourceTables(index) = mapping
                If FillMappedValues(index, importedTable) = False Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534791) & SourceTables(index).JobId, FileGridView, Nothing, String.Empty, False) : Return False
                ' A locked mapping pairs rows by primary-key lookup. DataTable rejects a key whose
                ' values are duplicated or null, and the Catch then clears IsLocked on the local
                ' mapping so the loop below uses the linear scan, logging the fallback.
                If mapping.IsLocked = True Then
                    resultText &= CallerVerifier.GetString2(-1142534454)
                    Dim primaryColumns(keyColumns.Count - 1) As DataColumn
                    For k = 0 To keyColumns.Count - 1
                        primaryColumns(k) = targetTable.Columns.Item(keyColumns(k))
                    Next
                    Try
                        targetTable.PrimaryKey = primaryColumns
                        targetTable.AcceptChanges()
                    Catch
                        mapping.IsLocked = False
                        resultText &= CallerVerifier.GetString2(-1142534458)
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534483) & SourceTables(index).JobId, FileGridView, Nothing, String.Empty, False)
                    End Try
                Else
                    resultText &= CallerVerifier.GetString2(-1142534590)
                End If
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534613) & SourceTables(index).JobId & CallerVerifier.GetString2(-1144118488) & resultText, FileGridView, Nothing, String.Empty, False)
                LoadProgress.Properties.Maximum = importedTable.Rows.Count
                LoadProgress.Properties.Minimum = 0
                LoadProgress.EditValue = 0
                LoadProgress.Properties.PercentView = True
                For Each sourceRow As DataRow In importedTable.Rows
                    LoadProgress.PerformStep()
                    LoadProgress.Update()
                    ' Shows the table's position among all SourceTables, its job id and the row
                    ' progress.
                    StatusLabel.Text = (index + 1).ToString & CallerVerifier.GetString2(-1143096456) & SourceTables.Count.ToString & CallerVerifier.GetString2(-1144519632) & SourceTables(index).JobId & CallerVerifier.GetString2(-1142534162) & LoadProgress.EditValue.ToString & CallerVerifier.GetString2(-1143096456) & LoadProgress.Properties.Maximum.ToString
                    Application.DoEvents()
                    ' Hiding WaitPanel during DoEvents cancels mid-table.
                    If WaitPanel.Visible = False Then Return False
                    Dim found As Boolean = False
                    If mapping.IsLocked = True Then
                        Dim keyValues(keyColumns.Count - 1) As Object
                        For k = 0 To keyColumns.Count - 1
                            keyValues(k) = sourceRow.Item(keyColumns(k))
                        Next
                        ' Find takes the key values in keyColumns order and does not consult
                        ' processedIds, so two imported rows with the same key both pair with the
                        ' same target row.
                        Dim foundRow As DataRow = targetTable.Rows.Find(keyValues)
                        If foundRow Is Nothing Then
                            found = False
                        Else
                            matchRow = foundRow
                            found = True
                        End If
                    Else
                        ' In the linear scan, a candidate matches when every key column agrees.
                        ' LeftValueValid and RightValueValid hold True when a value is null or
                        ' empty. Two non-empty values must be equal, and two empty values also
                        ' count as agreeing. For example, keys (A, B) with source (1, empty) and
                        ' candidate (1, empty) give matchCount 2, a match; a candidate (1, 7)
                        ' stops at B with 1.
                        For Each candidate As DataRow In targetTable.Rows
                            matchRow = candidate
                            Dim matchCount As Byte = 0
                            For x = 0 To keyColumns.Count - 1
                                LeftValueValid = AppHelper.IsNullOrEmptyValue(sourceRow(keyColumns(x)))
                                RightValueValid = AppHelper.IsNullOrEmptyValue(matchRow(keyColumns(x)))
                                ' Not binds tighter than Xor, so this exits when exactly one side
                                ' is empty, leaving matchCount short.
                                If Not LeftValueValid Xor Not RightValueValid Then Exit For
                                If LeftValueValid = False And RightValueValid = False Then
                                    If sourceRow(keyColumns(x)) = matchRow(keyColumns(x)) Then matchCount += 1
                                Else
                                    matchCount += 1
                                End If
                            Next
                            If matchCount = keyColumns.Count Then
                                ' A target row already claimed by an earlier imported row is
                                ' passed over, so duplicate imported keys pair with different
                                ' target rows or fall through to the insert branch.
                                If processedIds.Contains(matchRow(idColumn)) = False Then found = True : Exit For
                            End If
                        Next
                    End If
                    If found = True Then
                        ' Records the matched id so the scan cannot reuse it, and so that, with
                        ' TestCheck on, the row is not queued at the end.
                        processedIds.Add(matchRow.Item(idColumn))
                        If TestCheck.Checked = True Then remainingIds.Remove(matchRow.Item(idColumn))
                        If UpdateCheck.Checked = True Then
                            resultText = BuildUpdateSql(index, sourceRow, matchRow, importedTable, targetTable)
                            ' One fixed result string signals failure and aborts the table, while
                            ' an empty statement means there is nothing to update.
                            If resultText = CallerVerifier.GetString2(-1144026065) Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534197) & SourceTables(index).JobId, FileGridView, Nothing, String.Empty, False) : Return False
                            If resultText.Length > 0 Then
                                ExecutedScripts.Add(resultText)
                                Command.CommandText = resultText
                                Command.ExecuteNonQuery()
                            End If
                        End If
                    Else
                        ' Unmatched rows are inserted only when ShowPasswordCheck is checked;
                        ' otherwise they are passed over.
                        If ShowPasswordCheck.Checked = True Then
                            Dim newRow As DataRow = importedTable.NewRow
                            newRow.ItemArray = sourceRow.ItemArray
                            resultText = BuildInsertSql(index, newRow, importedTable, targetTable)
                            If resultText = String.Empty Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534276) & SourceTables(index).JobId, FileGridView, Nothing, String.Empty, False) : Return False
                            ExecutedScripts.Add(resultText)
                            Command.CommandText = resultText
                            Command.ExecuteNonQuery()
                            ' After the insert, a scalar query runs on the same Command, and its
                            ' integer result is prefixed, with a separator, onto the statement
                            ' just stored.
                            Command.CommandText = CallerVerifier.GetString2(-1144349263)
                            ExecutedScripts.Item(ExecutedScripts.Count - 1) = CInt(Command.ExecuteScalar).ToString & CallerVerifier.GetString2(-1144118488) & ExecutedScripts.Item(ExecutedScripts.Count - 1)
                        End If
                    End If
                Next
            Else
                ' With no imported data for this index, the table is logged and counted as a
                ' success, so the run moves on to the next table.
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533913) & SchemaTables.Item(index).JobId & CallerVerifier.GetString2(-1142533956), FileGridView, Nothing, String.Empty, False) : Return True
            End If
            ' Each target id that no imported row matched gets one statement, built from the job
            ' id, the alias column and the id, and queued for RunSynchronization to run after all
            ' tables. For example, target ids 1, 2 and 3 with imported rows matching 1 and 3 queue
            ' one statement, for id 2.
            If TestCheck.Checked = True Then
                Dim aliasColumn As String = GetTableAlias(SourceTables(index).JobId, True)
                For x = 0 To remainingIds.Count - 1
                    PendingColumnNames.Add(CallerVerifier.GetString2(-1144253916) & SourceTables(index).JobId & CallerVerifier.GetString2(-1144252861) & aliasColumn & CallerVerifier.GetString2(-1144506537) & remainingIds.Item(x).ToString)
                Next
            End If
            Return True
        Catch ex As Exception
            ' Any exception is logged, and returning False makes RunSynchronization roll back the
            ' whole transaction.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False) : Return False
        End Try
    End Function
End Class
