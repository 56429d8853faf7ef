' Loads one detail record into six text editors from two lookups, and controls how rows are
' deleted from the _gridView2 grid. InitializeForm binds SecondLookUp from a query built on
' SearchLookUp's value and, when _maxRows is positive, preselects it and calls LoadRecordDetails.
' LoadRecordDetails writes its query into the shared DataAccess.ControlTypeName and reads it
' through SqlClient or OleDb as DataAccess.IsDirty decides. Deleting expands a focused group row,
' refuses partial selections of rows that share a key value, asks for confirmation, then hands off
' to GridHelper.DeleteSelectedRowsWithSync.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set True at the start of every LoadRecordDetails call, before validation, so it stays True
    ''' even when the lookups fail or the query throws.
    ''' </summary>
    Dim _detailsLoaded As Boolean

    Private Sub InitializeForm()
        Try
            ClearDetailFields()
            ' With no SearchLookUp value, ToString throws a NullReferenceException and the empty
            ' Catch ends setup, leaving the fields cleared and SecondLookUp unbound.
            SecondLookUp.Tag = CallerVerifier.GetString2(-1142054859) & SearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), String.Empty, False) & CallerVerifier.GetString2(-1142104112)
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118336), String.Empty, False, 12)
            ' _maxRows serves as the id to preselect. Zero or below leaves SecondLookUp empty and
            ' loads no details.
            Dim id As Integer = _maxRows
            If id > 0 Then
                SecondLookUp.EditValue = id
                LoadRecordDetails(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    Private Sub LoadRecordDetails(sender As Object, e As EventArgs)
        Try
            _detailsLoaded = True
            ' And does not short-circuit, so both validators run. If either fails, the six editors
            ' are cleared instead.
            If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then
                ' Both lookup values are concatenated straight into the query text. That text
                ' overwrites the shared DataAccess.ControlTypeName, which other methods reuse.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142038663) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038692), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038721), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142104987) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038757), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142104995) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142717930) + SecondLookUp.EditValue.ToString + CallerVerifier.GetString2(-1142717630) + SearchLookUp.EditValue.ToString + CallerVerifier.GetString2(-1144051193)
                ' IsDirty picks SqlClient over DataAccess.ConnectionString or OleDb over
                ' DataAccess2.ConnectionString. Both branches fill the same six editors from the
                ' same six columns.
                If DataAccess.IsDirty Then
                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If reader.HasRows Then
                        ' Only the first row is used. With no rows, the editors keep whatever text
                        ' they already held.
                        reader.Read()
                        EleventhTextBox.Text = reader(CallerVerifier.GetString2(-1144117404))
                        FifthTextEdit.Text = reader(CallerVerifier.GetString2(-1144489344))
                        FourthTextBox2.Text = reader(CallerVerifier.GetString2(-1142104759))
                        ThirdTextEdit.Text = reader(CallerVerifier.GetString2(-1142104741))
                        SixthTextEdit.Text = reader(CallerVerifier.GetString2(-1144489285))
                        SecondTextBox.Text = reader(CallerVerifier.GetString2(-1144489292))
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If reader.HasRows Then
                        reader.Read()
                        EleventhTextBox.Text = reader(CallerVerifier.GetString2(-1144117404))
                        FifthTextEdit.Text = reader(CallerVerifier.GetString2(-1144489344))
                        FourthTextBox2.Text = reader(CallerVerifier.GetString2(-1142104759))
                        ThirdTextEdit.Text = reader(CallerVerifier.GetString2(-1142104741))
                        SixthTextEdit.Text = reader(CallerVerifier.GetString2(-1144489285))
                        SecondTextBox.Text = reader(CallerVerifier.GetString2(-1144489292))
                    End If
                    reader.Close()
                    reader = Nothing
                End If
            Else
                ClearDetailFields()
            End If
        Catch ex As Exception
            ' Any failure, including a missing column, shows the message for 10000 ms.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub AddRow(sender As Object, e As EventArgs)
        _gridView2.AddNewRow()
    End Sub
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        ' The Delete key takes the same path as the delete command, with Nothing for both
        ' arguments.
        If e.KeyCode = Keys.Delete Then DeleteSelectedRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Collects the positive key values of the selected data rows, skipping group rows and DBNull.
    ''' It returns True when any value appears in more grid rows than are selected. For example,
    ''' three rows with value 7 and only two selected give 3 against 2, so True. An exception falls
    ''' through the Catch and returns False.
    ''' </summary>
    Private Function HasInconsistentSelection() As Boolean
        Try
            Dim ids As New List(Of String)
            For id As Integer = 0 To _gridView2.SelectedRowsCount - 1
                If _gridView2.IsGroupRow(_gridView2.GetSelectedRows()(id)) Then Continue For
                Dim row As DataRow = _gridView2.GetDataRow(_gridView2.GetSelectedRows()(id))
                If row(CallerVerifier.GetString2(-1144506837)) Is DBNull.Value Then Continue For
                If row(CallerVerifier.GetString2(-1144506837)) > 0 Then
                    ids.Add(row(CallerVerifier.GetString2(-1144506837)))
                End If
            Next
            For i As Integer = 0 To ids.Count - 1
                If CountRowsWithValue(ids(i)) <> CountOccurrences(ids, ids(i)) Then
                    Return True
                End If
            Next
            Return False
        Catch
        End Try
    End Function
    ''' <summary>
    ''' ids(i) arrives as an Integer, so each string entry is compared against a number.
    ''' </summary>
    Private Function CountOccurrences(values As List(Of String), value As Integer) As Integer
        Dim count As Integer = 0
        For id As Integer = 0 To values.Count - 1
            If values(id) = value Then
                count += 1
            End If
        Next
        Return count
    End Function
    ''' <summary>
    ''' Returning 0 on an error makes every positive selected count mismatch, so the delete is
    ''' refused.
    ''' </summary>
    Private Function CountRowsWithValue(value As Integer) As Integer
        Try
            Dim count As Integer = 0
            For id As Integer = 0 To _gridView2.DataRowCount - 1
                If _gridView2.GetRowCellValue(id, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value Then Continue For
                If _gridView2.GetRowCellValue(id, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) = value Then
                    count += 1
                End If
            Next
            Return count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Sub DeleteSelectedRows(sender As Object, e As EventArgs)
        Try
            ' A single focused group row is replaced by a selection of its leaf data rows, so the
            ' whole group is checked and deleted together.
            If _gridView2.IsGroupRow(_gridView2.FocusedRowHandle) And _gridView2.SelectedRowsCount = 1 Then
                Dim [handles] As New List(Of Integer)
                GridHelper.CollectLeafRowHandles(_gridView2, _gridView2.FocusedRowHandle, [handles], True)
                _gridView2.ClearSelection()
                For i As Integer = 0 To [handles].Count - 1
                    _gridView2.SelectRow([handles](i))
                Next
            End If
            If HasInconsistentSelection() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142767736)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' Only Yes proceeds. No is the default button, and Cancel or closing the box also
            ' stops.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.DeleteSelectedRowsWithSync(_gridView2, _pendingNotes, _keyField, _selectedIds, _amounts, _isLocked, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143790566) + ex.Message.ToString, 10000)
        Finally
            ' Totals are recalculated on every exit, including refusals, cancels and errors.
            RecalculateTotals()
        End Try
    End Sub
    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        _gridView2.SelectAll()
    End Sub
    Private Sub OnClearSelection(sender As Object, e As EventArgs)
        _gridView2.ClearSelection()
    End Sub
    Private Sub OnFilterCloseUp(sender As Object, e As CloseUpEventArgs)
        ' Keeps the search text typed in the popup's view when the popup closes.
        _findFilterText = DirectCast(DirectCast(sender, SearchLookUpEdit).Properties.View, ColumnView).FindFilterText
    End Sub
    Private Sub OnInvalidValue(sender As Object, e As InvalidValueExceptionEventArgs)
    End Sub
    ''' <summary>
    ''' For the matching column, single quotes in the typed value are doubled before it goes into
    ''' the count query. A positive count stores the value in _stringValue16, and zero rejects the
    ''' edit with a translated message. Any other column clears _flag13. A Nothing value throws on
    ''' ToString, and the empty Catch leaves the edit valid.
    ''' </summary>
    Private Sub OnValidateEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles _gridView2.ValidatingEditor
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144309511) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142717664) + e.Value.ToString.Replace("'", "''") + CallerVerifier.GetString2(-1144101318)
                _existingCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If _existingCount > 0 Then
                    _stringValue16 = e.Value
                Else
                    e.Valid = False
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1143023942))
                End If
            Else
                _flag13 = False
            End If
        Catch
        End Try
    End Sub
    Private Sub OnCellValueChanged(sender As Object, e As CellValueChangedEventArgs)
    End Sub
End Class
