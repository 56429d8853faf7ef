' Copies detail records that exist in a source SQL Server database but not in a target one,
' translating each record's parent reference into the target's keys before inserting it.
' SyncDatabase checks both connection strings and loads master, mapping and detail tables into
' DataTables with primary keys set so DataRowCollection.Find can be used. It then collects the
' source detail keys missing from the target and inserts each one through a single SqlTransaction
' on the target connection. GetMappedId does the parent translation by chaining two key lookups,
' and returns 0 on any miss. Progress goes to an optional log grid and to a timestamped text
' buffer, and the transaction is committed only when the loop finishes and, if asked, the user
' confirms.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataImportHelper

    ''' <summary>
    ''' Target row found by the last GetMappedId call; it is overwritten on every lookup, so its
    ''' value only matters inside the call that set it.
    ''' </summary>
    Private Shared _matchedRow As DataRow

    ''' <summary>
    ''' Returns True only when the insert transaction is committed. Any early exit, rollback,
    ''' refused confirmation or exception yields False. logGrid and progressBar may be Nothing, and
    ''' each UI update is guarded for that case.
    ''' </summary>
    Public Shared Function SyncDatabase(sourceConnection As String, targetConnection As String, logGrid As DevExpress.XtraGrid.Views.Grid.GridView, progressBar As ProgressBarControl, askConfirm As Boolean, showMessages As Boolean) As Boolean
        Dim logText As String = String.Empty
        Dim currentRow As DataRow
        Dim result As Boolean = False
        Try
            If logGrid IsNot Nothing Then
                GridHelper.BindNoteColumn(logGrid.GridControl, logGrid, False)
            End If


            ' The 0..4 range here is replaced at the start of the insert loop, when the maximum is
            ' set to the number of missing records.
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = 4
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            ' The source is tested before anything is read, so a bad connection string returns
            ' False with no tables loaded and no transaction opened.
            If DataAccess.TestConnectionString(sourceConnection, False) = False Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142131987)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131987)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return False
            End If
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132122)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132122)), CallerVerifier.GetString2(-1144108132))
            ' The target is tested separately, so its failure produces a different message from a
            ' source failure.
            If DataAccess.TestConnectionString(targetConnection, False) = False Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return False
            End If

            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))

            Dim sourceMasterTable As DataTable = Nothing
            Dim targetMasterTable As DataTable = Nothing
            Dim sourceMasterMapTable As DataTable = Nothing
            Dim targetMasterMapTable As DataTable = Nothing
            Dim sourceDetailTable As DataTable = Nothing
            Dim targetDetailTable As DataTable = Nothing
            Dim sourceDetailMapTable As DataTable = Nothing
            Dim targetDetailMapTable As DataTable = Nothing
            ' missingIds holds source detail keys with no matching row in the target detail table.
            ' insertedIds collects the identity values returned after each successful insert.
            Dim missingIds As New List(Of Integer)
            Dim insertedIds As New List(Of Integer)

            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), CallerVerifier.GetString2(-1144108132))


            ' Each loaded table gets a primary key because DataRowCollection.Find throws
            ' MissingPrimaryKeyException without one. The detail lookups below and GetMappedId
            ' both depend on these keys.
            sourceMasterTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131760), CallerVerifier.GetString2(-1142131828), sourceConnection)
            sourceMasterTable.PrimaryKey = New DataColumn() {sourceMasterTable.Columns(CallerVerifier.GetString2(-1144124964))}
            sourceMasterMapTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131760), CallerVerifier.GetString2(-1142131821), sourceConnection)
            sourceMasterMapTable.PrimaryKey = New DataColumn() {sourceMasterMapTable.Columns(CallerVerifier.GetString2(-1144101327))}
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceMasterTable.Rows.Count, sourceMasterMapTable.Rows.Count), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceMasterTable.Rows.Count, sourceMasterMapTable.Rows.Count), CallerVerifier.GetString2(-1144108132))
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), CallerVerifier.GetString2(-1144108132))


            ' The target master tables are loaded the same way, so GetMappedId can resolve a
            ' source parent key to a row in the target.
            targetMasterTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131760), CallerVerifier.GetString2(-1142131909), targetConnection)
            targetMasterTable.PrimaryKey = New DataColumn() {targetMasterTable.Columns(CallerVerifier.GetString2(-1144124964))}
            targetMasterMapTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131760), CallerVerifier.GetString2(-1142131909), targetConnection)
            targetMasterMapTable.PrimaryKey = New DataColumn() {targetMasterMapTable.Columns(CallerVerifier.GetString2(-1144101327))}
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetMasterTable.Rows.Count, targetMasterMapTable.Rows.Count), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetMasterTable.Rows.Count, targetMasterMapTable.Rows.Count), CallerVerifier.GetString2(-1144108132))


            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131958)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131471)), CallerVerifier.GetString2(-1144108132))

            ' Detail tables from both sides are keyed on the same column, so a source key can be
            ' looked up directly in the target copy.
            sourceDetailTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131576), CallerVerifier.GetString2(-1142131587), sourceConnection)
            sourceDetailTable.PrimaryKey = New DataColumn() {sourceDetailTable.Columns(CallerVerifier.GetString2(-1144124964))}
            sourceDetailMapTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131576), CallerVerifier.GetString2(-1142131648), sourceConnection)
            sourceDetailMapTable.PrimaryKey = New DataColumn() {sourceDetailMapTable.Columns(CallerVerifier.GetString2(-1144101327))}
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), CallerVerifier.GetString2(-1144108132))

            targetDetailTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131576), CallerVerifier.GetString2(-1142131625), targetConnection)
            targetDetailTable.PrimaryKey = New DataColumn() {targetDetailTable.Columns(CallerVerifier.GetString2(-1144124964))}
            targetDetailMapTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142131576), CallerVerifier.GetString2(-1142131625), targetConnection)
            targetDetailMapTable.PrimaryKey = New DataColumn() {targetDetailMapTable.Columns(CallerVerifier.GetString2(-1144101327))}
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131654)), sourceDetailTable.Rows.Count), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131654)), sourceDetailTable.Rows.Count), CallerVerifier.GetString2(-1144108132))
            ' Each source detail key is looked up in the target detail table, and keys with no
            ' match are queued for insertion. For example, source keys 1, 2, 3 against target keys
            ' 1, 3 give missingIds = {2}.
            For Each currentRow In sourceDetailTable.Rows
                _currentRow = targetDetailTable.Rows.Find(currentRow.Item(CallerVerifier.GetString2(-1144124964)))
                If _currentRow Is Nothing Then
                    ' The key value must convert to Integer, or CInt throws and the outer Catch
                    ' ends the method with False.
                    missingIds.Add(CInt(currentRow.Item(CallerVerifier.GetString2(-1144124964))))
                End If
            Next

            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131259)), missingIds.Count), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131259)), missingIds.Count), CallerVerifier.GetString2(-1144108132))

            ' A new SqlConnection starts Closed, so these checks always end with an open
            ' connection, which BeginTransaction requires.
            Dim connection As New SqlConnection(targetConnection)
            Dim command As New SqlCommand()

            If connection.State = ConnectionState.Open Then connection.Close()
            If connection.State = ConnectionState.Closed Then connection.Open()

            Dim transaction As SqlTransaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)

            ' SqlClient requires a command on a connection with a pending local transaction to
            ' carry that transaction. Binding it once here makes every insert and identity read
            ' below part of the same unit of work.
            command.Connection = connection
            command.Transaction = transaction

            Try
                If logGrid IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131362)) + CallerVerifier.GetString2(-1144118488) & missingIds.Count.ToString(), logGrid, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131362)) + CallerVerifier.GetString2(-1144118488) & missingIds.Count.ToString(), CallerVerifier.GetString2(-1144108132))

                ' The bar now counts records, one step per missing key. With 3 missing keys, each
                ' pass moves it 1/3 of the way, and it reaches 100% on the last pass. With none,
                ' the loop below never runs.
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = missingIds.Count
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If

                For i As Integer = 0 To (missingIds.Count - 1)
                    If progressBar IsNot Nothing Then
                        progressBar.PerformStep()
                    End If
                    If logGrid IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131427)), missingIds.Count), logGrid, Nothing, String.Empty, True)
                    End If
                    logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142131427)), missingIds.Count), CallerVerifier.GetString2(-1144108132))

                    ' The source row for one missing key is fetched on its own, with the key
                    ' placed directly into the query text.
                    Dim query As String = CallerVerifier.GetString2(-1142131042) & CStr(missingIds(i)) & CallerVerifier.GetString2(-1144101318)

                    Dim parentTable As DataTable = DataAccess.FillDataTableFromConnString(query, CallerVerifier.GetString2(-1144025227), sourceConnection)
                    parentTable.PrimaryKey = New DataColumn() {parentTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    If parentTable IsNot Nothing Then
                        ' Only the first returned row is used. If the query returns no rows,
                        ' Rows(0) throws, and the Catch below rolls back every insert made so far.
                        currentRow = parentTable.Rows(0)
                        If logGrid IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(CStr(sourceMasterTable.Rows.Count) & CallerVerifier.GetString2(-1144104199) & CStr(sourceMasterMapTable.Rows.Count), logGrid, Nothing, String.Empty, True)
                        End If

                        ' The parent reference of the source row is translated to the target's
                        ' key. A result of 0 means no mapping was found, and the record is only
                        ' logged, not inserted.
                        Dim mappedId As Integer = GetMappedId(sourceMasterMapTable, targetMasterTable, CInt(currentRow.Item(CallerVerifier.GetString2(-1144246894))))
                        If mappedId > 0 Then
                            Dim insertColumns As String = CallerVerifier.GetString2(-1142131131)
                            ' The value list starts with the mapped parent id, then the
                            ' quote-escaped key, then a number whose decimal separator is
                            ' normalized. The two helper calls below receive the column list and
                            ' value list together with one more source field each.
                            Dim insertValues As String = mappedId.ToString() & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(currentRow.Item(CallerVerifier.GetString2(-1144124964)))) & CallerVerifier.GetString2(-1144016215) & AppHelper.NormalizeDecimalPoint(CStr(currentRow.Item(CallerVerifier.GetString2(-1144126548))))

                            AppHelper.AppendFieldToLists(currentRow.Item(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1142131194), insertColumns, insertValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(currentRow.Item(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), insertColumns, insertValues)

                            ' The column list, a separator, the value list and a closing part are
                            ' joined into the final insert statement.
                            query = insertColumns & CallerVerifier.GetString2(-1144495455) & insertValues & CallerVerifier.GetString2(-1144100262)
                            ' A failed insert is logged, and the loop moves on to the next key
                            ' without rolling back, so earlier inserts stay pending in the
                            ' transaction.
                            Try
                                command.CommandText = query
                                command.ExecuteNonQuery()
                            Catch ex As Exception
                                If logGrid IsNot Nothing Then
                                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130692)) + CallerVerifier.GetString2(-1144118488) & currentRow.Item(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                End If
                                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130692)) + CallerVerifier.GetString2(-1144118488) & currentRow.Item(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                Continue For
                            End Try

                            ' The identity read runs on the same command and transaction, right
                            ' after the insert. If the scalar cannot be converted by CInt, the
                            ' exception reaches the Catch below and the whole transaction is
                            ' rolled back.
                            command.CommandText = CallerVerifier.GetString2(-1144354481)
                            Dim newId As Integer = CInt(command.ExecuteScalar())
                            ' A non-positive id is logged as a failure and is not added to
                            ' insertedIds, but the inserted row is still part of the transaction.
                            If newId > 0 Then
                                insertedIds.Add(newId)
                                If logGrid IsNot Nothing Then
                                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130767)), currentRow.Item(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)

                                End If
                                logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130767)), currentRow.Item(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                            Else
                                If logGrid IsNot Nothing Then
                                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130854)) + CallerVerifier.GetString2(-1144118488) & currentRow.Item(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                End If
                                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130854)) + CallerVerifier.GetString2(-1144118488) & currentRow.Item(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))

                            End If
                        Else
                            If logGrid IsNot Nothing Then
                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130461)), currentRow.Item(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                            End If
                            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130461)), currentRow.Item(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                        End If
                    Else
                        If logGrid IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130678)) + CallerVerifier.GetString2(-1144118488) & CStr(missingIds(i)), logGrid, Nothing, String.Empty, True)
                        End If
                        logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130678)) + CallerVerifier.GetString2(-1144118488) & CStr(missingIds(i)), CallerVerifier.GetString2(-1144108132))
                    End If
                Next
                If logGrid IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130257)), logGrid, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130257)), CallerVerifier.GetString2(-1144108132))

                ' No, Cancel or closing the dialog all roll back. Button2 is the default, so
                ' pressing Enter does not commit.
                If askConfirm Then
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1143956418)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                        transaction.Rollback()
                        result = False
                        Return False
                    End If
                End If
                ' Commit is the only path that sets result to True.
                transaction.Commit()
                result = True
            Catch ex As Exception
                transaction.Rollback()
                If logGrid IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130322)), logGrid, Nothing, String.Empty, True)

                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130322)), CallerVerifier.GetString2(-1144108132))

                If logGrid IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143023496) & ex.Message.ToString(), logGrid, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143023496) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))

                If logGrid IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logGrid, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

                If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143023496) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False
            Finally
                connection.Close()
            End Try

        Catch outerEx As Exception
            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142130339) & outerEx.Message.ToString(), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142130339) & outerEx.Message.ToString(), CallerVerifier.GetString2(-1144108132))

            If logGrid IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logGrid, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))


            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142130339) & outerEx.Message.ToString())
            result = False
        End Try


        ' result is False unless the commit line was reached.
        Return result
    End Function


    ''' <summary>
    ''' Translates a source parent key into a target key in two steps. First the key is found in
    ''' mapTable by its primary key, then a column of that row is used to find a row in targetTable.
    ''' The target row's key column is returned. A miss at either step, or any exception, returns 0,
    ''' so callers treat only values greater than 0 as mapped.
    ''' </summary>
    Private Shared Function GetMappedId(mapTable As DataTable, targetTable As DataTable, id As Integer) As Integer
        Try


            ' The map row is held in the shared _currentRow field, which SyncDatabase also uses
            ' for its own lookups. Its value does not survive across calls.
            _currentRow = mapTable.Rows.Find(id)
            If _currentRow Is Nothing Then
                Return 0
            End If
            _matchedRow = targetTable.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1144124964)))
            If _matchedRow Is Nothing Then
                Return 0
            End If
            ' CInt throws if this column is DBNull or not numeric, and the Catch turns that into
            ' 0.
            Return CInt(_matchedRow.Item(CallerVerifier.GetString2(-1144101327)))
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Class
