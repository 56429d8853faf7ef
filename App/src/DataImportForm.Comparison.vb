' Compares the tables of two data files, using the mapping file in PathBox to decide which tables
' to load and how they link. Each run clears the shared lists, lets ImportFile read the mapping
' file, then loads the UserBox file against SourceTables into AllTables and the PasswordBox file
' against SchemaTables into ImportedTables. Both loads keep the same order as their mapping lists,
' and the comparison pairs ImportedTables(i) with AllTables(i) and SchemaTables(i) with
' SourceTables(i) purely by that index. Each load records a column layout in the mapping's Result
' before AddLinkColumns appends link columns, and CompareColumns depends on that order. Two
' bar-item handlers run the plain check or the reported comparison, and a third writes one log
' column of FileGridView to a file.
Imports System.Text
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataImportForm
    Inherits XtraForm

    'Một bảng dữ liệu nguồn chứa thông tin về cấu trúc của bảng
    'một bảng chứa dữ liệu cần so sánh về sự tồn tại của dữ liệu khi so sánh có phụ thuộc
    Private KeyColumns As New List(Of String)

    ''' <summary>
    ''' The files every run reads must exist: the mapping file in PathBox and the reference file in
    ''' PasswordBox. A missing one is logged and stops the run; RunComparison's third file, in
    ''' UserBox, is checked where it is loaded.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        If Not File.Exists(PathBox.Text) Then
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537450) & PathBox.Text, FileGridView, Nothing, String.Empty, False)
            Return False
        End If
        ' Checked after PathBox, so when both files are missing only the PathBox row is logged and
        ' the run stops there.
        If Not File.Exists(PasswordBox.Text) Then
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537397) & PasswordBox.Text, FileGridView, Nothing, String.Empty, False)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads each mapped table of the database file at databasePath into loadedTables, in the
    ''' order of the mappings, since the comparisons and the sync pair the lists by position. A
    ''' table is read whole: its SELECT is kept in SourcePath (ApplyPrimaryKey reloads it through
    ''' that) and its column layout in Result; then the link lines add their link columns. A missing
    ''' file or a table that does not load ends the import with False, which the caller logs.
    ''' sourceKey and targetKey are the two texts RunImport hands on from its caller (DateRangeForm5:
    ''' the end and start of its date range); no mapping line names a column they would bound, so
    ''' they select nothing here.
    ''' </summary>
    Private Function ImportTablesWithLinks(ByVal databasePath As String, ByVal mappings As List(Of ColumnMapping), ByVal loadedTables As List(Of DataTable), ByVal sourceKey As String, ByVal targetKey As String) As Boolean
        If Not File.Exists(databasePath) Then
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537397) & databasePath, FileGridView, Nothing, String.Empty, False)
            Return False
        End If
        ' A Nothing connection returns False without logging a row in this method.
        Dim fileConnection As OleDbConnection = DataAccess2.OpenConnection(databasePath)
        If fileConnection Is Nothing Then Return False
        Try
            ' One command object, bound to this connection, is reused for the query of every
            ' table.
            Dim fileCommand As New OleDbCommand(String.Empty, fileConnection)
            For index As Integer = 0 To mappings.Count - 1
                Dim mapping As ColumnMapping = mappings(index)
                mapping.SourcePath = "SELECT * FROM " & mapping.JobId
                ' A Nothing ExcludedColumns is turned into an empty string, so later code that
                ' reads it as text gets an empty value instead of Nothing.
                If mapping.ExcludedColumns Is Nothing Then mapping.ExcludedColumns = String.Empty
                Dim table As DataTable = DataAccess2.ExecuteCommandToTable(mapping.SourcePath, mapping.JobId, databasePath, fileCommand)
                ' The loop stops at the first failed table, and the tables already added stay in
                ' loadedTables, so the list can then be shorter than mappings.
                If table Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142099035) & mapping.JobId & CallerVerifier.GetString2(-1142535785), FileGridView, Nothing, String.Empty, False)
                    Return False
                End If
                ' The layout is read before AddLinkColumns runs, so Result never lists the link
                ' columns added below.
                mapping.Result = ReadColumnLayout(table)
                ' Writing the copy back keeps SourcePath, ExcludedColumns and Result in the list
                ' even if ColumnMapping is a structure, whose local copy would otherwise be
                ' discarded.
                mappings(index) = mapping
                loadedTables.Add(table)
            Next
            ' Links are resolved only after every table is loaded, because a link's foreign table
            ' can come later in the list than its source table.
            AddLinkColumns(loadedTables)
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return False
        Finally
            ' Runs on every exit, including the early False after a failed table and the path
            ' through the Catch.
            fileConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the tables of an XML file, as RunImport saves them (schema and link columns
    ''' included), in the order of the mappings. A table the file lacks is added as Nothing, which
    ''' the comparison logs as missing.
    ''' </summary>
    Private Function LoadXmlTables(ByVal xmlPath As String, ByVal mappings As List(Of ColumnMapping), ByVal loadedTables As List(Of DataTable)) As Boolean
        Try
            Dim data As New DataSet
            ' A fresh DataSet is filled on each call, so tables from an earlier run never leak
            ' into this one.
            data.ReadXml(xmlPath)
            For index As Integer = 0 To mappings.Count - 1
                Dim mapping As ColumnMapping = mappings(index)
                Dim table As DataTable = Nothing
                If data.Tables.Contains(mapping.JobId) Then table = data.Tables(mapping.JobId)
                If mapping.ExcludedColumns Is Nothing Then mapping.ExcludedColumns = String.Empty
                ' Result is refreshed only for a table that was found, so the mapping of a missing
                ' table keeps whatever Result it already had.
                If table IsNot Nothing Then mapping.Result = ReadColumnLayout(table)
                mappings(index) = mapping
                ' Adding Nothing for a missing table keeps loadedTables(i) matched to mappings(i),
                ' and the comparison loop relies on that pairing by index.
                loadedTables.Add(table)
            Next
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The layout the schema comparisons read, one entry per column: name, type name, size
    ''' (MaxLength, -1 when the source gives none) and whether it takes nulls. A DataTable keeps no
    ''' precision or scale, so those read 0 on both sides.
    ''' </summary>
    Private Function ReadColumnLayout(ByVal table As DataTable) As ProcessingState.ColumnBuffers
        Dim layout As New ProcessingState.ColumnBuffers With {.ColumnNames = New ArrayList, .ColumnTypes = New ArrayList, .ColumnSizes = New ArrayList,
            .MaxLengths = New ArrayList, .Precisions = New ArrayList, .Scales = New ArrayList, .ColumnFlags = New ArrayList}
        For Each column As DataColumn In table.Columns
            layout.ColumnNames.Add(column.ColumnName)
            layout.ColumnTypes.Add(column.DataType.Name)
            ' ColumnSizes and MaxLengths get the same value. The comparison reads only MaxLengths,
            ' and DescribeColumnValue reads the length from there as well.
            layout.ColumnSizes.Add(column.MaxLength)
            layout.MaxLengths.Add(column.MaxLength)
            layout.Precisions.Add(0)
            layout.Scales.Add(0)
            ' ColumnFlags records AllowDBNull, but no comparison in this part reads it.
            layout.ColumnFlags.Add(column.AllowDBNull)
        Next
        Return layout
    End Function

    ''' <summary>
    ''' For every link whose source table was loaded, adds to that table the two columns the sync
    ''' reads: key, AssignmentOperator, foreign table, IgnoredColumnMarker, foreign column, holding
    ''' the foreign column of the row the key points at (BuildColumnGroups and FillMappedValues
    ''' match rows through it); and the same key with the table and column the link chain ends at
    ''' and ExcludedSuffix, holding the value at the chain's end (the join keys BuildJoinKeys
    ''' names). The chain is followed as BuildJoinKeys follows it, each link at most once.
    ''' </summary>
    Private Sub AddLinkColumns(ByVal tables As List(Of DataTable))
        ' Joins a foreign table and alias into the form that CombinedKeys holds, so a link's
        ' target can be searched for among the combined keys.
        Dim separator As String = CallerVerifier.GetString2(-1144066343)
        For link As Integer = 0 To LinkSources.Count - 1
            Dim table As DataTable = FindTable(AppHelper.EnsureWrapped(LinkSources(link)), tables)
            ' A link is skipped when its source table was not loaded or lacks the link column. No
            ' columns are added for it and no rows are changed.
            If table Is Nothing OrElse Not table.Columns.Contains(LinkTargets(link)) Then Continue For
            Dim chain As New List(Of Integer) From {link}
            ' Finds the link whose combined key names this link's foreign table and alias, which
            ' is the next step of the chain.
            Dim position As Integer = CombinedKeys.IndexOf(ForeignTables(link) & separator & ForeignAliases(link))
            ' The test is greater than 0, so a match at index 0 ends the chain just as no match
            ' (-1) does. The Contains check stops cycles: with links 2 to 5 to 2 the chain is [2,
            ' 5]. Example: link 1 whose key is found at 3, and whose 3 is found at 4, with 4 not
            ' found, gives chain [1, 3, 4] and last = 4.
            Do While position > 0 AndAlso Not chain.Contains(position)
                chain.Add(position)
                position = CombinedKeys.IndexOf(ForeignTables(position) & separator & ForeignAliases(position))
            Loop
            ' When no further link is found the chain holds only this link, so the direct column
            ' and the chain column get the same value.
            Dim last As Integer = chain(chain.Count - 1)
            Dim directName As String = LinkTargets(link) & AssignmentOperator & ForeignTables(link) & IgnoredColumnMarker & ForeignAliases(link)
            Dim chainName As String = LinkTargets(link) & AssignmentOperator & ForeignTables(last) & IgnoredColumnMarker & ForeignAliases(last) & ExcludedSuffix
            ' The Contains checks let this run again over the same tables without throwing on a
            ' duplicate column name.
            If Not table.Columns.Contains(directName) Then table.Columns.Add(directName, GetType(Object))
            If Not table.Columns.Contains(chainName) Then table.Columns.Add(chainName, GetType(Object))
            For Each row As DataRow In table.Rows
                ' The row's own link value is the first key. Each step's result becomes the key
                ' for the next step, so the value after step 0 is the direct lookup and the value
                ' after the last step is the end of the chain.
                Dim value As Object = row(LinkTargets(link))
                For stepIndex As Integer = 0 To chain.Count - 1
                    ' Each step scans the rows of its foreign table, so the cost grows as rows
                    ' times chain length times foreign rows.
                    value = LinkedValue(chain(stepIndex), value, tables)
                    If stepIndex = 0 Then row(directName) = value
                Next
                row(chainName) = value
            Next
        Next
    End Sub

    ''' <summary>
    ''' The foreign column of a link's foreign table in the row whose id column (GetTableAlias)
    ''' holds key; DBNull when the key is empty or the table, its columns or the row are missing.
    ''' </summary>
    Private Function LinkedValue(ByVal link As Integer, ByVal key As Object, ByVal tables As List(Of DataTable)) As Object
        Dim foreignTable As DataTable = FindTable(AppHelper.EnsureWrapped(ForeignTables(link)), tables)
        ' The id column name comes from GetTableAlias with False, and rows of the foreign table
        ' are matched on it.
        Dim idColumn As String = GetTableAlias(ForeignTables(link), False)
        If AppHelper.IsNullOrEmptyValue(key) OrElse foreignTable Is Nothing Then Return DBNull.Value
        If Not foreignTable.Columns.Contains(idColumn) OrElse Not foreignTable.Columns.Contains(ForeignAliases(link)) Then Return DBNull.Value
        For Each candidate As DataRow In foreignTable.Rows
            ' Keys are compared as text, so an Integer key 7 matches an id stored as "7". The
            ' first matching row wins.
            If candidate(idColumn).ToString = key.ToString Then Return candidate(ForeignAliases(link))
        Next
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Runs the plain check: it loads the mapping file, the UserBox file and the PasswordBox file
    ''' (XML or database), then hands each pair of tables, by index, to ValidateTableSchemas. Every
    ''' table is checked even after one fails, and failures are counted. A failure before the loop
    ''' is logged, and an exception is shown as a timed alert.
    ''' </summary>
    Private Function RunComparison() As Boolean
        Try
            If Not ValidateInputs() Then
                Return False
            End If

            ' The loaders only ever add, so every shared list is cleared first. Without this, a
            ' second click would append to the last run's tables and shift the pairing by index.
            SchemaTables.Clear()
            SourceTables.Clear()
            ImportedTables.Clear()
            AllTables.Clear()
            KeyColumns.Clear()
            CombinedKeys.Clear()
            LinkSources.Clear()
            LinkTargets.Clear()
            LinkColumns.Clear()
            ForeignAliases.Clear()

            PendingTableNames.Clear()
            PendingColumnNames.Clear()

            'lấy dữ liệu nguồn
            If Not ImportFile(PathBox.Text) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537035), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537136), FileGridView, Nothing, String.Empty, False)
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537195) & UserBox.Text, FileGridView, Nothing, String.Empty, False)
            ' The UserBox file is loaded against the SourceTables mappings, which also receive
            ' each table's layout in Result. The two empty strings leave the key bounds unused.
            If Not ImportTablesWithLinks(UserBox.Text, SourceTables, AllTables, String.Empty, String.Empty) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536814), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            ElapsedText = GetElapsedText()
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536471) & ElapsedText, FileGridView, Nothing, String.Empty, False)
            ' The ending of the PasswordBox path chooses the XML loader or the database loader.
            ' Only the XML loader can add Nothing entries.
            If PasswordBox.Text.EndsWith(CallerVerifier.GetString2(-1144010948)) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536574) & PasswordBox.Text, FileGridView, Nothing, String.Empty, False)
                If Not LoadXmlTables(PasswordBox.Text, SchemaTables, ImportedTables) Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536701), FileGridView, Nothing, String.Empty, False)
                    Return False
                End If
            Else
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536290) & PasswordBox.Text, FileGridView, Nothing, String.Empty, False)
                If Not ImportTablesWithLinks(PasswordBox.Text, SchemaTables, ImportedTables, String.Empty, String.Empty) Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536443), FileGridView, Nothing, String.Empty, False)
                    Return False
                End If
            End If
            ElapsedText = GetElapsedText()
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536471) & ElapsedText, FileGridView, Nothing, String.Empty, False)
            ' The progress maximum is the count of ImportedTables, so each PerformStep below moves
            ' it by one table.
            LoadProgress.Properties.Maximum = ImportedTables.Count
            LoadProgress.EditValue = 0
            Dim failedCount As Integer = 0
            For tableIndex As Integer = 0 To ImportedTables.Count - 1
                LoadProgress.PerformStep()
                LoadProgress.Update()
                StatusLabel.Text = (tableIndex + 1).ToString & CallerVerifier.GetString2(-1143096456) & ImportedTables.Count.ToString & CallerVerifier.GetString2(-1142532811) & ImportedTables(tableIndex).TableName

                ' AllTables is indexed with the same position. If it holds fewer tables, this
                ' throws, and the Catch below shows the message as a timed alert.
                If Not ValidateTableSchemas(ImportedTables(tableIndex), AllTables(tableIndex), tableIndex) Then
                    failedCount = failedCount + 1
                End If
                ' DoEvents keeps the form painting during a long loop. The handler has disabled
                ' the bar item, so the run cannot be started again meanwhile.
                Application.DoEvents()
            Next
            ' The success row is logged only when no table failed, but the closing alert below is
            ' shown either way.
            If failedCount = 0 Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532382), FileGridView, Nothing, String.Empty, False)
            End If
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142532455), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Return False
    End Function

    'Lọc khác biệt
    Private Function RunComparisonWithReport() As Boolean
        ' Unlike RunComparison, this always loads the PasswordBox file as a database and compares
        ' through ComparePair. The differences it collects are shown in a report grid.
        Try
            If Not ValidateInputs() Then
                Return False
            End If

            SchemaTables.Clear()
            SourceTables.Clear()
            ImportedTables.Clear()
            AllTables.Clear()
            KeyColumns.Clear()
            CombinedKeys.Clear()
            LinkSources.Clear()
            LinkTargets.Clear()
            LinkColumns.Clear()
            ForeignAliases.Clear()

            PendingTableNames.Clear()
            PendingColumnNames.Clear()

            'lấy dữ liệu nguồn
            If Not ImportFile(PathBox.Text) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537035), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537136), FileGridView, Nothing, String.Empty, False)
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537195) & UserBox.Text, FileGridView, Nothing, String.Empty, False)
            If Not ImportTablesWithLinks(UserBox.Text, SourceTables, AllTables, String.Empty, String.Empty) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536814), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            ElapsedText = GetElapsedText()
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536471) & ElapsedText, FileGridView, Nothing, String.Empty, False)
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536290) & PasswordBox.Text, FileGridView, Nothing, String.Empty, False)
            ' There is no XML branch here, so an XML file in PasswordBox goes to the database
            ' loader.
            If Not ImportTablesWithLinks(PasswordBox.Text, SchemaTables, ImportedTables, String.Empty, String.Empty) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536443), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            ElapsedText = GetElapsedText()
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142536471) & ElapsedText, FileGridView, Nothing, String.Empty, False)

            Dim tableIndex As Integer
            Dim reportTable As DataTable
            Dim reportRow As DataRow
            Dim rowIndex As Integer

            ' Collects the text of each difference found across all tables. CompareColumns adds a
            ' text only if it is not already in the list.
            Dim differences As New List(Of String)
            LoadProgress.Properties.Maximum = ImportedTables.Count
            LoadProgress.EditValue = 0
            Dim failedCount As Integer = 0
            Dim viewer As GridViewerForm
            For tableIndex = 0 To ImportedTables.Count - 1

                LoadProgress.PerformStep()
                LoadProgress.Update()
                StatusLabel.Text = (tableIndex + 1).ToString & CallerVerifier.GetString2(-1143096456) & ImportedTables.Count.ToString & CallerVerifier.GetString2(-1142532811) & ImportedTables(tableIndex).TableName

                If Not ComparePair(ImportedTables(tableIndex), AllTables(tableIndex), tableIndex, differences) Then
                    failedCount = failedCount + 1
                End If
                Application.DoEvents()
            Next
            ' The success row depends on whether any difference text was collected, not on
            ' failedCount.
            If differences.Count = 0 Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532382), FileGridView, Nothing, String.Empty, False)
            Else

                ' The report has three columns: a flag set to True on every row, the difference
                ' text, and a column left empty.
                reportTable = New DataTable
                reportTable.TableName = CallerVerifier.GetString2(-1144494740)
                DataAccess.AddBoolColumn(reportTable, CallerVerifier.GetString2(-1144258481), False, -1, False)
                DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1142524108), True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1142524135), True, 0, String.Empty, String.Empty, -1)

                For rowIndex = 0 To differences.Count - 1
                    reportRow = reportTable.NewRow
                    reportRow(CallerVerifier.GetString2(-1144258481)) = True
                    reportRow(CallerVerifier.GetString2(-1142524108)) = differences(rowIndex)
                    reportRow(CallerVerifier.GetString2(-1142524135)) = String.Empty
                    reportTable.Rows.Add(reportRow)
                Next

                Try

                    ' A new viewer is created only when ActivateOwnedForm returns False for that
                    ' form name.
                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142532540)) = False Then
                        ' The viewer receives the report table and the UserBox path, and is added
                        ' as an owned form so it stays tied to this form.
                        viewer = New GridViewerForm(reportTable, CallerVerifier.GetString2(-1142532575), 500, 500, String.Empty, True, True, True, UserBox.Text)
                        AddOwnedForm(viewer)
                        viewer.Show()
                    End If
                Catch

                End Try
            End If

            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142532455), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Compares one pair of tables by their columns and logs, in one row, the names that
    ''' CompareColumns put in missingColumns. A Nothing table on either side is logged and the pair
    ''' is skipped.
    ''' </summary>
    Private Function ComparePair(sourceTable As DataTable, targetTable As DataTable, tableIndex As Integer, ByRef differences As List(Of String)) As Boolean
        Try
            Dim missingText As String
            If sourceTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535626) & CallerVerifier.GetString2(-1142535191), FileGridView, Nothing, String.Empty, False)
                Return False
            End If
            If targetTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535268) & CallerVerifier.GetString2(-1142535191), FileGridView, Nothing, String.Empty, False)
                Return False
            End If

            Dim missingColumns = New List(Of String)

            ' Both lists are filled in place, and differences accumulates across every table of
            ' the run.
            CompareColumns(sourceTable, targetTable, tableIndex, missingColumns, differences)
            If missingColumns.Count > 0 Then
                ' All missing names of this table are joined into one text, so the table produces
                ' a single log row.
                missingText = TextUtil.JoinList(missingColumns, CallerVerifier.GetString2(-1144126082))

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535349) & targetTable.TableName & CallerVerifier.GetString2(-1142535392) & missingText, FileGridView, Nothing, String.Empty, False)

            End If

        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return False

        End Try
    End Function

    'Lấy vị trí của trường trong bảng nguồn và đích
    Private Sub CompareColumns(sourceTable As DataTable, targetTable As DataTable, tableIndex As Integer, ByRef missingColumns As List(Of String), ByRef differences As List(Of String))
        Try
            Dim sourceColumn As DataColumn

            Dim schemaBuffers As ProcessingState.ColumnBuffers
            Dim schemaIndex As Integer

            Dim targetColumn As DataColumn
            Dim sourceBuffers As ProcessingState.ColumnBuffers
            Dim sourceIndex As Integer

            ' Both layouts were read before the link columns were added. The names carrying
            ' IgnoredColumnMarker are exactly the link columns that the layouts do not list.
            schemaBuffers = SchemaTables(tableIndex).Result
            sourceBuffers = SourceTables(tableIndex).Result
            For Each sourceColumn In sourceTable.Columns
                ' A column whose name contains IgnoredColumnMarker is skipped on the source side.
                ' On the target side it is skipped as well and never counts as a match for the
                ' current source column.
                If sourceColumn.ColumnName.Contains(IgnoredColumnMarker) Then
                    Continue For
                End If
                ' A source column absent from its own layout is logged and ends the method, so the
                ' rest of this table's columns go unchecked.
                schemaIndex = schemaBuffers.ColumnNames.IndexOf(sourceColumn.ColumnName)
                If schemaIndex = -1 Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142534913) & sourceTable.TableName & CallerVerifier.GetString2(-1142534954) & sourceColumn.ColumnName, FileGridView, Nothing, String.Empty, False)
                    missingColumns.Add(sourceColumn.ColumnName)
                    Return
                End If
                Dim matched As Boolean = False
                For Each targetColumn In targetTable.Columns
                    If targetColumn.ColumnName.Contains(IgnoredColumnMarker) Then
                        Continue For
                    End If
                    ' Every unmarked target column is checked against its layout on each pass over
                    ' the source columns. The first one missing is logged once and ends the
                    ' method.
                    sourceIndex = sourceBuffers.ColumnNames.IndexOf(targetColumn.ColumnName)
                    If sourceIndex = -1 Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142535349) & targetTable.TableName & CallerVerifier.GetString2(-1142534954) & targetColumn.ColumnName, FileGridView, Nothing, String.Empty, False)
                        missingColumns.Add(targetColumn.ColumnName)
                        Return
                    End If
                    ' On a name match, sourceIndex already points at that same name in the target
                    ' layout. The size, precision and scale checks use it together with
                    ' schemaIndex.
                    If sourceColumn.ColumnName = targetColumn.ColumnName Then
                        matched = True
                        If sourceColumn.DataType.Name <> targetColumn.DataType.Name Then

                            ' The type, size, precision and scale checks build the same text, so a
                            ' column that differs in both type and length yields only one report
                            ' line.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144472462) & sourceColumn.Table.TableName & CallerVerifier.GetString2(-1142532606) & AppHelper.EnsureWrapped(sourceColumn.ColumnName) & CallerVerifier.GetString2(-1144118488) & DescribeColumnValue(sourceColumn, schemaBuffers, schemaIndex)
                            If Not differences.Contains(DataAccess.ControlTypeName) Then

                                differences.Add(DataAccess.ControlTypeName)
                            End If
                        End If

                        ' MaxLengths holds each column's DataColumn.MaxLength as the tables were
                        ' loaded here.
                        If schemaBuffers.MaxLengths(schemaIndex) <> sourceBuffers.MaxLengths(sourceIndex) Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144472462) & sourceColumn.Table.TableName & CallerVerifier.GetString2(-1142532606) & AppHelper.EnsureWrapped(sourceColumn.ColumnName) & CallerVerifier.GetString2(-1144118488) & DescribeColumnValue(sourceColumn, schemaBuffers, schemaIndex)
                            If Not differences.Contains(DataAccess.ControlTypeName) Then
                                differences.Add(DataAccess.ControlTypeName)
                            End If
                        End If
                        ' ReadColumnLayout stores 0 for every precision and scale, so for tables
                        ' loaded by it this check and the next never find a difference.
                        If schemaBuffers.Precisions(schemaIndex) <> sourceBuffers.Precisions(sourceIndex) Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144472462) & sourceColumn.Table.TableName & CallerVerifier.GetString2(-1142532606) & AppHelper.EnsureWrapped(sourceColumn.ColumnName) & CallerVerifier.GetString2(-1144118488) & DescribeColumnValue(sourceColumn, schemaBuffers, schemaIndex)
                            If Not differences.Contains(DataAccess.ControlTypeName) Then
                                differences.Add(DataAccess.ControlTypeName)
                            End If
                        End If
                        If schemaBuffers.Scales(schemaIndex) <> sourceBuffers.Scales(sourceIndex) Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144472462) & sourceColumn.Table.TableName & CallerVerifier.GetString2(-1142532606) & AppHelper.EnsureWrapped(sourceColumn.ColumnName) & CallerVerifier.GetString2(-1144118488) & DescribeColumnValue(sourceColumn, schemaBuffers, schemaIndex)
                            If Not differences.Contains(DataAccess.ControlTypeName) Then
                                differences.Add(DataAccess.ControlTypeName)
                            End If
                        End If
                        ' Only the first target column with the same name is compared.
                        Exit For
                    End If
                Next
                ' A source column with no same-named unmarked column in the target is recorded as
                ' missing, with its own wording in the difference text.
                If Not matched Then
                    missingColumns.Add(sourceColumn.ColumnName)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144472462) & sourceColumn.Table.TableName & CallerVerifier.GetString2(-1142532587) & AppHelper.EnsureWrapped(sourceColumn.ColumnName) & CallerVerifier.GetString2(-1144118488) & DescribeColumnValue(sourceColumn, schemaBuffers, schemaIndex)
                    If Not differences.Contains(DataAccess.ControlTypeName) Then
                        differences.Add(DataAccess.ControlTypeName)
                    End If
                End If
            Next
        Catch ex As Exception
            ' On an error the lists keep whatever was added before it, and the message is shown as
            ' a timed alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a text describing the column's kind, chosen by comparing its DataType with
    ''' Type.GetType of each named type. Only two branches use the layout values: one shows a length
    ''' and one shows precision and scale.
    ''' </summary>
    Private Function DescribeColumnValue(column As DataColumn, buffers As ProcessingState.ColumnBuffers, index As Integer) As String
        Try
            ' Type.GetType returns Nothing for a name it cannot resolve, and such a branch then
            ' never matches any column.
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                ' The stored length is compared with exactly 536870910. Any other length is
                ' written into the text.
                If buffers.MaxLengths(index) = 536870910 Then
                    Return CallerVerifier.GetString2(-1142532102)
                End If
                Return CallerVerifier.GetString2(-1142532105) & buffers.MaxLengths(index) & CallerVerifier.GetString2(-1144100262)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return CallerVerifier.GetString2(-1142532157)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return CallerVerifier.GetString2(-1142532129)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144461070)) Then
                Return CallerVerifier.GetString2(-1142532139)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                ' The precision and scale come from the layout, which ReadColumnLayout fills with
                ' 0.
                Return CallerVerifier.GetString2(-1142532190) & buffers.Precisions(index) & CallerVerifier.GetString2(-1144066343) & buffers.Scales(index) & CallerVerifier.GetString2(-1144100262)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return CallerVerifier.GetString2(-1142532173)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                Return CallerVerifier.GetString2(-1142532216)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return CallerVerifier.GetString2(-1142533211)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                Return CallerVerifier.GetString2(-1142532220)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return CallerVerifier.GetString2(-1142532203)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return CallerVerifier.GetString2(-1142532102)
            Else
                Return CallerVerifier.GetString2(-1142532173)
            End If

        Catch
            ' Any error, such as an index beyond the layout lists, gives an empty description
            ' rather than stopping the comparison.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Hides only LoadProgress. WaitPanel keeps its current visibility.
    ''' </summary>
    Private Sub HideWaitPanel(sender As Object, e As EventArgs)
        LoadProgress.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the result viewer, owned by this form, only when PasswordBox holds a non-blank path to
    ''' an existing file. Otherwise it logs why and returns.
    ''' </summary>
    Private Sub OpenResultViewer(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If PasswordBox.Text.Trim.Length = 0 Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537705), FileGridView, Nothing, String.Empty, False)
                Return
            End If
            If Not File.Exists(PasswordBox.Text) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537397) & PasswordBox.Text, FileGridView, Nothing, String.Empty, False)
                Return
            End If
            ' Any error while creating or showing the viewer is ignored.
            AppHost.AppHost.CreateViewerForm().Show(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Starts the reported comparison. StartTime is set first, the wait panel and progress are
    ''' shown, and the bar item stays disabled until the Finally.
    ''' </summary>
    Private Sub OnReportCompareClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ConnectBarItem.ItemClick
        StartTime = Now
        WaitPanel.Visible = True
        LoadProgress.Visible = True
        Try
            GridHelper.BindNoteColumn(FileGrid, FileGridView, False)

            ConnectBarItem.Enabled = False

            ' IncludeAll and ResultGridView are set before the run starts, so the run sees the
            ' current checkbox state and logs into FileGridView.
            IncludeAll = IncludeAllCheck.Checked
            ResultGridView = FileGridView

            ' The returned value is not used. The Finally restores the panels and the button even
            ' when the run throws.
            RunComparisonWithReport()
        Catch ex As Exception

        Finally
            WaitPanel.Visible = False
            LoadProgress.Visible = False
            ConnectBarItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as OnReportCompareClick, but it runs the plain check through RunComparison and
    ''' disables its own bar item instead.
    ''' </summary>
    Private Sub OnCompareClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearPasswordBarItem.ItemClick
        StartTime = Now

        Try
            WaitPanel.Visible = True
            LoadProgress.Visible = True
            GridHelper.BindNoteColumn(FileGrid, FileGridView, False)

            ClearPasswordBarItem.Enabled = False

            IncludeAll = IncludeAllCheck.Checked
            ResultGridView = FileGridView

            RunComparison()
        Catch ex As Exception

        Finally
            WaitPanel.Visible = False
            LoadProgress.Visible = False
            ClearPasswordBarItem.Enabled = True
        End Try
    End Sub

    Private Sub OnExportClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The encoding is looked up by name. An unknown name throws, and the message is shown
            ' in the Catch.
            Dim fileEncoding As Encoding = Encoding.GetEncoding(CallerVerifier.GetString2(-1144504645))

            Dim exportPath As String = Nothing
            exportPath = CallerVerifier.GetString2(-1142532256)
            ' FileMode.Create replaces any existing file at that path.
            Dim exportStream As New FileStream(exportPath, FileMode.Create)
            Dim writer As New StreamWriter(exportStream, fileEncoding)
            Dim rowIndex As Integer
            LoadProgress.Properties.Step = 1
            LoadProgress.Properties.PercentView = True
            LoadProgress.Properties.Maximum = FileGridView.DataRowCount
            LoadProgress.EditValue = 0
            ' Writes one line per data row of FileGridView, holding the value of a single named
            ' column.
            For rowIndex = 0 To FileGridView.DataRowCount - 1
                LoadProgress.PerformStep()
                LoadProgress.Update()
                StatusLabel.Text = (rowIndex + 1).ToString & CallerVerifier.GetString2(-1143096456) & LoadProgress.Properties.Maximum.ToString
                writer.WriteLine(FileGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144063398)))
                Application.DoEvents()
            Next
            writer.Flush()
            ' Both the writer and the stream are flushed before the stream is closed, so every
            ' line is written to disk before the file is opened.
            exportStream.Flush()

            exportStream.Close()


            ' With a file path, Process.Start opens the file in whatever program is associated
            ' with it.
            Process.Start(exportPath)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
