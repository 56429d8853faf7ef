' Groups a table's mapped columns, runs the import and saves the imported tables to an XML file,
' and finds rows in lookup tables that match a source row on a set of mapped columns. Links are
' held in parallel lists (LinkSources, LinkTargets, ForeignTables, ForeignAliases, and
' CombinedKeys in CollectColumnChain), and every method reads them with one shared index. Mapped
' column names hold a table prefix, a column name and a key, which SplitBetweenMarkers separates.
' RunImport clears all of this shared state before ImportFile and ImportTablesWithLinks run. The
' row searches compare a source row with each candidate row, column by column, and return the
' value of the candidate's alias column.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraScheduler
Imports System.IO

Partial Public NotInheritable Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cleared at the start of every RunImport; no other method in this file reads it.
    ''' </summary>
    Private PendingTableNames As New List(Of String)

    ''' <summary>
    ''' Cleared at the start of every RunImport together with the other link lists.
    ''' </summary>
    Private LinkLines As New List(Of String)

    ''' <summary>
    ''' Parallel to LinkSources, LinkTargets and ForeignAliases: entry i of each describes one link,
    ''' and the lookups here read all four with the same i, so they must keep the same length and
    ''' order.
    ''' </summary>
    Private ForeignTables As New List(Of String)

    ''' <summary>
    ''' Works in two passes over the columns. The first pass creates one ColumnGroup for each
    ''' distinct non-empty key, in the order the keys first appear, taking Path, Label and Name from
    ''' the first column that has that key. The second pass adds every qualifying column name to its
    ''' group's Added list and an empty string to Removed, so that both lists stay the same length.
    ''' Example: columns P and Q with key K and column R with key L give two groups; K holds Added
    ''' [P, Q] and Removed ["", ""]. Returns Nothing on any exception, so callers must check for it.
    ''' </summary>
    Private Function BuildColumnGroups(ByVal table As DataTable) As List(Of ColumnGroup)
        Dim column As DataColumn

        Dim groupKey As String

        Dim groups As List(Of ColumnGroup)

        Dim keys As List(Of String)

        Dim index As Integer

        Dim existing As ColumnGroup

        Dim result As List(Of ColumnGroup)

        Dim tablePrefix As String

        Dim columnName As String

        Try
            ' These receive the outputs of each SplitBetweenMarkers call and are reused for every
            ' column.
            tablePrefix = String.Empty
            columnName = String.Empty
            groupKey = String.Empty
            groups = New List(Of ColumnGroup)
            keys = New List(Of String)

            For Each column In table.Columns

                ' Only names that contain AssignmentOperator and do not end with ExcludedSuffix
                ' take part; the second pass repeats this filter so both passes see the same
                ' columns.
                If Not column.ColumnName.EndsWith(Me.ExcludedSuffix) And column.ColumnName.Contains(Me.AssignmentOperator) Then
                    Me.SplitBetweenMarkers(column.ColumnName, tablePrefix, columnName, groupKey, False)

                    ' keys is filled in the same order as groups, so keys.IndexOf gives the
                    ' position of the matching group in the second pass.
                    If groupKey.Length > 0 And Not keys.Contains(groupKey) Then
                        keys.Add(groupKey)

                        Dim newGroup As ColumnGroup

                        newGroup = New ColumnGroup() With {
                            .Key = groupKey,
                            .Path = tablePrefix,
                            .Name = columnName,
                            .Added = New List(Of String),
                            .Removed = New List(Of String),
                            .Label = tablePrefix
                        }
                        groups.Add(newGroup)
                    End If
                End If
            Next

            ' The second pass needs all groups in place first, so that every column can find its
            ' group by key.
            For Each column In table.Columns

                If Not column.ColumnName.EndsWith(Me.ExcludedSuffix) And column.ColumnName.Contains(Me.AssignmentOperator) Then
                    Me.SplitBetweenMarkers(column.ColumnName, tablePrefix, columnName, groupKey, False)

                    If groupKey.Length > 0 Then
                        index = keys.IndexOf(groupKey)

                        If index > -1 Then
                            existing = groups(index)

                            existing.Added.Add(column.ColumnName)

                            ' The empty placeholder keeps Removed(j) aligned with Added(j);
                            ' FillMappedValues later sets Removed by that same position.
                            existing.Removed.Add(String.Empty)

                            ' Storing the group back keeps the change whether ColumnGroup is a
                            ' structure or a class.
                            groups(index) = existing
                        End If
                    End If
                End If
            Next
            result = groups
        Catch ex As Exception
            ' The exception message goes to the file grid's log and the caller receives Nothing.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Rebinds the grid's note column; any exception is swallowed, so a failure leaves the grid as
    ''' it was.
    ''' </summary>
    Private Sub ShowReadyMessage(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GridHelper.BindNoteColumn(Me.FileGrid, Me.FileGridView, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rows are shown numbered from 1 (handle 0 displays "1"); negative handles keep their default
    ''' indicator text.
    ''' </summary>
    Private Sub DrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles FileGridView.CustomDrawRowIndicator

        Dim view As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Clears the shared state, imports the file at PathBox, imports the linked tables with the
    ''' password, asks for a target file, and saves the imported tables as one DataSet in XML. Each
    ''' failing step logs a message and returns. The Finally block hides the wait panel and progress
    ''' bar on every exit, including those early returns.
    ''' </summary>
    Public Sub RunImport(ByVal sourceKey As String, ByVal targetKey As String)

        Dim index As Integer
        Dim fileName As String
        Dim result As DataSet
        Dim jobIds As List(Of String)
        Try
            Me.WaitPanel.Visible = True
            Me.LoadProgress.Visible = True

            GridHelper.BindNoteColumn(Me.FileGrid, Me.FileGridView, False)

            ' A failed validation returns without logging anything here; Finally still hides the
            ' panels.
            If Not Me.ValidateInputs() Then Return
            ' Every list is emptied so that nothing from an earlier run stays; the parallel link
            ' lists must be cleared together to keep their indexes aligned.
            Me.SchemaTables.Clear()
            Me.SourceTables.Clear()
            Me.ImportedTables.Clear()
            Me.AllTables.Clear()
            Me.LinkLines.Clear()
            Me.CombinedKeys.Clear()
            Me.LinkSources.Clear()
            Me.LinkTargets.Clear()
            Me.ForeignTables.Clear()
            Me.ForeignAliases.Clear()
            Me.PendingTableNames.Clear()
            Me.PendingColumnNames.Clear()

            If Not Me.ImportFile(Me.PathBox.Text) Then
                GridHelper.AddTimestampedLogRow("Mohon map dari terlebih dahulu data tujuan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                Return
            End If
            ' This message is logged after ImportFile succeeds, before the linked tables are read.
            GridHelper.AddTimestampedLogRow("Lengkapi structure data asal dahulu. Klik tombol Baca dibawah untuk melengkapi structur data asal.", Me.FileGridView, Nothing, String.Empty, False)

            ' SchemaTables and ImportedTables are filled here and then read with the same index
            ' below, so entry i of one belongs to entry i of the other.
            If Not Me.ImportTablesWithLinks(Me.PasswordBox.Text, Me.SchemaTables, Me.ImportedTables, sourceKey, targetKey) Then
                GridHelper.AddTimestampedLogRow("Jangan edit data asal , data asal harus fix sampai dengan proses import selesai. Silahkan batalkan proses.", Me.FileGridView, Nothing, String.Empty, False)
                Return
            End If

            fileName = AppHelper.ShowSaveFileDialog("Pilih data untuk task baru, buat tabel baru akan di buat bersama kolom kolom yang sudah di maping", String.Empty)
            ' An empty file name ends the run without saving.
            If fileName.Length = 0 Then Return
            result = New DataSet()

            Dim unusedTable As New DataTable()
            jobIds = New List(Of String)

            ' Only the first table for each JobId is saved. Example: JobIds A, B, A copy only the
            ' first A and B. A missing table is logged, but the loop goes on and the file is still
            ' saved with the rest.
            For index = 0 To Me.ImportedTables.Count - 1

                If Me.ImportedTables(index) Is Nothing Then
                    GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, index tabel " & Me.SchemaTables(index).JobId & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                ElseIf Not jobIds.Contains(Me.SchemaTables(index).JobId) Then
                    ' Copy gives the DataSet its own table, because a DataTable can belong to only
                    ' one DataSet.
                    result.Tables.Add(Me.ImportedTables(index).Copy)
                    jobIds.Add(Me.SchemaTables(index).JobId)
                End If
            Next

            AppHelper.SaveDataSetAsXml(result, fileName, False)
            GridHelper.ShowWarningNotice("Proses import selesai")
        Catch ex As Exception
            ' Errors here are shown as a timed alert, not written to the log grid.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            Me.WaitPanel.Visible = False
            Me.LoadProgress.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' For each link whose source and target equal the unwrapped keys, checks whether that link's
    ''' foreign table and alias appear as the source and target of any link. If they do not, that
    ''' link starts a chain, and "targetKey, operator, foreign table, marker, alias" is added to
    ''' pairs once. On an exception the error is logged and alerted, and pairs keeps whatever was
    ''' added before the failure.
    ''' </summary>
    Private Sub AddUnmatchedColumnPairs(ByVal sourceKey As String, ByVal targetKey As String, ByRef pairs As List(Of String))

        Dim i As Integer
        Dim j As Integer
        Dim foreignTable As String
        Dim foreignAlias As String
        Dim found As Boolean

        Try

            ' Wrappers are removed so that the keys compare in bare form with the link list
            ' entries.
            sourceKey = AppHelper.RemoveWrapper(sourceKey)
            targetKey = AppHelper.RemoveWrapper(targetKey)
            For i = 0 To Me.LinkSources.Count - 1

                If Me.LinkSources(i) = sourceKey And Me.LinkTargets(i) = targetKey Then
                    foreignTable = Me.ForeignTables(i)
                    foreignAlias = Me.ForeignAliases(i)
                    found = False

                    ' The inner scan runs to the end; only whether any match was found matters.
                    For j = 0 To Me.LinkSources.Count - 1
                        If Me.LinkSources(j) = foreignTable And Me.LinkTargets(j) = foreignAlias Then
                            found = True

                        End If
                    Next

                    If Not found Then
                        ' The pair string is built in the shared DataAccess.ControlTypeName, so
                        ' that value remains there after this method returns.
                        DataAccess.ControlTypeName = targetKey + Me.AssignmentOperator + foreignTable + Me.IgnoredColumnMarker + foreignAlias
                        If Not pairs.Contains(DataAccess.ControlTypeName) Then
                            pairs.Add(DataAccess.ControlTypeName)
                        End If
                    End If
                End If
            Next
        Catch

            GridHelper.AddTimestampedLogRow("Terjadi kesalah pencarian data paling awal untuk key " & sourceKey & " , key baru " & targetKey, Me.FileGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert("Terjadi kesalah pencarian data paling awal untuk key " & sourceKey & " , key baru " & targetKey, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Finds every CombinedKeys entry equal, ignoring case, to sourceKey, separator, targetKey. For
    ''' each one, the entry's own foreign table and alias go into the name lists, and then the chain
    ''' of links is followed to build one pair. CombinedKeys is read with the same index as
    ''' ForeignTables and ForeignAliases, so it must stay parallel to them. If nothing matches and
    ''' pairs is still empty, the bare source and target keys go into the name lists instead.
    ''' </summary>
    Private Sub CollectColumnChain(ByVal sourceKey As String, ByVal targetKey As String, ByRef pairs As List(Of String), ByRef foreignTableNames As List(Of String), ByRef foreignAliasNames As List(Of String))

        Dim current As Integer
        Dim i As Integer
        Dim j As Integer
        Dim steps As Integer
        Dim foreignTable As String
        Dim foreignAlias As String
        Dim chainKey As String

        foreignTable = String.Empty
        foreignAlias = String.Empty
        chainKey = String.Empty
        Try
            sourceKey = AppHelper.RemoveWrapper(sourceKey)
            targetKey = AppHelper.RemoveWrapper(targetKey)
            Dim newKey As String
            newKey = targetKey
            ' The same separator value is used at both joins, so a chained key is built in the
            ' same form as the starting key.
            Dim combinedKey As String = sourceKey & CallerVerifier.GetString2(-1144066343) & targetKey
            For i = 0 To Me.CombinedKeys.Count - 1
                If Me.CombinedKeys(i).ToUpper() = combinedKey.ToUpper() Then
                    current = i
                    ' The name lists receive the first hop's foreign names, not those at the end
                    ' of the chain.
                    foreignTableNames.Add(Me.ForeignTables(current))
                    foreignAliasNames.Add(Me.ForeignAliases(current))
                    steps = 0

                    ' Follows at most two hops, and chain lookups here are case-sensitive.
                    ' Example: the start entry points to B; step 1 reads B, finds B's entry
                    ' pointing to C and moves there; step 2 reads C and stops, so the pair uses C.
                    ' A step that finds no next entry sets current to 0 and ends the walk.
                    Do

                        foreignTable = Me.ForeignTables(current)
                        foreignAlias = Me.ForeignAliases(current)
                        chainKey = AppHelper.RemoveWrapper(foreignTable) & CallerVerifier.GetString2(-1144066343) & AppHelper.RemoveWrapper(foreignAlias)
                        current = 0

                        For j = 0 To Me.CombinedKeys.Count - 1
                            If chainKey = Me.CombinedKeys(j) Then
                                current = j
                                Exit For
                            End If
                        Next
                        steps += 1
                    Loop Until current = 0 Or steps = 2

                    ' The pair uses the unwrapped targetKey with the last foreign table and alias
                    ' that were read.
                    pairs.Add(newKey & Me.AssignmentOperator & foreignTable & Me.IgnoredColumnMarker & foreignAlias)
                End If
            Next

            ' This checks the whole list, so if the caller passes a list that already has entries,
            ' the fallback is skipped.
            If pairs.Count = 0 Then
                foreignTableNames.Add(sourceKey)
                foreignAliasNames.Add(targetKey)
                Return
            End If
        Catch

            GridHelper.AddTimestampedLogRow("Terjadi kesalahan pencarian data paling awal untuk key (2) " & sourceKey & " , key baru " & targetKey, Me.FileGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert("Terjadi kesalahan pencarian data paling awal untuk key (2) " & sourceKey & " , key baru " & targetKey, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Searches the links that match sourceKey, targetKey and foreignTable. For each one it looks
    ''' in that foreign table (taken from AllTables) for a mapped column that starts with the link's
    ''' alias and splits into the requested prefix and column name, and returns that alias. Returns
    ''' an empty string when nothing matches or on any exception. If FindTable gives Nothing,
    ''' reading its columns throws and the Catch returns empty.
    ''' </summary>
    Private Function FindAliasForColumn(ByVal sourceKey As String, ByVal targetKey As String, ByVal foreignTable As String, ByVal prefixName As String, ByVal columnKey As String) As String

        Dim i As Integer
        Dim result As String
        Dim table As DataTable
        Dim column As DataColumn

        Try
            Dim prefix As String
            Dim columnName As String

            prefix = String.Empty
            columnName = String.Empty

            Dim last As Integer
            Dim aliasName As String = String.Empty
            ' The loop bound comes from ForeignTables, while LinkSources and LinkTargets are read
            ' with the same index.
            last = Me.ForeignTables.Count - 1
            For i = 0 To last

                If Me.LinkSources(i) = sourceKey And Me.LinkTargets(i) = targetKey And Me.ForeignTables(i) = foreignTable Then
                    table = Me.FindTable(AppHelper.EnsureWrapped(foreignTable), Me.AllTables)

                    For Each column In table.Columns

                        If column.ColumnName.StartsWith(Me.ForeignAliases(i)) And column.ColumnName.Contains(Me.AssignmentOperator) And Not column.ColumnName.EndsWith(Me.ExcludedSuffix) Then
                            Me.SplitBetweenMarkers(column.ColumnName, prefix, columnName, aliasName, False)

                            ' The key part of the split is not compared; only the prefix and
                            ' column name must match.
                            If prefix = prefixName And columnName = columnKey Then
                                result = Me.ForeignAliases(i)
                                Return result
                            End If
                        End If
                    Next
                End If
            Next

            result = String.Empty
        Catch

            result = String.Empty
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fills Removed for each batch group of SourceTables(mappingIndex) whose Key equals a column
    ''' of table. Removed(j) becomes the column in the group's Label table that corresponds to
    ''' Added(j). Returns False when the table is missing, an alias cannot be found, or an exception
    ''' occurs. Returns True when there are no batches or when an Added entry has no prefix, which
    ''' ends the fill early. FindMatchingRowIndex then reads Added and Removed in pairs.
    ''' </summary>
    Private Function FillMappedValues(ByVal mappingIndex As Integer, ByVal table As DataTable) As Boolean

        Dim result As Boolean

        Try
            Dim mapping As ColumnMapping
            Dim i As Integer
            Dim j As Integer
            Dim mapGroup As ColumnGroup

            If table Is Nothing Then
                GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, table " & Me.SourceTables(mappingIndex).JobId & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                result = False
                Return result
            End If
            mapping = Me.SourceTables(mappingIndex)
            ' A mapping without batches has nothing to fill and counts as success.
            If mapping.Batches Is Nothing Then
                result = True
                Return result
            End If
            mapGroup = New ColumnGroup
            Dim prefix As String = String.Empty
            Dim columnName As String = String.Empty
            Dim mappedKey As String
            Dim aliasName As String = String.Empty
            Dim tableName As String = AppHelper.RemoveWrapper(table.TableName)

            For Each column As DataColumn In table.Columns
                Dim foreignAlias As String
                Dim addedKey As String

                For i = 0 To mapping.Batches.Count - 1

                    ' A column can match more than one batch key, and each matching batch is
                    ' filled in turn.
                    If column.ColumnName = mapping.Batches(i).Key Then
                        mapGroup = mapping.Batches(i)
                        For j = 0 To mapGroup.Added.Count - 1
                            addedKey = mapGroup.Added(j)
                            Me.SplitBetweenMarkers(addedKey, prefix, columnName, aliasName, False)

                            ' An entry with no prefix ends the whole fill as a success; later
                            ' Removed entries stay empty.
                            If prefix = String.Empty Then
                                result = True
                                Return result
                            End If
                            ' A prefix equal to Label means the column lives in the Label table
                            ' itself, so its bare name is used. Otherwise the alias is looked up;
                            ' for example, alias c1 gives "c1, operator, prefix, marker, column
                            ' name".
                            If mapGroup.Label = prefix Then
                                mappedKey = columnName
                            Else
                                foreignAlias = Me.FindAliasForColumn(tableName, aliasName, mapGroup.Label, prefix, columnName)

                                ' Returning False here reports the failure; the remaining Removed
                                ' entries stay empty placeholders.
                                If foreignAlias = String.Empty Then
                                    mappedKey = String.Empty
                                    GridHelper.AddTimestampedLogRow("Terjadi kesalahan pencarian key asal untuk tabel asal " & mapGroup.Label & " , key baru " & tableName & " , key baru " & aliasName, Me.FileGridView, Nothing, String.Empty, False)
                                    result = False
                                    Return result
                                End If
                                mappedKey = foreignAlias & Me.AssignmentOperator & prefix & Me.IgnoredColumnMarker & columnName
                            End If
                            ' Removed is a List, so writing through mapGroup changes the list held
                            ' in mapping.Batches.
                            mapGroup.Removed(j) = mappedKey
                        Next
                    End If
                Next
            Next
            result = True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Looks up the table named by mapGroup.Label and returns the alias column value of the first
    ''' candidate row where every Removed(i) value matches the source row's Added(i) value. Returns
    ''' -1 when no row matches or on an exception, and 0 when the table is not found.
    ''' </summary>
    Private Function FindMatchingRowIndex(ByVal mapGroup As ColumnGroup, ByVal row As DataRow, ByVal tables As List(Of DataTable)) As Integer
        Dim matches As Integer
        Dim i As Integer
        Dim result As Integer
        Try
            Dim tableName As String
            Dim candidate As DataRow
            Dim table As DataTable
            Dim removedKey As String
            Dim addedKey As String

            tableName = AppHelper.RemoveWrapper(row.Table.TableName)
            matches = 0
            table = Me.FindTable(AppHelper.EnsureWrapped(mapGroup.Label), tables)
            If table Is Nothing Then
                GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, table " & mapGroup.Label & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                result = 0
                Return result
            End If

            ' matches is reset for each candidate, so counts from one row never carry over to the
            ' next.
            For Each candidate In table.Rows
                matches = 0

                For i = 0 To mapGroup.Removed.Count - 1

                    addedKey = mapGroup.Added(i)
                    removedKey = mapGroup.Removed(i)
                    ' Both flags are stored in form fields and overwritten at every comparison.
                    ' When IsNullOrEmptyValue flags both sides the pair counts as a match; when it
                    ' flags exactly one side it does not; otherwise the two values are compared
                    ' with =.
                    Me.LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate(removedKey))
                    Me.RightValueValid = AppHelper.IsNullOrEmptyValue(row(addedKey))

                    If Me.LeftValueValid And Me.RightValueValid Then
                        matches += 1
                    ElseIf Me.LeftValueValid Xor Me.RightValueValid Then

                    ElseIf candidate(removedKey) = row(addedKey) Then
                        matches += 1
                    End If
                Next

                ' Added.Count equals Removed.Count, since BuildColumnGroups adds to both together.
                ' Example: two pairs, 5 against 5 and both sides flagged, give matches = 2, so
                ' this row is returned.
                If matches = mapGroup.Added.Count Then
                    ' The result is this candidate's value in the column that GetTableAlias names
                    ' for its table, converted with CInt.
                    result = CInt(candidate(Me.GetTableAlias(candidate.Table.TableName, False)))
                    Return result
                End If
            Next
            result = -1
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = -1
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Searches the table named by tableNames(0). columnNames(i) is a column of the source row and
    ''' pairs with tableNames(i), so tableNames needs at least as many entries as columnNames.
    ''' Returns the alias column value of the first candidate row where every column matches, using
    ''' the same null and equality rules as FindMatchingRowIndex. Returns -1 when there is no match,
    ''' a lookup fails or an exception occurs, and 0 when the table is missing.
    ''' </summary>
    Public Function FindMatchingRowByColumns(ByVal row As DataRow, ByVal tableNames As List(Of String), ByVal keyNames As List(Of String), ByVal columnNames As List(Of String), ByVal tables As List(Of DataTable)) As Integer

        Dim matches As Integer
        Dim i As Integer
        Dim result As Integer
        Try
            Dim prefix As String
            Dim columnName As String
            Dim candidate As DataRow
            Dim lookupKey As String
            Dim sourceColumn As String
            Dim foreignName As String
            Dim table As DataTable

            prefix = String.Empty
            columnName = String.Empty
            Dim aliasName As String
            aliasName = String.Empty
            matches = 0
            table = Me.FindTable(AppHelper.EnsureWrapped(tableNames(0)), tables)
            If table Is Nothing Then
                GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, table " & tableNames(0) & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                result = 0
                Return result
            End If

            For Each candidate In table.Rows

                matches = 0
                Dim last As Integer

                last = columnNames.Count - 1
                For i = 0 To last
                    sourceColumn = columnNames(i)
                    ' Splits the source column name into the table prefix, the column name and the
                    ' remaining key part.
                    Me.SplitBetweenMarkers(sourceColumn, prefix, columnName, aliasName, False)

                    If prefix = String.Empty Then
                        result = -1
                        Return result
                    End If

                    ' A column whose prefix is its own paired table is read by its bare name in
                    ' the candidate row.
                    If tableNames(i) = prefix Then
                        lookupKey = columnName
                    Else
                        Dim area As String = String.Empty
                        foreignName = String.Empty
                        ' Finds the first link from tableNames(i) whose foreign table is the
                        ' prefix and whose alias is the column name; that link's target becomes
                        ' the lookup column's leading part.
                        Me.LookupPrimaryPair(tableNames(i), prefix, columnName, area, foreignName)

                        ' A failed lookup ends the whole search with -1, not just the current
                        ' candidate.
                        If foreignName = String.Empty Then
                            lookupKey = String.Empty
                            GridHelper.AddTimestampedLogRow("Terjadi kesalahan pencarian key asal untuk kolom " & tableNames(i) & " , key baru " & prefix & " , key baru " & columnName, Me.FileGridView, Nothing, String.Empty, False)
                            GridHelper.ShowTimedAlert("Terjadi kesalahan pencarian key asal untuk kolom " & tableNames(i) & " , key baru " & prefix & " , key baru " & columnName, 10000)
                            result = -1
                            Return result
                        End If
                        lookupKey = foreignName & Me.AssignmentOperator & prefix & Me.IgnoredColumnMarker & columnName
                    End If
                    Me.LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate(lookupKey))
                    Me.RightValueValid = AppHelper.IsNullOrEmptyValue(row(sourceColumn))

                    If Me.LeftValueValid And Me.RightValueValid Then
                        matches += 1
                    ElseIf Me.LeftValueValid Xor Me.RightValueValid Then

                    ElseIf candidate(lookupKey) = row(sourceColumn) Then
                        matches += 1
                    End If
                Next

                ' Every column must count as a match; one mismatch moves on to the next candidate.
                If matches = columnNames.Count Then
                    result = CInt(candidate(Me.GetTableAlias(candidate.Table.TableName, False)))
                    Return result
                End If
            Next
            result = -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = -1
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Searches one table for a row matching the source row on every column in columnNames. Unlike
    ''' the searches above, a foreign column is addressed directly by the key part from the split,
    ''' with no link lookup. Returns 0 when there is no match, a prefix is empty, the table is
    ''' missing or an exception occurs.
    ''' </summary>
    Public Function FindRowByKeyColumn(ByVal row As DataRow, ByVal tableName As String, ByVal columnNames As List(Of String), ByVal tables As List(Of DataTable)) As Integer
        Dim result As Integer
        Dim matches As Integer
        Try
            Dim candidate As DataRow
            Dim i As Integer
            Dim prefix As String
            Dim lookupKey As String
            Dim sourceColumn As String
            Dim columnName As String
            Dim table As DataTable

            prefix = String.Empty
            columnName = String.Empty
            Dim aliasName As String

            aliasName = String.Empty
            table = Me.FindTable(AppHelper.EnsureWrapped(tableName), tables)
            If table Is Nothing Then
                GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, table " & tableName & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                result = 0
                Return result
            End If

            For Each candidate In table.Rows

                matches = 0
                Dim last As Integer

                last = columnNames.Count - 1
                For i = 0 To last
                    sourceColumn = columnNames(i)
                    Me.SplitBetweenMarkers(sourceColumn, prefix, columnName, aliasName, False)

                    If prefix = String.Empty Then
                        result = 0
                        Return result
                    End If

                    If tableName = prefix Then
                        lookupKey = columnName
                    Else
                        ' The lookup column is formed as "key part, operator, prefix, marker,
                        ' column name".
                        lookupKey = aliasName & Me.AssignmentOperator & prefix & Me.IgnoredColumnMarker & columnName
                    End If
                    Me.LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate(lookupKey))
                    Me.RightValueValid = AppHelper.IsNullOrEmptyValue(row(sourceColumn))

                    If Me.LeftValueValid And Me.RightValueValid Then
                        matches += 1
                    ElseIf Me.LeftValueValid Xor Me.RightValueValid Then

                    ElseIf candidate(lookupKey) = row(sourceColumn) Then
                        matches += 1
                    End If
                Next

                ' Returns the first candidate row whose count equals the number of columns.
                If matches = columnNames.Count Then
                    result = CInt(candidate(Me.GetTableAlias(candidate.Table.TableName, False)))
                    Return result
                End If
            Next
            result = 0
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = 0
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Walks the links forward from the pair (currentTable, currentAlias). When a link's foreign
    ''' side equals the current pair and its source, target and foreign table match the request,
    ''' that link's alias is returned. Otherwise the current pair moves to that link's source and
    ''' target, and scanning continues with later indexes only, so a chain is followed only in list
    ''' order. Returns an empty string when nothing matches or on an exception.
    ''' </summary>
    Private Function GetForeignAlias(ByVal sourceKey As String, ByVal targetKey As String, ByVal foreignTable As String, ByVal currentTable As String, ByVal currentAlias As String) As Object
        Dim result As Object
        Try
            For i As Integer = 0 To Me.ForeignTables.Count - 1
                If Me.ForeignTables(i) = currentTable And Me.ForeignAliases(i) = currentAlias Then
                    If Me.LinkSources(i) = sourceKey And Me.LinkTargets(i) = targetKey And Me.ForeignTables(i) = foreignTable Then
                        result = Me.ForeignAliases(i)
                        Return result
                    End If
                    ' Moving to the link's source lets a later entry that points at that source
                    ' continue the walk.
                    currentTable = Me.LinkSources(i)
                    currentAlias = Me.LinkTargets(i)
                End If
            Next
            result = String.Empty
        Catch
            result = String.Empty
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Copies the source and target of the first link whose foreign table and alias match. If none
    ''' matches, the ByRef arguments are left unchanged.
    ''' </summary>
    Private Sub LookupPrimaryNames(ByVal foreignTable As String, ByVal foreignAlias As String, ByRef sourceKey As String, ByRef targetKey As String)
        Try
            For i As Integer = 0 To Me.ForeignTables.Count - 1
                If Me.ForeignTables(i) = foreignTable And Me.ForeignAliases(i) = foreignAlias Then
                    sourceKey = Me.LinkSources(i)
                    targetKey = Me.LinkTargets(i)
                    Exit For
                End If
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Copies the source and target of the first link that matches the source, foreign table and
    ''' alias. The arguments are left unchanged when nothing matches, so callers set foundTarget to
    ''' empty first and test for that.
    ''' </summary>
    Private Sub LookupPrimaryPair(ByVal sourceKey As String, ByVal foreignTable As String, ByVal foreignAlias As String, ByRef foundSource As String, ByRef foundTarget As String)
        Try
            For i As Integer = 0 To Me.ForeignTables.Count - 1
                If Me.LinkSources(i) = sourceKey And Me.ForeignTables(i) = foreignTable And Me.ForeignAliases(i) = foreignAlias Then
                    foundSource = Me.LinkSources(i)
                    foundTarget = Me.LinkTargets(i)
                    Exit For
                End If
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps and returns the same values as FindMatchingRowByColumns:
    ''' tableNames(0) names the searched table, and a foreign column is resolved through
    ''' LookupPrimaryPair.
    ''' </summary>
    Public Function FindMatchingRowIndexByKeys(ByVal row As DataRow, ByVal tableNames As List(Of String), ByVal keyNames As List(Of String), ByVal columnNames As List(Of String), ByVal tables As List(Of DataTable)) As Integer

        Dim matches As Integer
        Dim i As Integer
        Dim result As Integer
        Try
            Dim prefix As String
            Dim columnName As String
            Dim candidate As DataRow
            Dim lookupKey As String
            Dim sourceColumn As String
            Dim foreignName As String
            Dim table As DataTable

            prefix = String.Empty
            columnName = String.Empty
            Dim aliasName As String
            aliasName = String.Empty
            matches = 0
            table = Me.FindTable(AppHelper.EnsureWrapped(tableNames(0)), tables)
            If table Is Nothing Then
                GridHelper.AddTimestampedLogRow("Terjadi kesalahan data tidak sinkron, table " & tableNames(0) & " tidak ditemukan. Proses akan dibatalkan.", Me.FileGridView, Nothing, String.Empty, False)
                result = 0
                Return result
            End If

            For Each candidate In table.Rows

                matches = 0
                Dim last As Integer

                last = columnNames.Count - 1
                For i = 0 To last
                    sourceColumn = columnNames(i)
                    Me.SplitBetweenMarkers(sourceColumn, prefix, columnName, aliasName, False)

                    If prefix = String.Empty Then
                        result = -1
                        Return result
                    End If

                    If tableNames(i) = prefix Then
                        lookupKey = columnName
                    Else
                        Dim area As String = String.Empty
                        foreignName = String.Empty
                        ' A link target found here becomes the leading part of the lookup column
                        ' name; an empty result stops the search with -1.
                        Me.LookupPrimaryPair(tableNames(i), prefix, columnName, area, foreignName)

                        If foreignName = String.Empty Then
                            lookupKey = String.Empty
                            GridHelper.AddTimestampedLogRow("Terjadi kesalahan pencarian key asal untuk kolom " & tableNames(i) & " , key baru " & prefix & " , key baru " & columnName, Me.FileGridView, Nothing, String.Empty, False)
                            GridHelper.ShowTimedAlert("Terjadi kesalahan pencarian key asal untuk kolom " & tableNames(i) & " , key baru " & prefix & " , key baru " & columnName, 10000)
                            result = -1
                            Return result
                        End If
                        lookupKey = foreignName & Me.AssignmentOperator & prefix & Me.IgnoredColumnMarker & columnName
                    End If
                    Me.LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate(lookupKey))
                    Me.RightValueValid = AppHelper.IsNullOrEmptyValue(row(sourceColumn))

                    If Me.LeftValueValid And Me.RightValueValid Then
                        matches += 1
                    ElseIf Me.LeftValueValid Xor Me.RightValueValid Then

                    ElseIf candidate(lookupKey) = row(sourceColumn) Then
                        matches += 1
                    End If
                Next

                ' A candidate counts as found only when all columns match; otherwise the search
                ' goes on to the next row.
                If matches = columnNames.Count Then
                    result = CInt(candidate(Me.GetTableAlias(candidate.Table.TableName, False)))
                    Return result
                End If
            Next
            result = -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), Me.FileGridView, Nothing, String.Empty, False)
            result = -1
        End Try
        Return result
    End Function


End Class
