' Saves edits made in a DevExpress GridView bound to a DataTable by turning each changed row into
' a text script and running the scripts as one batch. SaveGridChanges scans the view's data rows
' and uses GetRowValuesByFields to read the grid values for each changed row. Modified rows go to
' BuildInsertScript and Added rows go to BuildUpdateScript, or to DataAccess builders when
' DataAccess.IsDirty is set. Each key in deletedKeys adds a delete script. After a successful run,
' AcceptChanges resets the row states that HasModifiedRows and HasPendingChangesOrDeletions read.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridHelper
    ''' <summary>
    ''' Removes every row of table whose value in one fixed column equals rowNo, then makes the
    ''' removal final at once instead of leaving Deleted rows behind. Failures are shown through
    ''' ShowTimedAlert rather than thrown to the caller.
    ''' </summary>
    Public Shared Sub DeleteRowsByKey(ByVal table As DataTable, ByVal rowNo As Integer)
        Try
            ' The first pass only counts matches so the array below can be sized exactly. Rows are
            ' not deleted during this For Each, because deleting an Added row removes it from the
            ' collection being enumerated.
            Dim count As Integer = 0
            For Each row As DataRow In table.Rows
                If row(CallerVerifier.GetString2(-1144312971)) = rowNo Then
                    count += 1
                End If
            Next
            ' With no match, nothing is deleted and AcceptChanges is skipped, so the table's other
            ' pending edits keep their row states.
            If count > 0 Then
                Dim rowsToDelete As DataRow() = New DataRow(count - 1) {}
                Dim position As Integer = 0
                ' The second pass uses the same test as the first, so position ends equal to count
                ' and the array is filled exactly.
                For Each matchRow As DataRow In table.Rows
                    If matchRow(CallerVerifier.GetString2(-1144312971)) = rowNo Then
                        rowsToDelete(position) = matchRow
                        position += 1
                    End If
                Next
                For Each deleteRow As DataRow In rowsToDelete
                    deleteRow.Delete()
                Next
                ' AcceptChanges commits every pending change in the table, not only these
                ' deletions. Any Modified or Added rows also become Unchanged and drop out of what
                ' SaveGridChanges would send.
                table.AcceptChanges()
            End If
        Catch ex As System.Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506830) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the DataRows behind the view's current selection. The rows are gathered first
    ''' because each Delete can shift row handles and the selection. With nothing selected, the
    ''' array has length 0 and no row is touched.
    ''' </summary>
    Public Shared Sub DeleteSelectedRows(ByVal view As GridView)
        Try
            Dim index As Integer
            Dim rows As DataRow() = New DataRow(view.SelectedRowsCount - 1) {}
            For index = 0 To view.SelectedRowsCount - 1
                rows(index) = view.GetDataRow(view.GetSelectedRows()(index))
            Next
            ' BeginSort holds re-sorting and re-grouping until EndSort, so the view updates once
            ' after all deletions. The Finally makes EndSort run even if a Delete throws.
            view.BeginSort()
            Try
                For Each row As DataRow In rows
                    ' No keys are recorded here, so the delete scripts in SaveGridChanges come
                    ' only from the deletedKeys list the caller keeps.
                    row.Delete()
                Next
            Finally
                view.EndSort()
            End Try
        Catch ex As System.Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506867) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the data-row handles beneath groupRowHandle to rowHandles and skips any handle
    ''' already present, so a second call for the same group adds nothing. Nested groups are entered
    ''' only when recursive is True. Example: a group holding two subgroups of three rows each
    ''' yields six handles with True and none with False. A handle that is not a group row adds
    ''' nothing.
    ''' </summary>
    Public Shared Sub CollectLeafRowHandles(ByVal view As GridView, ByVal groupRowHandle As Integer, ByVal rowHandles As List(Of Integer), ByVal recursive As Boolean)
        If view.IsGroupRow(groupRowHandle) = False Then Return
        Dim childIndex As Integer, childHandle As Integer
        Dim childCount As Integer = view.GetChildRowCount(groupRowHandle)
        For childIndex = 0 To childCount - 1
            childHandle = view.GetChildRowHandle(groupRowHandle, childIndex)
            If view.IsGroupRow(childHandle) = True Then
                If recursive = True Then
                    CollectLeafRowHandles(view, childHandle, rowHandles, True)
                End If
            Else
                If rowHandles.Contains(childHandle) = True Then Continue For
                rowHandles.Add(childHandle)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads one row's cells, in fieldNames order, into values. The caller's list is replaced, not
    ''' appended to: DataAccess.CreateBlankStrings supplies fieldNames.Count entries, and only
    ''' non-DBNull cells overwrite their entry. A DBNull cell therefore keeps whatever that call put
    ''' there.
    ''' </summary>
    Public Shared Sub GetRowValuesByFields(ByVal view As GridView, ByVal rowHandle As Integer, ByVal fieldNames As List(Of String), ByRef values As List(Of String))
        values = DataAccess.CreateBlankStrings(fieldNames.Count)
        For index As Integer = 0 To fieldNames.Count - 1
            If view.GetRowCellValue(rowHandle, view.Columns.ColumnByFieldName(fieldNames(index))) Is DBNull.Value = False Then
                values(index) = view.GetRowCellValue(rowHandle, view.Columns.ColumnByFieldName(fieldNames(index)))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the script used for Added rows: a column list followed by a value list, both in the
    ''' order of columnLists.Fields. When DataAccess.IsDirty is set, DataAccess.BuildFilterText does
    ''' the whole job. columnNames must match Fields in length, and Sorts, Widths and values must be
    ''' at least as long. A shorter list throws, and the Catch returns String.Empty.
    ''' </summary>
    Public Shared Function BuildUpdateScript(ByVal view As GridView, ByVal tableName As String, ByVal keyField As String, ByVal columnLists As ProcessingState.ColumnLists, ByVal columnNames As List(Of String), ByVal values As List(Of String), ByVal extraColumns As List(Of String), ByVal extraValues As List(Of String), ByVal includeKey As Boolean) As String
        Try
            If DataAccess.IsDirty Then Return DataAccess.BuildFilterText(view, tableName, keyField, columnLists, columnNames, values, extraColumns, extraValues, includeKey)
            Dim sql As String = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716)
            For i As Integer = 0 To columnLists.Fields.Count - 1
                ' A column is included when it is not the key and its columnNames entry is not
                ' Nothing, or when it is the key and includeKey is True. The value loop applies
                ' the same test, so names and values stay paired by position.
                If ((Not (columnLists.Fields(i) = keyField) And columnNames(i) IsNot Nothing) Or (includeKey = True And columnLists.Fields(i) = keyField)) Then
                    ' A field name that already contains the marker text is written as it stands,
                    ' followed by the plain separator. Any other name gets that marker as a prefix
                    ' plus a different suffix.
                    If columnLists.Fields(i).ToString.Contains(CallerVerifier.GetString2(-1144185877)) = True Then
                        sql += columnLists.Fields(i) & CallerVerifier.GetString2(-1144066343)
                    Else
                        sql += CallerVerifier.GetString2(-1144185877) & columnLists.Fields(i) & CallerVerifier.GetString2(-1144506387)
                    End If
                End If
            Next
            If extraColumns IsNot Nothing Then
                For j As Integer = 0 To extraColumns.Count - 1
                    sql &= extraColumns(j) & CallerVerifier.GetString2(-1144066343)
                Next
            End If
            ' Drops the last character appended, trimming what the final name left behind. This
            ' relies on at least one column or extra column having been written.
            sql = sql.Remove(sql.Length - 1, 1)
            sql &= CallerVerifier.GetString2(-1144506396)
            ' The type code in columnLists.Sorts(k) chooses how each value is rendered. An absent
            ' list or an empty value always gets a fixed fallback instead of the value.
            For k As Integer = 0 To columnNames.Count - 1
                If ((Not (columnLists.Fields(k) = keyField) And columnNames(k) IsNot Nothing) Or (includeKey = True And columnLists.Fields(k) = keyField)) Then
                    If columnNames(k) IsNot Nothing Then
                        ' First type group: commas become dots, so "12,5" is written as "12.5",
                        ' and Replace changes every comma, not just the first.
                        If columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506422) Or columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506427) Or columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506416) Then
                            If values Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506462)
                            Else
                                If values(k).Length = 0 Then
                                    sql &= CallerVerifier.GetString2(-1144506462)
                                Else
                                    sql &= (values(k)).Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
                                End If
                            End If
                        ElseIf columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506439) Or columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506442) Or columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506494) Or columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506466) Then
                            If values Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                If values(k).Length = 0 Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    ' Traced through both tests, the value is written raw in every
                                    ' case but one. That case is a field absent from
                                    ' columnLists.Formats whose value equals both fixed comparison
                                    ' texts, and it gets the fallback.
                                    If columnLists.Formats.Contains(columnLists.Fields(k)) = True Or values(k) <> CallerVerifier.GetString2(-1144099316) Then
                                        sql &= values(k) & CallerVerifier.GetString2(-1144066343)
                                    ElseIf columnLists.Formats.Contains(columnLists.Fields(k)) = False And values(k) <> CallerVerifier.GetString2(-1144224437) Then
                                        sql &= values(k) & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    End If
                                End If
                            End If
                        ElseIf columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506521) Then
                            If values Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                If values(k).Length = 0 Or values(k) = CallerVerifier.GetString2(-1144224437) Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    ' Length picks the converter. A 19-character value goes
                                    ' through AppHelper.ReformatDateTimeString, and a
                                    ' ten-character one through AppHelper.SwapDayMonthFormat. Both
                                    ' results are wrapped in the same fixed prefix and suffix.
                                    If values(k).Length > 10 Then
                                        sql &= CallerVerifier.GetString2(-1144074046) & AppHelper.ReformatDateTimeString(values(k)) & CallerVerifier.GetString2(-1144506512)
                                    Else
                                        sql &= CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(values(k)) & CallerVerifier.GetString2(-1144506512)
                                    End If
                                End If
                            End If
                        ElseIf columnLists.Sorts(k) = CallerVerifier.GetString2(-1144506545) Then
                            If values Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                If values(k).Length = 0 Or values(k) = CallerVerifier.GetString2(-1144224437) Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql &= values(k) & CallerVerifier.GetString2(-1144066343)
                                End If
                            End If
                        Else
                            ' Every other type code is handled as text. Widths(k) decides which of
                            ' two fixed fallbacks an absent or empty value gets. A real value is
                            ' passed through AppHelper.EscapeQuotes and wrapped in a fixed prefix
                            ' and suffix.
                            If values Is Nothing Then
                                If columnLists.Widths(k) = CallerVerifier.GetString2(-1144129202) Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql &= CallerVerifier.GetString2(-1144506535)
                                End If
                            Else
                                If values(k).Length = 0 Then
                                    If columnLists.Widths(k) = CallerVerifier.GetString2(-1144129202) Then
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    Else
                                        sql &= CallerVerifier.GetString2(-1144506535)
                                    End If
                                Else
                                    If values(k) = CallerVerifier.GetString2(-1144224437) Or values(k) = String.Empty Then
                                        If columnLists.Widths(k) = CallerVerifier.GetString2(-1144129202) Then
                                            sql &= CallerVerifier.GetString2(-1144506517)
                                        Else
                                            sql &= CallerVerifier.GetString2(-1144506535)
                                        End If
                                    Else
                                        sql &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(values(k)) & CallerVerifier.GetString2(-1144016215)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' Extra values come after the grid values and pair by position with extraColumns. They
            ' are rendered by content, not by type code: IsNumeric text such as "42" is written
            ' raw, and "abc" is escaped and wrapped.
            If extraValues IsNot Nothing Then
                For j As Integer = 0 To extraValues.Count - 1
                    If IsNumeric(extraValues(j)) = True Then
                        sql &= extraValues(j) & CallerVerifier.GetString2(-1144066343)
                    Else
                        sql &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(extraValues(j)) & CallerVerifier.GetString2(-1144016215)
                    End If
                Next
            End If
            ' Trims the trailing character left by the last value before the closing text is
            ' added.
            sql = sql.Remove(sql.Length - 1, 1)
            sql &= CallerVerifier.GetString2(-1144253922)
            Return sql
        Catch ex As System.Exception
            ' Errors become a timed alert plus String.Empty, and SaveGridChanges still adds that
            ' empty result to its query list.
            ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString(), 10000)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds the script for a Modified row: only columns whose new value differs from the old one
    ''' are written, as name-and-value pairs, followed by a clause naming keyField and keyValue.
    ''' When DataAccess.IsDirty is set, DataAccess.BuildColumnFilter does the whole job. A Nothing
    ''' or empty oldValues makes every included column count as changed.
    ''' </summary>
    Public Shared Function BuildInsertScript(ByVal view As GridView, ByVal tableName As String, ByVal keyField As String, ByVal keyValue As Integer, ByVal columnLists As ProcessingState.ColumnLists, ByVal columnNames As List(Of String), ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal includeKey As Boolean) As String
        Try
            If DataAccess.IsDirty Then Return DataAccess.BuildColumnFilter(view, tableName, keyField, keyValue, columnLists, columnNames, oldValues, newValues, includeKey)
            Dim degisRow As Boolean = False
            Dim rowDegis As Boolean
            Dim degisCell As Short = 0
            If oldValues Is Nothing Then
                degisRow = True
            ElseIf oldValues.Count = 0 Then
                degisRow = True
            End If
            Dim sql As String = CallerVerifier.GetString2(-1144251236) & tableName & CallerVerifier.GetString2(-1144251282)
            For i As Integer = 0 To columnNames.Count - 1
                If ((Not (columnLists.Fields(i) = keyField) And columnNames(i) IsNot Nothing) Or (includeKey = True And columnLists.Fields(i) = keyField)) Then
                    If degisRow = True Then
                        rowDegis = True
                    Else
                        ' The comparison is on the strings as read. Old "a","b" against new
                        ' "a","c" writes only the second column and leaves degisCell at 1.
                        If oldValues(i) <> newValues(i) Then
                            rowDegis = True
                        Else
                            rowDegis = False
                        End If
                    End If
                    If rowDegis = True Then
                        ' degisCell counts the pairs written, and at the end it decides between
                        ' returning a script and returning an empty result.
                        degisCell += 1
                        ' This uses the same naming rule as BuildUpdateScript, but the suffixes
                        ' here join each name to the value that follows it.
                        If columnLists.Fields(i).ToString.Contains(CallerVerifier.GetString2(-1144185877)) = True Then
                            sql += columnLists.Fields(i) & CallerVerifier.GetString2(-1144506537)
                        Else
                            sql += CallerVerifier.GetString2(-1144185877) & columnLists.Fields(i) & CallerVerifier.GetString2(-1144506579)
                        End If
                        ' Value rendering per type code is the same as in BuildUpdateScript, but
                        ' it reads newValues instead of values.
                        If columnNames(i) IsNot Nothing Then
                            If columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506422) Or columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506427) Or columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506416) Then
                                If newValues Is Nothing Then
                                    sql &= CallerVerifier.GetString2(-1144506462)
                                Else
                                    If newValues(i).Length = 0 Then
                                        sql &= CallerVerifier.GetString2(-1144506462)
                                    Else
                                        sql &= (newValues(i)).Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
                                    End If
                                End If
                            ElseIf columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506439) Or columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506442) Or columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506494) Or columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506466) Then
                                If newValues Is Nothing Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    If newValues(i).Length = 0 Then
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    Else
                                        If columnLists.Formats.Contains(columnLists.Fields(i)) = True Or newValues(i) <> CallerVerifier.GetString2(-1144099316) Then
                                            sql &= newValues(i) & CallerVerifier.GetString2(-1144066343)
                                        ElseIf columnLists.Formats.Contains(columnLists.Fields(i)) = False And newValues(i) <> CallerVerifier.GetString2(-1144224437) Then
                                            sql &= newValues(i) & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            sql &= CallerVerifier.GetString2(-1144506517)
                                        End If
                                    End If
                                End If
                            ElseIf columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506521) Then
                                If newValues Is Nothing Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    If newValues(i).Length = 0 Or newValues(i) = CallerVerifier.GetString2(-1144224437) Then
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    Else
                                        If newValues(i).Length > 10 Then
                                            sql &= CallerVerifier.GetString2(-1144074046) & AppHelper.ReformatDateTimeString(newValues(i)) & CallerVerifier.GetString2(-1144506512)
                                        Else
                                            sql &= CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(newValues(i)) & CallerVerifier.GetString2(-1144506512)
                                        End If
                                    End If
                                End If
                            ElseIf columnLists.Sorts(i) = CallerVerifier.GetString2(-1144506545) Then
                                If newValues Is Nothing Then
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    If newValues(i).Length = 0 Or newValues(i) = CallerVerifier.GetString2(-1144224437) Then
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    Else
                                        sql &= newValues(i) & CallerVerifier.GetString2(-1144066343)
                                    End If
                                End If
                            Else
                                If newValues Is Nothing Then
                                    If columnLists.Widths(i) = CallerVerifier.GetString2(-1144129202) Then
                                        sql &= CallerVerifier.GetString2(-1144506517)
                                    Else
                                        sql &= CallerVerifier.GetString2(-1144506535)
                                    End If
                                Else
                                    If newValues(i).Length = 0 Then
                                        If columnLists.Widths(i) = CallerVerifier.GetString2(-1144129202) Then
                                            sql &= CallerVerifier.GetString2(-1144506517)
                                        Else
                                            sql &= CallerVerifier.GetString2(-1144506535)
                                        End If
                                    Else
                                        If newValues(i) = CallerVerifier.GetString2(-1144224437) Or newValues(i) = String.Empty Then
                                            If columnLists.Widths(i) = CallerVerifier.GetString2(-1144129202) Then
                                                sql &= CallerVerifier.GetString2(-1144506517)
                                            Else
                                                sql &= CallerVerifier.GetString2(-1144506535)
                                            End If
                                        Else
                                            sql &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(newValues(i)) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' With no changed column the result is String.Empty. Otherwise the last pair's
            ' trailing character is dropped and the key clause closes the script, with keyValue 15
            ' appended as its digits.
            If degisCell > 0 Then
                sql = sql.Remove(sql.Length - 1, 1)
                sql &= CallerVerifier.GetString2(-1144251270) & keyField & CallerVerifier.GetString2(-1144252835) & keyValue & CallerVerifier.GetString2(-1144253922)
                Return sql
            Else
                Return String.Empty
            End If
        Catch ex As System.Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString(), 10000)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Returns True when any data row is not Unchanged or deletedKeys holds a key. Indexes 0 to
    ''' DataRowCount - 1 are used as row handles. Any exception, including a Nothing deletedKeys, is
    ''' swallowed and reported as False, that is, as nothing pending.
    ''' </summary>
    Public Shared Function HasPendingChangesOrDeletions(ByVal view As GridView, ByVal deletedKeys As List(Of String)) As Boolean
        Try
            Dim rowCount As Integer = view.DataRowCount
            For index As Integer = 0 To rowCount - 1
                Dim row As DataRow = view.GetDataRow(index)
                If row.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            If deletedKeys.Count > 0 Then
                Return True
            End If
            Return False
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the same row-state scan without the deletion list, and an exception here also yields
    ''' False.
    ''' </summary>
    Public Shared Function HasModifiedRows(ByVal view As GridView) As Boolean
        Try
            Dim rowCount As Integer = view.DataRowCount
            For index As Integer = 0 To rowCount - 1
                Dim row As DataRow = view.GetDataRow(index)
                If row.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds and runs scripts for every pending edit, and returns True only when queries were
    ''' built and the executor reported success. Modified rows reload their old values from
    ''' sourceName by key. Added rows use the grid values plus extraColumns and extraValues. Each
    ''' key in deletedKeys adds one delete script.
    ''' </summary>
    Public Shared Function SaveGridChanges(ByVal form As XtraForm, ByVal view As GridView, ByVal tableName As String, ByVal sourceName As String, ByVal keyField As String, ByVal columnLists As ProcessingState.ColumnLists, ByVal columnNames As List(Of String), ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByRef deletedKeys As List(Of String), ByVal extraColumns As List(Of String), ByVal extraValues As List(Of String), ByVal includeKey As Boolean) As Boolean
        Try
            ' A False from DataAccess2.CheckNotLocked ends the save before any row is read or the
            ' cursor changes.
            If DataAccess2.CheckNotLocked() = False Then Return False
            form.Cursor = Cursors.WaitCursor
            Dim rowCount As Integer = view.DataRowCount
            Dim queries As New List(Of String)
            Try
                Dim row As DataRow
                ' DataAccess.IsDirty picks the whole toolset: the loader, the builders and, below,
                ' the executor. The Else branch uses DataAccess2 and the local BuildInsertScript
                ' and BuildUpdateScript.
                If DataAccess.IsDirty = True Then
                    For index As Integer = 0 To rowCount - 1
                        row = view.GetDataRow(index)
                        ' Unchanged rows produce nothing, and rows in any state other than
                        ' Modified or Added are skipped as well.
                        If row.RowState = DataRowState.Unchanged Then Continue For
                        'Update
                        If row.RowState = DataRowState.Modified Then
                            ' The key is read from the column named by
                            ' TextUtil.CleanFieldName(keyField) and converted with CInt. A value
                            ' that won't convert throws into the inner Catch before any query
                            ' runs.
                            DataAccess.FillRowValues(oldValues, sourceName, columnNames, keyField, CInt(view.GetRowCellValue(index, view.Columns.ColumnByFieldName(TextUtil.CleanFieldName(keyField)))), String.Empty, 10)
                            Call GetRowValuesByFields(view, index, columnNames, newValues)
                            queries.Add(DataAccess.BuildColumnFilter(view, tableName, keyField, CInt(view.GetRowCellValue(index, view.Columns.ColumnByFieldName(TextUtil.CleanFieldName(keyField)))), columnLists, columnNames, oldValues, newValues, False))
                            'Ekleme
                        ElseIf row.RowState = DataRowState.Added Then
                            Call GetRowValuesByFields(view, index, columnNames, newValues)
                            queries.Add(DataAccess.BuildFilterText(view, tableName, keyField, columnLists, columnNames, newValues, extraColumns, extraValues, includeKey))
                        End If
                    Next
                Else
                    For index As Integer = 0 To rowCount - 1
                        row = view.GetDataRow(index)
                        If row.RowState = DataRowState.Unchanged Then Continue For
                        'Update
                        If row.RowState = DataRowState.Modified Then
                            DataAccess2.FillListFromReader(oldValues, sourceName, columnNames, keyField, CInt(view.GetRowCellValue(index, view.Columns.ColumnByFieldName(TextUtil.CleanFieldName(keyField)))), String.Empty, 10)
                            Call GetRowValuesByFields(view, index, columnNames, newValues)
                            ' includeKey is passed as False, so the key column is never among the
                            ' written pairs and appears only in the key clause.
                            queries.Add(BuildInsertScript(view, tableName, keyField, CInt(view.GetRowCellValue(index, view.Columns.ColumnByFieldName(TextUtil.CleanFieldName(keyField)))), columnLists, columnNames, oldValues, newValues, False))
                            'Ekleme
                        ElseIf row.RowState = DataRowState.Added Then
                            Call GetRowValuesByFields(view, index, columnNames, newValues)
                            ' Added rows pass the caller's includeKey and extra lists through
                            ' unchanged.
                            queries.Add(BuildUpdateScript(view, tableName, keyField, columnLists, columnNames, newValues, extraColumns, extraValues, includeKey))
                        End If
                    Next
                End If
                ' Delete scripts come after all row scripts, one per key, and each key's text is
                ' appended as it stands without conversion.
                For index As Integer = 0 To deletedKeys.Count - 1
                    queries.Add(CallerVerifier.GetString2(-1144253916) & tableName & CallerVerifier.GetString2(-1144252861) & keyField & CallerVerifier.GetString2(-1144252835) & deletedKeys(index))
                Next
                ' The cursor is reset here, before execution, and again in Finally, so it is
                ' already an arrow while the executor runs.
                form.Cursor = Cursors.Arrow
                ' An empty list means no row was Modified or Added and no key was waiting. The
                ' user is told so, and False is returned.
                If queries.Count > 0 Then
                    If DataAccess.IsDirty = True Then
                        ' Only on success are deletedKeys cleared and the bound table's changes
                        ' accepted, so the same rows and keys are not sent twice. The cast
                        ' requires DataSource to be a DataTable.
                        If DataAccess.ExecuteBatchWithProgress(form, queries, 40, Nothing, 1) = True Then
                            deletedKeys.Clear()
                            If view.GridControl.DataSource IsNot Nothing Then
                                Dim sourceTable As DataTable = CType(view.GridControl.DataSource, DataTable)
                                sourceTable.AcceptChanges()
                            End If
                            Return True
                        End If
                    Else
                        ' When the executor returns False nothing is reset, so row states and
                        ' deletedKeys stay as they were and a later save sends them again.
                        If DataAccess2.RunScriptsWithProgressAndSql(form, queries, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                            deletedKeys.Clear()
                            If view.GridControl.DataSource IsNot Nothing Then
                                Dim sourceTable As DataTable = CType(view.GridControl.DataSource, DataTable)
                                sourceTable.AcceptChanges()
                            End If
                            Return True
                        End If
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144506566)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return False
            Catch ex2 As System.Exception
                ' Errors while building or running the queries are shown in a message box and
                ' return False, and the Finally then restores the cursor.
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144506149) & ex2.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                form.Cursor = Cursors.Arrow
            End Try
        Catch ex As System.Exception
            ' This handler is reached only for errors outside the inner Try, such as in
            ' CheckNotLocked or when setting the cursor.
            ShowTimedAlert(CallerVerifier.GetString2(-1144506153) & ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The same save for callers that pass no list for the new row values: the save fills its own.
    ''' </summary>
    Public Shared Function SaveGridChanges(ByVal form As XtraForm, ByVal view As GridView, ByVal tableName As String, ByVal sourceName As String, ByVal keyField As String, ByVal columnLists As ProcessingState.ColumnLists, ByVal columnNames As List(Of String), ByVal oldValues As List(Of String), ByRef deletedKeys As List(Of String), ByVal extraColumns As List(Of String), ByVal extraValues As List(Of String), ByVal includeKey As Boolean) As Boolean
        ' GetRowValuesByFields replaces newValues before any builder reads it, so the fresh empty
        ' list passed here never reaches a script.
        Return SaveGridChanges(form, view, tableName, sourceName, keyField, columnLists, columnNames, oldValues, New List(Of String), deletedKeys, extraColumns, extraValues, includeKey)
    End Function
End Class
