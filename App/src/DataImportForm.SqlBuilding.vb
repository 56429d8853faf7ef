' Turns imported DataRows into SQL text for the synchronization. BuildInsertSql and BuildUpdateSql
' walk a row's columns and skip the mapping's id column, marker-named columns and excluded
' columns. They append per-column fragments built by FormatSqlValue or FormatSqlAssignment.
' Columns listed in a mapping's Batches are relations: they are written as a parent id found
' through FindMatchingRowIndex, and in updates RowsMatch decides whether the relation changed. The
' builders, RowsMatch and the lookups all write the form fields LeftValueValid and
' RightValueValid, so each call overwrites the flags the previous one left. The lookup helpers
' resolve a link expression, split by SplitBetweenMarkers, to an id in another loaded table.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports System.Web

Partial Public NotInheritable Class DataImportForm
    Inherits XtraForm

#Region "Sync"


    ''' <summary>
    ''' Builds one insert statement from sourceRow in two passes over the same columns with the same
    ''' filters, first the names and then the values, so both lists keep the same order and length.
    ''' An empty return means failure: either a relation with no parent id or an exception.
    ''' SyncTableRows then logs it and stops the table.
    ''' </summary>
    Private Function BuildInsertSql(ByVal mappingIndex As Integer, ByRef sourceRow As DataRow, ByRef sourceTable As DataTable, ByRef targetTable As DataTable)
        Dim sql As String
        Dim mapping As ColumnMapping
        Dim relationIndex As Integer
        mapping = SourceTables(mappingIndex) 'selectat
        Dim tableName As String
        tableName = mapping.JobId

        AppHelper.RemoveWrapper(mapping.JobId)

        sql = String.Empty
        Dim column As DataColumn
        column = Nothing
        Dim columnIndex As Integer
        Dim relation As ColumnGroup
        relation = Nothing
        Try
            ' The statement opens with fixed text around the table name exactly as stored in
            ' JobId, wrapper included.
            sql = CallerVerifier.GetString2(-1144506856) + tableName + CallerVerifier.GetString2(-1144066716)

            For columnIndex = 0 To sourceRow.Table.Columns.Count - 1
                column = sourceRow.Table.Columns(columnIndex)
                ' VB evaluates And before Or. A column passes when it is not the id column named
                ' by TargetName (compared case-insensitively) and has no IgnoredColumnMarker in
                ' its name. It also passes whenever the mapping is not active, in which case every
                ' column, the id included, is listed.
                If column.ColumnName.ToUpper <> mapping.TargetName.ToUpper And Not column.ColumnName.Contains(IgnoredColumnMarker) Or Not mapping.IsActive Then
                    ' Or does not short-circuit, so Contains runs even when ExcludedColumns is
                    ' empty. A listed column is left out of both passes.
                    If mapping.ExcludedColumns.Length = 0 Or Not mapping.ExcludedColumns.Contains(column.ColumnName) Then
                        sql += AppHelper.EnsureWrapped(column.ColumnName) + CallerVerifier.GetString2(-1144066343)
                    End If
                End If
            Next columnIndex
            ' Remove drops the trailing character left by the separator appended after the last
            ' column name.
            sql = sql.Remove((sql.Length - 1), 1)
            sql += CallerVerifier.GetString2(-1144495455)
            For valueIndex As Integer = 0 To sourceRow.Table.Columns.Count - 1
                column = sourceRow.Table.Columns(valueIndex)
                ' This filter must stay identical to the one in the name pass, or the values would
                ' no longer line up with the column names.
                If column.ColumnName.ToUpper <> mapping.TargetName.ToUpper And Not column.ColumnName.Contains(IgnoredColumnMarker) Or Not mapping.IsActive Then
                    If mapping.ExcludedColumns.Length = 0 Or Not mapping.ExcludedColumns.Contains(column.ColumnName) Then
                        ' An empty value becomes a fixed literal instead of going through
                        ' FormatSqlValue. The literal depends on the column name, the short type
                        ' name from DataType.Name and AllowDBNull. A non-nullable column whose
                        ' type name is one of the seven listed gets its own literal, and every
                        ' other case falls to the last branch.
                        If AppHelper.IsNullOrEmptyValue(sourceRow.Item(column.ColumnName)) Then
                            If column.ColumnName = CallerVerifier.GetString2(-1144104207) And column.DataType.Name = CallerVerifier.GetString2(-1144132090) Then
                                sql += CallerVerifier.GetString2(-1144506535)
                            ElseIf column.DataType.Name = CallerVerifier.GetString2(-1144132090) And column.AllowDBNull Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            ElseIf column.DataType.Name = CallerVerifier.GetString2(-1144132090) And Not column.AllowDBNull Then
                                sql += CallerVerifier.GetString2(-1144506535)
                            ElseIf (column.DataType.Name = CallerVerifier.GetString2(-1142533137) Or column.DataType.Name = CallerVerifier.GetString2(-1142533127) Or column.DataType.Name = CallerVerifier.GetString2(-1142533130) Or column.DataType.Name = CallerVerifier.GetString2(-1142533182) Or column.DataType.Name = CallerVerifier.GetString2(-1142533154) Or column.DataType.Name = CallerVerifier.GetString2(-1142533206) Or column.DataType.Name = CallerVerifier.GetString2(-1142533211)) And Not column.AllowDBNull Then
                                sql += CallerVerifier.GetString2(-1144506462)
                            Else
                                sql += CallerVerifier.GetString2(-1144506517)
                            End If
                        Else
                            'ACTUALIZAM RELATIILE IMBRICATE RECURSIV
                            Dim relationPosition As Integer
                            relationPosition = -1
                            ' The loop never exits early, so if two groups share the column's Key
                            ' the later one is used. A position of -1 means the column is a plain
                            ' value.
                            For relationIndex = 0 To mapping.Batches.Count - 1
                                If column.ColumnName = mapping.Batches(relationIndex).Key Then
                                    relationPosition = relationIndex
                                End If
                            Next relationIndex
                            If relationPosition = -1 Then
                                'VALOAREA IN COLOANA RESPECTIVA
                                sql += FormatSqlValue(sourceRow, column)
                            Else
                                'ACTUALIZAM RELATIA RESPECTIVA RECURSIV
                                relation = mapping.Batches.Item(relationPosition)
                                Dim parentId As Integer

                                parentId = FindMatchingRowIndex(relation, sourceRow, AllTables)
                                ' Without a matching parent the row cannot be inserted. The value
                                ' is logged, and the empty return makes SyncTableRows fail the
                                ' table, which rolls back the transaction in RunSynchronization.
                                If parentId = -1 Then
                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533200) + tableName + CallerVerifier.GetString2(-1142533281) + column.ColumnName + CallerVerifier.GetString2(-1142533318) & sourceRow.Item(column.ColumnName) & CallerVerifier.GetString2(-1142533375), FileGridView, Nothing, String.Empty, False)
                                    Return String.Empty
                                Else
                                    ' The parent id goes in as a bare number plus the separator,
                                    ' not through FormatSqlValue's typed formatting.
                                    sql += parentId & CallerVerifier.GetString2(-1144066343)
                                End If
                            End If
                        End If
                    End If
                End If
            Next valueIndex
            ' Trims the separator after the last value before the closing text is appended.
            sql = sql.Remove((sql.Length - 1), 1)

            sql += CallerVerifier.GetString2(-1144253922)

            Return sql
        Catch ex As Exception
            ' The log names the table, the column being processed when the error occurred and the
            ' SQL built so far. The alert stays up for 10000 ms.
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532890) + tableName + CallerVerifier.GetString2(-1144118488) + column.ColumnName + CallerVerifier.GetString2(-1144108132) + sql, FileGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142532890) + tableName + CallerVerifier.GetString2(-1144118488) + column.ColumnName, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds an update statement that holds only the columns that differ between sourceRow and
    ''' existingRow, keyed on existingRow's id. It returns an empty string when nothing changed.
    ''' From the Catch it returns a distinct fixed string, which SyncTableRows compares against to
    ''' tell an error apart from no change.
    ''' </summary>
    Private Function BuildUpdateSql(ByVal mappingIndex As Integer, ByVal sourceRow As DataRow, ByRef existingRow As DataRow, ByRef sourceTable As DataTable, ByRef targetTable As DataTable)
        Dim column As DataColumn
        Dim sql As String
        Dim mapping As ColumnMapping
        mapping = SourceTables(mappingIndex) 'selectat
        Dim tableName As String
        tableName = mapping.JobId

        AppHelper.RemoveWrapper(mapping.JobId)


        sql = String.Empty
        Dim changeCount As Integer
        changeCount = 0
        column = Nothing
        Dim columnIndex As Integer
        Dim relationPosition As Integer
        Dim parentId As Integer
        Dim relation As ColumnGroup
        relation = Nothing
        Try
            ' Opens with fixed text around the table name as stored in JobId, the same way as the
            ' insert builder.
            sql = CallerVerifier.GetString2(-1144251236) + tableName + CallerVerifier.GetString2(-1144251282)

            For columnIndex = 0 To sourceRow.Table.Columns.Count - 1
                column = sourceRow.Table.Columns(columnIndex)
                If column.ColumnName.ToUpper <> mapping.TargetName.ToUpper And Not column.ColumnName.Contains(IgnoredColumnMarker) Or Not mapping.IsActive Then
                    If mapping.ExcludedColumns.Length = 0 Or Not mapping.ExcludedColumns.Contains(column.ColumnName) Then
                        ' Both flags are True when the value is null or empty. They are rewritten
                        ' for every column and only read within this iteration.
                        LeftValueValid = AppHelper.IsNullOrEmptyValue(sourceRow.Item(column.ColumnName))
                        RightValueValid = AppHelper.IsNullOrEmptyValue(existingRow.Item(column.ColumnName))
                        ' The source value was emptied while the stored one is not. The column is
                        ' set to a fixed literal chosen by type name and AllowDBNull, as in the
                        ' insert builder.
                        If LeftValueValid And Not RightValueValid Then
                            If column.DataType.Name = CallerVerifier.GetString2(-1144132090) Then
                                sql += AppHelper.EnsureWrapped(column.ColumnName) & CallerVerifier.GetString2(-1142533017)
                            ElseIf (column.DataType.Name = CallerVerifier.GetString2(-1142533137) Or column.DataType.Name = CallerVerifier.GetString2(-1142533127) Or column.DataType.Name = CallerVerifier.GetString2(-1142533130) Or column.DataType.Name = CallerVerifier.GetString2(-1142533182) Or column.DataType.Name = CallerVerifier.GetString2(-1142533154) Or column.DataType.Name = CallerVerifier.GetString2(-1142533206) Or column.DataType.Name = CallerVerifier.GetString2(-1142533211)) And Not column.AllowDBNull Then
                                sql += AppHelper.EnsureWrapped(column.ColumnName) & CallerVerifier.GetString2(-1142533005)
                            Else
                                sql += AppHelper.EnsureWrapped(column.ColumnName) & CallerVerifier.GetString2(-1142533041)
                            End If
                            changeCount += 1
                        ElseIf LeftValueValid And RightValueValid Then
                            'schimbare null cu null -> nu facem nici un update
                        Else
                            ' Reached when the source has a value. Relations are found in Batches
                            ' the same way as for inserts, with the last match winning.
                            relationPosition = -1
                            For relationIndex As Integer = 0 To mapping.Batches.Count - 1
                                If column.ColumnName = mapping.Batches(relationIndex).Key Then
                                    relationPosition = relationIndex
                                End If
                            Next relationIndex

                            ' For a plain column, the assignment is written at once when the
                            ' stored value is empty. Otherwise it is written only when the
                            ' late-bound <> finds the two Object values different, after VB's
                            ' usual conversions.
                            If relationPosition = -1 Then
                                'coloana nu e relatie
                                If RightValueValid Then
                                    sql += FormatSqlAssignment(sourceRow, column)
                                    changeCount += 1
                                Else
                                    'coloana existenta si modificata
                                    If sourceRow.Item(column.ColumnName) <> existingRow.Item(column.ColumnName) Then
                                        sql += FormatSqlAssignment(sourceRow, column)
                                        changeCount += 1
                                    End If
                                End If
                            Else
                                'coloana relatie UPDATE RECURSIV
                                relation = mapping.Batches.Item(relationPosition)
                                ' For a relation, RowsMatch compares the group's Added columns
                                ' between the two rows. Only when they differ is a parent id
                                ' looked up and assigned, so an unchanged relation adds nothing to
                                ' changeCount.
                                If Not RowsMatch(sourceRow, existingRow, relation.Added, AllTables) Then

                                    parentId = FindMatchingRowIndex(relation, sourceRow, AllTables)
                                    If parentId = -1 Then
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533200) + tableName + CallerVerifier.GetString2(-1142533281) + column.ColumnName + CallerVerifier.GetString2(-1142533318) & sourceRow.Item(column.ColumnName) & CallerVerifier.GetString2(-1142533375), FileGridView, Nothing, String.Empty, False)
                                        Return String.Empty
                                    End If

                                    sql += AppHelper.EnsureWrapped(column.ColumnName) & CallerVerifier.GetString2(-1144252835) & parentId & CallerVerifier.GetString2(-1144066343)
                                    changeCount += 1
                                End If
                            End If

                        End If
                    End If
                End If
            Next columnIndex
            ' A zero count means every compared column was equal or empty on both sides, and
            ' SyncTableRows then runs no statement for this row.
            If changeCount = 0 Then
                'Informatia trimisa coincide cu cea stocata, nu e nevoie de modificarea ei
                Return String.Empty
            End If
            sql = sql.Remove((sql.Length - 1), 1)
            ' The closing part keys the statement on the id column named by TargetName and on the
            ' value existingRow holds there, so the target row must already carry its id.
            sql += CallerVerifier.GetString2(-1144252861) & AppHelper.EnsureWrapped(mapping.TargetName) & CallerVerifier.GetString2(-1144252835) & existingRow.Item(mapping.TargetName) & CallerVerifier.GetString2(-1144028248)
            Return sql
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533032) + tableName + CallerVerifier.GetString2(-1144118488) + column.ColumnName + CallerVerifier.GetString2(-1144108132) + sql, FileGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142533032) + tableName + CallerVerifier.GetString2(-1144118488) + column.ColumnName, 10000)
            ' SyncTableRows checks for this fixed string, not for an empty one, to abort the table
            ' after an exception.
            Return CallerVerifier.GetString2(-1144026065)
        End Try
    End Function


    ''' <summary>
    ''' The id column of a mapped table: the TargetName its mapping line names (the column inserts
    ''' leave out and updates key on), wrapped for SQL when wrapped is set; empty for a table no
    ''' mapping names.
    ''' </summary>
    Private Function GetTableAlias(ByVal tableName As String, ByVal wrapped As Boolean) As String
        For Each mapping As ColumnMapping In SourceTables
            ' Both names are compared with the wrapper removed, so wrapped and unwrapped spellings
            ' match. The first matching mapping wins.
            If AppHelper.RemoveWrapper(mapping.JobId) = AppHelper.RemoveWrapper(tableName) Then
                If wrapped Then Return AppHelper.EnsureWrapped(mapping.TargetName)
                Return mapping.TargetName
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' Linear search on TableName with an exact = comparison. The lookups pass an EnsureWrapped
    ''' name, so tables must carry that wrapped form to be found. Returns Nothing when no table
    ''' matches or on any exception.
    ''' </summary>
    Public Function FindTable(ByVal tableName As String, ByVal tables As List(Of DataTable)) As DataTable
        Try
            For tableIndex As Integer = 0 To tables.Count - 1
                If tables(tableIndex).TableName = tableName Then
                    Return tables(tableIndex)
                End If
            Next tableIndex
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' True when every key column holds equal values in both rows. Two empty values count as equal,
    ''' and an empty value on one side fails at once. Example with keys A and B: A empty on both
    ''' sides and B = 5 on both gives matchCount 2 = 2, so True. B = 5 against 6 returns False at B.
    ''' An empty key list gives 0 = 0, so True.
    ''' </summary>
    Public Function RowsMatch(ByVal firstRow As DataRow, ByVal secondRow As DataRow, ByVal keyColumns As List(Of String), ByVal tables As List(Of DataTable)) As Boolean
        '2 randuri
        Try
            Dim keyColumn As String
            keyColumn = String.Empty
            Dim matchCount As Integer
            matchCount = 0
            For keyIndex As Integer = 0 To keyColumns.Count - 1
                keyColumn = keyColumns.Item(keyIndex)
                LeftValueValid = AppHelper.IsNullOrEmptyValue(firstRow.Item(keyColumn))
                RightValueValid = AppHelper.IsNullOrEmptyValue(secondRow.Item(keyColumn))

                If LeftValueValid And RightValueValid Then
                    matchCount += 1 'amandoua null
                ElseIf LeftValueValid Xor RightValueValid Then
                    Return False
                Else
                    ' Equality uses late-bound = on the two Object values.
                    If firstRow.Item(keyColumn) = secondRow.Item(keyColumn) Then
                        matchCount += 1 'egal
                    Else
                        Return False 'diferit
                    End If
                End If
            Next keyIndex
            If matchCount = keyColumns.Count Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Errors, such as a key column missing from either row, are logged and count as no
            ' match.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves a link expression to the id of a row in another loaded table. SplitBetweenMarkers
    ''' puts the text between AssignmentOperator and IgnoredColumnMarker into tableName and the text
    ''' after the marker into keyColumn. For an expression col, AssignmentOperator, T,
    ''' IgnoredColumnMarker, K, table T is searched by its column K.
    ''' </summary>
    Public Function LookupParentId(ByVal row As DataRow, ByVal linkExpression As String, ByVal tables As List(Of DataTable)) As Integer
        'functia de select

        Try
            Dim tableName As String
            Dim keyColumn, sourceColumn As String
            Dim parentTable As DataTable
            tableName = String.Empty
            keyColumn = String.Empty
            sourceColumn = String.Empty
            sourceColumn = String.Empty
            SplitBetweenMarkers(linkExpression, tableName, keyColumn, sourceColumn, False)

            If tableName = String.Empty Then Return -1
            ' The row's own value is read from the column whose name is the whole expression, not
            ' from the parsed start part.
            sourceColumn = linkExpression

            ' A table missing from the list is logged, and the lookup gives -1.
            parentTable = FindTable(AppHelper.EnsureWrapped(tableName), tables)
            If parentTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533780) + tableName + CallerVerifier.GetString2(-1142533483), FileGridView, Nothing, String.Empty, False)
                Return -1
            End If

            For Each candidate As DataRow In parentTable.Rows
                LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate.Item(keyColumn))
                RightValueValid = AppHelper.IsNullOrEmptyValue(row.Item(sourceColumn))
                ' Candidates where exactly one side is empty are skipped. If both are empty, the
                ' first such candidate matches; otherwise the first candidate with an equal key
                ' value matches.
                If LeftValueValid Xor RightValueValid Then Continue For
                If LeftValueValid And RightValueValid Then
                    ' The id is read from the candidate table's id column named by GetTableAlias
                    ' and cast to Integer. A non-numeric id throws into the Catch, which alerts,
                    ' logs and returns -1.
                    Return CType(candidate.Item(GetTableAlias(candidate.Table.TableName, False)), Integer)
                End If
                If candidate.Item(keyColumn) = row.Item(sourceColumn) Then
                    Return CType(candidate.Item(GetTableAlias(candidate.Table.TableName, False)), Integer)
                End If
            Next

            ' -1 is the not-found result, the same value the error paths return.
            Return -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Follows the same steps as LookupParentId: split the expression, find the wrapped table, then
    ''' return the id of the first candidate whose key matches the row's value under the same
    ''' empty-value rules, or -1.
    ''' </summary>
    Public Function LookupReferenceId(ByVal row As DataRow, ByVal linkExpression As String, ByVal tables As List(Of DataTable)) As Integer
        'functia de cautare
        Try
            Dim tableName As String
            Dim keyColumn, sourceColumn As String
            Dim parentTable As DataTable
            tableName = String.Empty
            keyColumn = String.Empty
            sourceColumn = String.Empty
            sourceColumn = String.Empty
            SplitBetweenMarkers(linkExpression, tableName, keyColumn, sourceColumn, False)

            If tableName = String.Empty Then Return -1
            sourceColumn = linkExpression

            parentTable = FindTable(AppHelper.EnsureWrapped(tableName), tables)
            If parentTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142533780) + tableName + CallerVerifier.GetString2(-1142533483), FileGridView, Nothing, String.Empty, False)
                Return -1
            End If

            For Each candidate As DataRow In parentTable.Rows
                LeftValueValid = AppHelper.IsNullOrEmptyValue(candidate.Item(keyColumn))
                RightValueValid = AppHelper.IsNullOrEmptyValue(row.Item(sourceColumn))
                ' A candidate is skipped when exactly one of the two values is empty.
                If LeftValueValid Xor RightValueValid Then Continue For
                If LeftValueValid And RightValueValid Then
                    Return CType(candidate.Item(GetTableAlias(candidate.Table.TableName, False)), Integer)
                End If
                If candidate.Item(keyColumn) = row.Item(sourceColumn) Then
                    Return CType(candidate.Item(GetTableAlias(candidate.Table.TableName, False)), Integer)
                End If
            Next

            Return -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, FileGridView, Nothing, String.Empty, False)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Splits text at the first occurrence of delimiter after all spaces are removed. rightPart
    ''' starts one character past the match, so the delimiter must be a single character to be left
    ''' out entirely. For example, "a b:c" with ":" gives "ab" and "c".
    ''' </summary>
    Public Sub SplitOnDelimiter(ByVal text As String, ByRef leftPart As String, ByRef rightPart As String, ByVal delimiter As String)

        ' Exceptions are swallowed, leaving the ByRef outputs as they were.
        Try
            text = AppHelper.RemoveAllSpaces(text)
            Dim position As Integer
            position = text.IndexOf(delimiter)
            If position > -1 Then
                leftPart = text.Substring(0, position)
                rightPart = text.Substring(position + 1, text.Length - position - 1)
            Else
                ' Without the delimiter, both outputs are cleared and the spaceless text is
                ' logged.
                leftPart = String.Empty
                rightPart = String.Empty
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532641) + text, FileGridView, Nothing, String.Empty, False)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Parses text of the form start, AssignmentOperator, middle, IgnoredColumnMarker, end, after
    ''' removing spaces and every ExcludedSuffix. In the ByRef order, the second argument receives
    ''' the middle, the third the end and the fourth the start; that is how the lookups receive
    ''' table, key and source.
    ''' </summary>
    Public Sub SplitBetweenMarkers(ByVal text As String, ByRef middlePart As String, ByRef endPart As String, ByRef startPart As String, ByVal showErrors As Boolean)

        Try
            text = AppHelper.RemoveAllSpaces(text)
            text = text.Replace(ExcludedSuffix, String.Empty)
            Dim startPosition, endPosition As Integer

            startPosition = text.IndexOf(AssignmentOperator)
            endPosition = text.IndexOf(IgnoredColumnMarker)

            ' Both markers must be present, each taken at its first occurrence. Otherwise all
            ' three parts are cleared, and the text is logged only when showErrors is set. An
            ' exception inside is swallowed and leaves the outputs unchanged.
            If endPosition > -1 And startPosition > -1 Then
                startPart = text.Substring(0, startPosition)
                ' The middle spans the gap from the end of AssignmentOperator to the start of the
                ' marker. For example, with single-character markers at positions 3 and 6, the
                ' start is characters 0 to 2, the middle starts at 4 with length 2, and the end
                ' runs from 7 to the end.
                middlePart = text.Substring(startPosition + AssignmentOperator.Length, endPosition - startPosition - AssignmentOperator.Length)
                endPart = text.Substring(endPosition + IgnoredColumnMarker.Length, text.Length - endPosition - IgnoredColumnMarker.Length)
            Else
                middlePart = String.Empty
                endPart = String.Empty
                startPart = String.Empty
                If showErrors Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532641) + text, FileGridView, Nothing, String.Empty, False)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Renders one row value for the insert value list, choosing a branch by comparing DataType
    ''' with types loaded by name through Type.GetType. Two branches escape quotes with
    ''' AppHelper.EscapeQuotes and wrap the value, and one passes it through
    ''' ReformatDateWithOptionalTime. Two replace every comma with a period, so a value written as
    ''' 3,5 by the current culture is sent as 3.5. The rest use ToString unchanged, followed by the
    ''' same separator BuildInsertSql puts between columns.
    ''' </summary>
    Public Function FormatSqlValue(ByVal row As DataRow, ByVal column As DataColumn) As String

        Try
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                Return CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                ' The value is converted with CType to Boolean and selects one of two fixed
                ' literals.
                Return IIf(CType(row.Item(column.ColumnName), Boolean), CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                Return CallerVerifier.GetString2(-1144074046) + AppHelper.ReformatDateWithOptionalTime(row.Item(column.ColumnName).ToString) + CallerVerifier.GetString2(-1144506512)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return row.Item(column.ColumnName).ToString + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return row.Item(column.ColumnName).ToString + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return row.Item(column.ColumnName).ToString + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return row.Item(column.ColumnName).ToString + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) + CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            Else
                Return row.Item(column.ColumnName).ToString + CallerVerifier.GetString2(-1144066343)
            End If
        Catch
            ' Any conversion error yields an empty fragment for this column.
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Renders a column assignment for the update builder: the wrapped column name, an operator
    ''' string and the value, formatted by the same per-type rules as FormatSqlValue. A change to
    ''' one method's type branches usually needs the same change in the other. The two escaped
    ''' branches and the date branch use their own operator strings.
    ''' </summary>
    Public Function FormatSqlAssignment(ByVal row As DataRow, ByVal column As DataColumn) As String

        Dim wrappedName As String
        Try
            wrappedName = AppHelper.EnsureWrapped(column.ColumnName)
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144074412) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                ' Here the Boolean is tested with a late-bound = True rather than with CType, and
                ' the result picks the same two literals as in FormatSqlValue.
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & IIf(row.Item(column.ColumnName) = True, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                Return wrappedName & CallerVerifier.GetString2(-1142532764) & AppHelper.ReformatDateWithOptionalTime(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144506512)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return wrappedName & CallerVerifier.GetString2(-1144074412) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            Else
                Return wrappedName & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            End If
        Catch
            ' An exception gives an empty fragment, and the column adds nothing to the update.
            Return String.Empty
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Passes PathBox.Text to Process.Start, so the operating system opens the path with whatever
    ''' handles it. Failures are ignored.
    ''' </summary>
    Private Sub OpenLinkClick(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Process.Start(PathBox.Text)
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Exchanges the texts of PasswordBox and UserBox through a temporary variable, then shows an
    ''' alert for 5000 ms. Any error is swallowed.
    ''' </summary>
    Private Sub SwapControlTexts(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim previousText As String
            previousText = PasswordBox.Text
            PasswordBox.Text = UserBox.Text
            UserBox.Text = previousText
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142532750), 5000)
        Catch

        End Try
    End Sub
    Private Sub HandleEmptyClickOne(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub HandleEmptyClickTwo(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


End Class
