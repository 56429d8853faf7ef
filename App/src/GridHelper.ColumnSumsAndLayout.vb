' Grid, lookup and checked-combo helpers for the shared GridHelper class. LookUpEdit and
' SearchLookUpEdit controls are validated against null, DBNull, a missing data source, empty text
' and zero, with an optional error box. Numeric grid columns are summed with an optional row
' filter and rounding. Checked combos are bound to a table or a query result. Grid columns are
' updated from the parallel lists in ProcessingState.ColumnLists. Selected rows are deleted after
' their keys are collected, and DeleteSelectedRowsWithSync also trims the parallel line lists and
' can purge matching rows from TableLoader's tables.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridHelper

    ''' <summary>
    ''' Returns False, with an optional error box, when EditValue is Nothing or DBNull or the
    ''' control has no data source. When allowZero is False, a numeric zero is also rejected; a
    ''' string "0" passes IsNumeric and compares equal to 0, so it fails too. Any exception returns
    ''' False without a message.
    ''' </summary>
    Public Shared Function ValidateLookUpEdit(lookUp As LookUpEdit, caption As String, showMessage As Boolean, allowZero As Boolean) As Boolean
        Try
            ' Or evaluates all three operands, so Properties is read even when EditValue is
            ' already Nothing.
            If lookUp.EditValue Is Nothing Or lookUp.EditValue Is DBNull.Value Or lookUp.Properties.DataSource Is Nothing Then
                If showMessage Then XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144507116), TranslationModule.Translate(CallerVerifier.GetString2(-1144506629)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not allowZero Then
                If IsNumeric(lookUp.EditValue) Then
                    If lookUp.EditValue = 0 Then
                        If showMessage Then XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144507116), TranslationModule.Translate(CallerVerifier.GetString2(-1144506629)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same checks as ValidateLookUpEdit, plus a blank Text check between the null checks and the
    ''' zero check. A value that is set but shows no display text is therefore rejected.
    ''' </summary>
    Public Shared Function ValidateSearchLookUpEdit(lookUp As SearchLookUpEdit, caption As String, showMessage As Boolean, allowZero As Boolean) As Boolean
        Try
            If lookUp.EditValue Is Nothing Or lookUp.EditValue Is DBNull.Value Or lookUp.Properties.DataSource Is Nothing Then
                If showMessage Then XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144507116), TranslationModule.Translate(CallerVerifier.GetString2(-1144506629)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If lookUp.Text = String.Empty Then
                If showMessage Then XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144507116), TranslationModule.Translate(CallerVerifier.GetString2(-1144506629)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not allowZero Then
                If IsNumeric(lookUp.EditValue) Then
                    If lookUp.EditValue = 0 Then
                        If showMessage Then XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144507116), TranslationModule.Translate(CallerVerifier.GetString2(-1144506629)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            End If

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validates silently with an empty caption. An invalid or, when allowZero is False, zero value
    ''' gives a fixed fallback string instead of throwing on EditValue.ToString.
    ''' </summary>
    Public Shared Function GetLookUpEditText(lookUp As LookUpEdit, allowZero As Boolean) As String
        If Not ValidateLookUpEdit(lookUp, String.Empty, False, allowZero) Then Return CallerVerifier.GetString2(-1144129202)
        Return lookUp.EditValue.ToString
    End Function

    ''' <summary>
    ''' Sums valueColumn over data row handles 0 to DataRowCount - 1, skipping DBNull cells. With a
    ''' filter column, the rows kept are those whose filter text differs from filterValue. Example:
    ''' rows (10, "A"), (5, "B"), (DBNull, "B") with filterValue "A" give 5. An empty
    ''' filterColumnName sums every non-null value.
    ''' </summary>
    Public Shared Function SumGridColumnWhereEqual(view As GridView, columnName As String, filterColumnName As String, filterValue As String) As Decimal
        Try
            ' Two fixed substrings are stripped from the name before the field lookup, so callers
            ' may pass the name in a decorated form.
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            Dim filterColumn As GridColumn

            Dim valueColumn As GridColumn
            valueColumn = view.Columns.ColumnByFieldName(columnName)
            If filterColumnName.Length > 0 Then filterColumn = view.Columns.ColumnByFieldName(filterColumnName)
            ' An unknown value field gives 0 rather than an error.
            If valueColumn Is Nothing Then Return 0

            Dim total As Decimal
            For i As Integer = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, valueColumn) Is DBNull.Value Then Continue For

                If filterColumnName.Length > 0 Then
                    If view.GetRowCellValue(i, filterColumn) Is DBNull.Value Then Continue For
                    If view.GetRowCellValue(i, filterColumn).ToString = filterValue Then Continue For
                    total += view.GetRowCellValue(i, valueColumn)
                Else
                    total += view.GetRowCellValue(i, valueColumn)
                End If
            Next
            Return total

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506724) + ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Like SumGridColumnWhereEqual, but a row counts only when its filter text is in filterValues.
    ''' Example: values 4, 6 and 9 with filter texts "X", "Y" and "Z" and a list of {"X", "Z"} give
    ''' 13. An empty list with a filter column gives 0.
    ''' </summary>
    Public Shared Function SumGridColumnWhereInList(view As GridView, columnName As String, filterColumnName As String, filterValues As List(Of String)) As Decimal
        Try
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            Dim filterColumn As GridColumn

            Dim valueColumn As GridColumn
            ' Columns are found with the collection's string indexer here, not with
            ' ColumnByFieldName as in the other sum helpers.
            valueColumn = view.Columns(columnName)
            If filterColumnName.Length > 0 Then filterColumn = view.Columns(filterColumnName)
            If valueColumn Is Nothing Then Return 0

            Dim total As Decimal
            For i As Integer = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, valueColumn) Is DBNull.Value Then Continue For

                If filterColumnName.Length > 0 Then
                    If view.GetRowCellValue(i, filterColumn) Is DBNull.Value Then Continue For
                    If filterValues.Contains(view.GetRowCellValue(i, filterColumn).ToString) Then total += view.GetRowCellValue(i, valueColumn)
                Else
                    total += view.GetRowCellValue(i, valueColumn)
                End If
            Next
            Return total

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506724) + ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Adds the named column over every row of the table, so an empty table gives 0. A DBNull or
    ''' non-numeric cell throws, which shows an alert and returns 0.
    ''' </summary>
    Public Shared Function SumDataTableColumn(table As DataTable, columnName As String) As Decimal
        Try
            Dim total As Decimal
            For Each row As DataRow In table.Rows
                total += row(columnName)
            Next

            Return total
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506769) + ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Unlike SumGridColumnWhereEqual, a row counts only when its filter text equals filterValue.
    ''' When round is True, each value is rounded away from zero to FormLauncher.ColorSchemeIndex
    ''' decimal places before it is added, and the total is rounded again.
    ''' </summary>
    Public Shared Function SumGridColumnRounded(view As GridView, columnName As String, filterColumnName As String, filterValue As String, round As Boolean) As Decimal
        Try
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            columnName = columnName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            Dim filterColumn As GridColumn

            Dim valueColumn As GridColumn
            valueColumn = view.Columns.ColumnByFieldName(columnName)
            If filterColumnName.Length > 0 Then filterColumn = view.Columns.ColumnByFieldName(filterColumnName)
            If valueColumn Is Nothing Then Return 0

            Dim total As Decimal
            For i As Integer = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, valueColumn) Is DBNull.Value Then Continue For

                If filterColumnName.Length > 0 Then
                    If view.GetRowCellValue(i, filterColumn) Is DBNull.Value Then Continue For
                    If view.GetRowCellValue(i, filterColumn).ToString = filterValue Then
                        If round Then
                            ' Example with 2 places and Decimal cells: 1.005 becomes 1.01 and
                            ' 2.125 becomes 2.13, so the total is 3.14.
                            total += Math.Round(view.GetRowCellValue(i, valueColumn), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
                        Else
                            total += view.GetRowCellValue(i, valueColumn)
                        End If
                    End If
                Else
                    If round Then
                        total += Math.Round(view.GetRowCellValue(i, valueColumn), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
                    Else
                        total += view.GetRowCellValue(i, valueColumn)
                    End If
                End If
            Next

            ' The total is rounded again, so the returned value keeps the same number of decimal
            ' places as each rounded term.
            If round Then Return Math.Round(total, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            Return total
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506758) + ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Member names are always set first; a Nothing table clears DataSource instead of binding, so
    ''' the combo shows no items.
    ''' </summary>
    Public Shared Sub BindCheckedComboBoxToTable(combo As CheckedComboBoxEdit, table As Data.DataTable, valueMember As String, displayMember As String)
        Try
            If table IsNot Nothing Then
                combo.Properties.ValueMember = valueMember
                combo.Properties.DisplayMember = displayMember
                combo.Properties.DataSource = table
            Else
                combo.Properties.ValueMember = valueMember
                combo.Properties.DisplayMember = displayMember
                combo.Properties.DataSource = Nothing
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506763) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks each item and writes all their values into EditValue, joined with a fixed separator.
    ''' For example, values 1, 2 and 3 become "1", the separator, "2", the separator and "3". With
    ''' no items, EditValue becomes an empty string.
    ''' </summary>
    Public Shared Sub CheckAllComboBoxItems(combo As CheckedComboBoxEdit)
        Dim values As New List(Of Object)
        For Each item As Controls.CheckedListBoxItem In combo.Properties.Items
            item.CheckState = CheckState.Checked
            values.Add(item.Value)
        Next

        combo.EditValue = String.Join(CallerVerifier.GetString2(-1144120393), values)

    End Sub

    ''' <summary>
    ''' When DataAccess.IsDirty is set, binding is delegated to DataAccess with its connection
    ''' string. Otherwise the query runs through DataAccess2, and a result with rows is loaded into
    ''' a new table. With no rows, the member names are still set and DataSource is cleared. The
    ''' Using block closes the reader on every path.
    ''' </summary>
    Public Shared Sub BindCheckedComboBoxToQuery(combo As CheckedComboBoxEdit, query As String, valueMember As String, displayMember As String)
        Try
            If DataAccess.IsDirty Then
                DataAccess.BindCheckedComboBox(combo, query, valueMember, displayMember, DataAccess.ConnectionString)
                Return
            End If
            Dim table As New DataTable
            Using reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
            If reader.HasRows Then
                table.Load(reader)
                combo.Properties.ValueMember = valueMember
                combo.Properties.DisplayMember = displayMember
                combo.Properties.DataSource = table
            Else
                combo.Properties.ValueMember = valueMember
                combo.Properties.DisplayMember = displayMember
                combo.Properties.DataSource = Nothing
            End If
            End Using
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506763) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as BindCheckedComboBoxToQuery for a repository editor used in grid cells, except
    ''' that DataSource is assigned before the member names.
    ''' </summary>
    Public Shared Sub BindRepositoryCheckedComboBox(combo As Repository.RepositoryItemCheckedComboBoxEdit, query As String, valueMember As String, displayMember As String)
        Try
            If DataAccess.IsDirty Then
                DataAccess.BindRepositoryCheckedComboBox(combo, query, valueMember, displayMember, DataAccess.ConnectionString)
                Return
            End If
            Dim table As New DataTable
            Using reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
            If reader.HasRows Then
                table.Load(reader)
                combo.DataSource = table
                combo.ValueMember = valueMember
                combo.DisplayMember = displayMember
            Else
                combo.DataSource = Nothing
                combo.ValueMember = valueMember
                combo.DisplayMember = displayMember
            End If
            End Using
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506763) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fields, Alignments, Sorts, Widths and Filters are parallel lists, so one index is removed
    ''' from all five. A field not in Fields gives index -1, which throws at the first RemoveAt, so nothing
    ''' is removed.
    ''' </summary>
    Public Shared Sub RemoveColumnLayoutEntry(fieldName As String, ByRef layout As ProcessingState.ColumnLists)
        Try
            Dim index As Integer = layout.Fields.IndexOf(fieldName)
            layout.Fields.RemoveAt(index)
            layout.Alignments.RemoveAt(index)
            layout.Sorts.RemoveAt(index)
            layout.Widths.RemoveAt(index)
            layout.Filters.RemoveAt(index)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes value into Alignments at the field's index; that list's entries are what
    ''' ApplyColumnLayout uses as captions. An unknown field gives index -1, which throws and is
    ''' swallowed, so nothing changes.
    ''' </summary>
    Public Shared Sub SetColumnLayoutValue(fieldName As String, value As String, ByRef layout As ProcessingState.ColumnLists)
        Try
            Dim index As Integer = layout.Fields.IndexOf(fieldName)
            layout.Alignments(index) = value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' If the column lookup yields Nothing or fails, the exception is swallowed and the view is
    ''' left as it was.
    ''' </summary>
    Public Shared Sub HideGridColumn(view As GridView, columnName As String)
        Try
            view.Columns(columnName).Visible = False
            view.Columns(columnName).OptionsColumn.ShowInCustomizationForm = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Walks layout.Fields in order and rebuilds fieldNames as a list parallel to it. Each slot
    ''' holds the normalized field name, or Nothing when the view has no such column. A matching
    ''' column gets Alignments(i) as its caption.
    ''' </summary>
    Public Shared Sub ApplyColumnLayout(view As GridView, layout As ProcessingState.ColumnLists, ByRef fieldNames As List(Of String))
        Try
            ' The Nothing added for each entry keeps fieldNames indexes aligned with layout.Fields
            ' even when a column is skipped.
            fieldNames.Clear()
            For i = 0 To layout.Fields.Count - 1
                fieldNames.Add(Nothing)
                Dim fieldName As String = TextUtil.NormalizeFieldName(layout.Fields(i))

                Dim column As GridColumn = view.Columns(fieldName)
                If IsNothing(column) Then Continue For
                column.Caption = layout.Alignments(i)
                fieldNames(i) = fieldName

                ' For four specific sort values, the Filters entry is stored on the column's Tag
                ' as an Integer unless it equals a fixed sentinel string.
                If layout.Sorts(i) = CallerVerifier.GetString2(-1144507004) Or
                layout.Sorts(i) = CallerVerifier.GetString2(-1144506985) Or
                layout.Sorts(i) = CallerVerifier.GetString2(-1144507040) Or
                layout.Sorts(i) = CallerVerifier.GetString2(-1144507022) Then
                    If layout.Filters(i) <> CallerVerifier.GetString2(-1144004860) Then
                        ' A Filters entry that CInt cannot convert throws and ends the loop
                        ' through the alert below. Earlier columns keep their changes, and
                        ' fieldNames is filled only up to that entry.
                        column.Tag = CInt(layout.Filters(i))
                    End If
                End If
            Next

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506814) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Names with no matching column are skipped; any other failure ends the loop silently.
    ''' </summary>
    Public Shared Sub RemoveGridColumns(view As GridView, columnNames As List(Of String))
        Try
            For i = 0 To columnNames.Count - 1
                Dim column As GridColumn = view.Columns(columnNames(i))
                If column IsNot Nothing Then view.Columns.Remove(column)
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces each numeric zero in the column with DBNull, leaving null cells alone. For example,
    ''' values 0, 3 and 0 become DBNull, 3 and DBNull. A cell that cannot compare with 0 ends the
    ''' loop silently.
    ''' </summary>
    Public Shared Sub ClearZeroCellValues(view As GridView, columnName As String)
        Try
            For i = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, view.Columns(columnName)) Is DBNull.Value Then Continue For
                If view.GetRowCellValue(i, view.Columns(columnName)) = 0 Then view.SetRowCellValue(i, view.Columns(columnName), DBNull.Value)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' captions is read by the same index as columnNames, so a shorter captions list throws and
    ''' silently stops the loop part way through.
    ''' </summary>
    Public Shared Sub SetGridColumnCaptions(view As GridView, columnNames As List(Of String), ByRef captions As List(Of String))
        Try
            For i = 0 To columnNames.Count - 1
                Dim column As GridColumn = view.Columns(columnNames(i))
                If column IsNot Nothing Then column.Caption = captions(i)
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rows are collected first, then deleted, because deleting rows while the selection is walked
    ''' would shift the selected row handles.
    ''' </summary>
    Public Shared Sub CollectAndDeleteSelectedRows(view As GridView, ByRef deletedKeys As List(Of String), keyField As String)
        Try
            ' The array is sized to the selection; group rows leave their slots as Nothing, and
            ' those slots are skipped below. An empty selection gives a zero-length array, so
            ' nothing is deleted.
            Dim selectedRows(view.SelectedRowsCount - 1) As DataRow
            For i As Integer = 0 To view.SelectedRowsCount - 1
                If view.IsGroupRow(view.GetSelectedRows(i)) Then Continue For
                selectedRows(i) = view.GetDataRow(view.GetSelectedRows(i))
            Next
            ' BeginSort holds back re-sorting while rows are deleted, and Finally makes sure
            ' EndSort runs even if a delete throws.
            view.BeginSort()
            Try
                For Each row As DataRow In selectedRows
                    If row Is Nothing Then Continue For
                    ' A row's key is recorded only when it is not DBNull, but the row is deleted
                    ' either way.
                    If row(keyField) IsNot DBNull.Value Then deletedKeys.Add(row(keyField))
                    row.Delete()
                Next
            Finally
                view.EndSort()
            End Try

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506792) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Extends CollectAndDeleteSelectedRows. For each row with a key, a positive value in a fixed
    ''' column is looked up in lineIds, and the match is removed from lineIds and lineAmounts at the
    ''' same index so the two lists stay parallel.
    ''' </summary>
    Public Shared Sub DeleteSelectedRowsWithSync(view As GridView, ByRef deletedKeys As List(Of String), keyField As String, ByRef lineIds As List(Of Integer), lineAmounts As List(Of Decimal),
                                           syncTables As Boolean, tableKind As Byte)
        Try
            Dim selectedRows(view.SelectedRowsCount - 1) As DataRow
            For i As Integer = 0 To view.SelectedRowsCount - 1
                If view.IsGroupRow(view.GetSelectedRows(i)) Then Continue For
                selectedRows(i) = view.GetDataRow(view.GetSelectedRows(i))
            Next
            view.BeginSort()
            Try
                For Each row As DataRow In selectedRows
                    If row Is Nothing Then Continue For
                    If row(keyField) IsNot DBNull.Value Then
                        deletedKeys.Add(row(keyField))
                        If row(CallerVerifier.GetString2(-1144506837)) IsNot DBNull.Value Then
                            If row(CallerVerifier.GetString2(-1144506837)) > 0 Then
                                Dim i As Integer = lineIds.IndexOf(row(CallerVerifier.GetString2(-1144506837)))
                                ' A value that is not in lineIds gives -1 and is skipped, so no
                                ' list entry is removed.
                                If Not i < 0 Then
                                    lineIds.RemoveAt(i)
                                    lineAmounts.RemoveAt(i)
                                End If
                            End If
                        End If
                    End If
                    ' When syncTables is set, rows matching a fixed column of this row are purged
                    ' from TableLoader.PrimaryTable when tableKind is 1, or from SecondaryTable
                    ' for any other value. This runs even when the key is DBNull, and a failed
                    ' purge is swallowed, so the grid row is still deleted.
                    If syncTables Then
                        Try
                            If tableKind = 1 Then
                                DeleteRowsByKey(TableLoader.PrimaryTable, row(CallerVerifier.GetString2(-1144101327)))
                            Else
                                DeleteRowsByKey(TableLoader.SecondaryTable, row(CallerVerifier.GetString2(-1144101327)))
                            End If
                        Catch
                        End Try
                    End If
                    row.Delete()
                Next
            Finally
                view.EndSort()
            End Try

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144506841) + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
