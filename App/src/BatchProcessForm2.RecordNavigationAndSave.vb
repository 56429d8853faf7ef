' Handles saving, validating and navigating a record in this form, and builds change statements
' for its detail grid. The shared flag _isModified is raised by the MarkDirty handlers and
' RefreshDetails. ConfirmDiscardChanges, DeleteRecord and SaveRecord read or clear it;
' HasUnsavedChanges also checks grid row states and _deletedKeys. Selecting a category leads
' through LoadRecord to RecalculateTotals, and selecting an item leads through RefreshDetails to
' the same recalculation. LoadPendingChanges turns grid rows and _deletedKeys into
' _pendingStatements, so _detailTable, _keyField, _fieldNames and the column lists must be filled
' before it runs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class BatchProcessForm2
    Inherits XtraForm

#Region "Declare"

    ''' <summary>
    ''' Raised by every MarkDirty handler and by RefreshDetails. Cleared only after a successful
    ''' SaveRecord or when the user answers No in DeleteRecord. ConfirmDiscardChanges and
    ''' DeleteRecord prompt only while it is True.
    ''' </summary>
    Private _isModified As Boolean
    ''' <summary>
    ''' Read from the category settings row in LoadRecord. When True, the value box gets the next
    ''' number and both code boxes are locked.
    ''' </summary>
    Private _autoCreateCode As Boolean
    ''' <summary>
    ''' Scratch reference reused for each grid row in LoadPendingChanges; after the loop it still
    ''' points at the last row visited.
    ''' </summary>
    Private _currentRow As DataRow
    ''' <summary>
    ''' Table name spliced into every script and delete statement built by LoadPendingChanges; it is
    ''' not assigned here, so it must be set before that method runs.
    ''' </summary>
    Private _detailTable As String
    ''' <summary>
    ''' Passed unchanged to both script builders in LoadPendingChanges.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists
    ''' <summary>
    ''' Refilled for each scripted row by GetRowValuesByFields, in the order of _fieldNames.
    ''' </summary>
    Private _rowValues As List(Of String)
    ''' <summary>
    ''' Refilled from the database only for modified rows with a positive key, so it lines up with
    ''' _rowValues when BuildInsertScript receives both.
    ''' </summary>
    Private _originalValues As List(Of String)
    ''' <summary>
    ''' Field order shared by _rowValues and _originalValues; both lists are indexed against it.
    ''' </summary>
    Private _fieldNames As List(Of String)
    ''' <summary>
    ''' Used only by the new-row branch of LoadPendingChanges, together with _insertDefaults.
    ''' </summary>
    Private _insertColumns As List(Of String)
    Private _insertDefaults As List(Of String)
    ''' <summary>
    ''' Taken from CategoryLookUp in LoadRecord and spliced into both the settings query and the
    ''' next-number query.
    ''' </summary>
    Private _categoryId As Integer
    ''' <summary>
    ''' Read from the category settings row and reset to False when no valid category is selected.
    ''' </summary>
    Private _categoryFlag As Boolean
    ''' <summary>
    ''' Read from the category settings row; it directly sets ToolbarButtonNine.Enabled and is False
    ''' whenever no valid category is chosen.
    ''' </summary>
    Private _canEditCode As Boolean

#End Region

    ''' <summary>
    ''' Finalizes the current record. It checks the feature permission and the blocking rules, asks
    ''' for confirmation, then runs three statement strings as one batch. Only when the batch
    ''' succeeds does it log, recount the category, reload the grid form if one exists, and close
    ''' this window.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' A failed level-4 feature check shows an error that includes the number 4 and
            ' AppHelper.AppInfo, then leaves before any data work.
            If Not MainMenuHelper.IsFeatureAllowed(4, CallerVerifier.GetString2(-1144254003)) = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 4 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' ValidateAgainstRules returns True only after it has already shown the blocking rule
            ' text, so True here means stop silently.
            If ValidateAgainstRules(CStr(_recordId)) = True Then Exit Sub

            ' Button2 is the default, so pressing Enter chooses No. Only Yes continues; No and
            ' Cancel both leave without changes.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim queries As New List(Of String)()
                ' IsDirty selects the form of the first string: when True the record id is spliced
                ' in twice, otherwise once. The same flag makes LoadRecord use SqlClient instead
                ' of OleDb.
                If DataAccess.IsDirty Then
                    queries.Add(CallerVerifier.GetString2(-1144823873) & _recordId.ToString & CallerVerifier.GetString2(-1144504135) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                Else
                    queries.Add(CallerVerifier.GetString2(-1144840054) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                queries.Add(CallerVerifier.GetString2(-1144833843) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))

                ' The third string places _defaultTitle ahead of the record id.
                queries.Add(CallerVerifier.GetString2(-1144253916) & _defaultTitle & CallerVerifier.GetString2(-1144253943) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))

                ' The follow-up steps run only on a True result. On failure the form stays open
                ' and _isModified keeps its value.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, queries, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                    MainMenuHelper.WriteLog(9, ItemSearchLookUp.Text)
                    SalesReports.ProcessRecordCount(CInt(CategoryLookUp.EditValue))
                    If ServiceRegistry.GetRecordGridForm25() IsNot Nothing Then ServiceRegistry.GetRecordGridForm25().ReloadData(Nothing, Nothing)
                    ' Clearing _isModified before Close makes ConfirmDiscardChanges and
                    ' DeleteRecord see the form as clean.
                    _closeOnNoRecord = True
                    _isModified = False

                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception, including one from the batch runner, is shown with its message in a
            ' timed alert with duration argument 10000.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub CloseForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Me.Close()
    End Sub

#Region "Form Load"

    Private Sub PrepareEmptyState()
        Try

        Catch
        End Try

    End Sub

#End Region

    Private Sub InitializeLayout()

    End Sub

    ''' <summary>
    ''' Walks every data row of DetailGridView and appends one statement per qualifying row to
    ''' _pendingStatements, then one per entry in _deletedKeys. Rows that are Added, have key 0, or
    ''' are scripted while _autoNumberNewRows is on go to BuildUpdateScript with the insert columns
    ''' and defaults. Modified rows with a positive key go to BuildInsertScript, which also receives
    ''' freshly read original values.
    ''' </summary>
    Private Sub LoadPendingChanges(ByVal clearPending As Boolean)
        Try
            Dim i As Integer
            Dim keyValue As Integer
            Dim j As Integer
            Dim rowCount As Integer = DetailGridView.DataRowCount
            ' With clearPending False, new statements are appended to whatever is already pending,
            ' so two calls without clearing add each row twice.
            If clearPending Then _pendingStatements.Clear()
            For i = 0 To rowCount - 1
                _currentRow = DetailGridView.GetDataRow(i)
                ' When _autoNumberNewRows is True every row qualifies, even Unchanged ones, and
                ' the first branch scripts all of them.
                If _currentRow.RowState <> DataRowState.Unchanged Or _autoNumberNewRows Then
                    keyValue = AppHelper.ToInt32Safe(DetailGridView.GetRowCellValue(i, DetailGridView.Columns.ColumnByFieldName(_keyField)))
                    ' Example: a Modified row with key 0 takes this branch. A Modified row with
                    ' key 15 takes the next one. A Modified row with key -3, or a row in any other
                    ' state with a positive key, matches neither branch and adds nothing.
                    If _currentRow.RowState = DataRowState.Added Or _autoNumberNewRows Or keyValue = 0 Then
                        GridHelper.GetRowValuesByFields(DetailGridView, i, _fieldNames, _rowValues)
                        _pendingStatements.Add(GridHelper.BuildUpdateScript(DetailGridView, _detailTable, _keyField, _columnLists, _fieldNames, _rowValues, _insertColumns, _insertDefaults, False))
                    ElseIf _currentRow.RowState = DataRowState.Modified And Not _autoNumberNewRows And keyValue > 0 Then
                        ' Original values are read again for this key before comparing, and they
                        ' overwrite the previous row's list.
                        DataAccess2.FillListFromReader(_originalValues, _formatText, _fieldNames, _keyField, keyValue, String.Empty, 10)
                        GridHelper.GetRowValuesByFields(DetailGridView, i, _fieldNames, _rowValues)
                        _pendingStatements.Add(GridHelper.BuildInsertScript(DetailGridView, _detailTable, _keyField, keyValue, _columnLists, _fieldNames, _originalValues, _rowValues, False))
                    End If
                End If
            Next
            ' Each deleted key yields one statement made from _detailTable, _keyField and the key
            ' as text.
            For j = 0 To _deletedKeys.Count - 1
                _pendingStatements.Add(CallerVerifier.GetString2(-1144253916) & _detailTable & CallerVerifier.GetString2(-1144252861) & _keyField & CallerVerifier.GetString2(-1144252835) & _deletedKeys(j))
            Next
        Catch ex As Exception
            ' An exception stops the walk partway through; statements already added stay in
            ' _pendingStatements.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
        End Try
    End Sub

#Region "Validation"

    ''' <summary>
    ''' Returns True only when the rule query yields non-empty text. In that case it has shown that
    ''' text and the caller must abort.
    ''' </summary>
    Private Function ValidateAgainstRules(ByVal recordKey As String) As Boolean
        Try
            ' The check runs only when PageSize is positive and IsDirty is True; otherwise the
            ' result is False. The And operator evaluates both sides.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then
                ' The query text is stored in the shared DataAccess.ControlTypeName with recordKey
                ' spliced in five times, replacing the previous value there; LoadRecord also
                ' writes this property.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144833912) & recordKey & CallerVerifier.GetString2(-1144833970) & recordKey & CallerVerifier.GetString2(-1144834002) & recordKey & CallerVerifier.GetString2(-1144834033) & recordKey & CallerVerifier.GetString2(-1144833556) & recordKey & CallerVerifier.GetString2(-1144100262)
                Dim ruleText As String = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                If ruleText.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833598)) & ruleText & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1144833677)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
            End If
            Return False
        Catch
            ' A failing lookup, such as a null result reaching .Length, lands here and returns
            ' False, so the save goes ahead.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when _isModified is set, any grid row is not Unchanged, or _deletedKeys has
    ''' entries. Example: no flag, all rows Unchanged and one deleted key gives True. _lastRow is
    ''' used as scratch, and any exception yields False.
    ''' </summary>
    Private Function HasUnsavedChanges() As Boolean
        Try
            If _isModified = True Then Return True

            Dim rowCount As Integer
            rowCount = DetailGridView.DataRowCount

            Dim i As Integer
            For i = 0 To rowCount - 1
                _lastRow = DetailGridView.GetDataRow(i)
                If _lastRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            If _deletedKeys.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks the inputs in a fixed order: date, item, category, value text, at least one grid row,
    ''' then the activation condition. The first failure shows its own message and returns False, so
    ''' only one problem is reported per call.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not IsDate(DateSelector.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144476501)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833296)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The value box fails when it is empty or equals one fixed string.
            If ValueTextBox.Text.Length = 0 Or ValueTextBox.Text = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833391)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If DetailGridView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833482)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' CheckActivation is consulted only when SentinelValue equals 784512 and element 7 of
            ' CodeChars equals a fixed string. A True result then blocks the save with an error.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                If MainMenuHelper.CheckActivation() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833093)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch
            ' Any exception makes the input count as invalid.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With no unsaved edits this resets the window to a new record: auto-numbering on, id 0,
    ''' search cleared, data reloaded. With edits, No drops them and resets the form.
    ''' </summary>
    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _isModified Then
                Dim dialogState As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                ' Yes saves through SavePendingRecord without calling ValidateInput first and does
                ' not reset the form afterwards.
                If dialogState = DialogResult.Yes Then
                    SavePendingRecord(Nothing, Nothing)
                ElseIf dialogState = DialogResult.Cancel Then
                    Return
                ElseIf dialogState = DialogResult.No Then
                    ' Clearing the flag first makes the recursive call take the reset branch, so
                    ' the recursion is only one level deep.
                    _isModified = False
                    DeleteRecord(sender, e)
                End If

            Else
                ' The state is set before LoadFormData runs: auto-numbering on, filter applied, id
                ' 0, search cleared. The load therefore sees a new, empty record.
                _autoNumberNewRows = True
                ApplyActiveFilter2()
                _recordId = 0
                SearchTextBox.Text = String.Empty
                LoadFormData(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only raises _isModified. MarkDirtyFromEditor, MarkDirtyOnDate, MarkDirtyOnText and
    ''' MarkDirtyOnCheck do exactly the same.
    ''' </summary>
    Private Sub MarkDirty(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
    End Sub

    Private Sub MarkDirtyFromEditor(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
    End Sub

    ''' <summary>
    ''' Besides marking the form dirty, reloads the category settings through LoadRecord; anything
    ''' that escapes it is ignored.
    ''' </summary>
    Private Sub MarkDirtyAndRefresh(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
        Try
            LoadRecord()
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sets GetFilterEdit to GetValueEdit plus _priority times CodeTextBox, and subtracts _balance
    ''' when not auto-numbering. Example: value 100, priority 1, code 5 gives 105, and with balance
    ''' 20 gives 85; priority -1 gives 95 and 75. The late-bound object arithmetic can throw, which
    ''' leaves the previous value in place.
    ''' </summary>
    Private Sub RecalculateTotals()
        Try
            If _autoNumberNewRows Then
                GetFilterEdit.EditValue = GetValueEdit.EditValue + _priority * CodeTextBox.EditValue
            Else
                GetFilterEdit.EditValue = GetValueEdit.EditValue + _priority * CodeTextBox.EditValue
                GetFilterEdit.EditValue = GetFilterEdit.EditValue - _balance
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Clears the code and value boxes. When the category is valid, it reads one settings row
    ''' through SqlClient if IsDirty is True, otherwise through OleDb. It then stores the flags,
    ''' recomputes totals, and fills the code, notes, tooltip and next number. The Finally block
    ''' always closes any open reader and runs UpdateItemTag and ConfigureLookupEditor(True), even
    ''' after an early Exit Sub.
    ''' </summary>
    Private Sub LoadRecord()
        Dim sqlReader As SqlDataReader = Nothing
        Dim oleReader As OleDbDataReader = Nothing
        Try
            FilterTextBox.EditValue = String.Empty
            ValueTextBox.EditValue = String.Empty

            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                _categoryId = CInt(CategoryLookUp.EditValue)
                ' The settings query text is kept in _lastError. It is built from three qualified
                ' paths and ends with _categoryId.
                _lastError = CallerVerifier.GetString2(-1144832778) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) _
                        & CallerVerifier.GetString2(-1144832896) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) _
                        & CallerVerifier.GetString2(-1144832919) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), CallerVerifier.GetString2(-1144100244)) _
                        & CallerVerifier.GetString2(-1144832960) & _categoryId.ToString & CallerVerifier.GetString2(-1144100262)

                Dim noteText As String
                Dim hintText As String
                Dim codeText As String
                If DataAccess.IsDirty Then
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _lastError, True)
                    ' Only the first row is read. With no rows the user is warned and the method
                    ' exits with the boxes cleared while the flags keep their earlier values.
                    If sqlReader.HasRows = True Then
                        sqlReader.Read()
                        ' A DBNull in any of these columns makes the conversion throw. The alert
                        ' is shown and Finally still closes the reader.
                        _priority = CShort(sqlReader(CallerVerifier.GetString2(-1144858664)))
                        _autoCreateCode = CBool(sqlReader(CallerVerifier.GetString2(-1144901792)))
                        _canEditCode = CBool(sqlReader(CallerVerifier.GetString2(-1144374668)))
                        _categoryFlag = CBool(sqlReader(CallerVerifier.GetString2(-1144901818)))
                        codeText = CStr(sqlReader(CallerVerifier.GetString2(-1144833012)))
                        noteText = CStr(sqlReader(CallerVerifier.GetString2(-1144295346)))
                        hintText = CStr(sqlReader(CallerVerifier.GetString2(-1144832993)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    sqlReader.Close()
                    ' Setting the reader to Nothing after closing it keeps Finally from closing it
                    ' a second time.
                    sqlReader = Nothing
                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _lastError, True)
                    If oleReader.HasRows = True Then
                        oleReader.Read()
                        _priority = CShort(oleReader(CallerVerifier.GetString2(-1144858664)))
                        _autoCreateCode = CBool(oleReader(CallerVerifier.GetString2(-1144901792)))
                        _canEditCode = CBool(oleReader(CallerVerifier.GetString2(-1144374668)))
                        _categoryFlag = CBool(oleReader(CallerVerifier.GetString2(-1144901818)))
                        codeText = CStr(oleReader(CallerVerifier.GetString2(-1144833012)))
                        noteText = CStr(oleReader(CallerVerifier.GetString2(-1144295346)))
                        hintText = CStr(oleReader(CallerVerifier.GetString2(-1144832993)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If

                ' Runs after _priority has been refreshed, so the totals use the new category's
                ' priority.
                RecalculateTotals()

                FilterTextBox.EditValue = codeText

                If _autoCreateCode Then
                    ' The next number is the scalar result plus one; for example, 41 becomes 42.
                    ' This overwrites the shared ControlTypeName again.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144488681) & _categoryId.ToString & CallerVerifier.GetString2(-1144100262)
                    ValueTextBox.EditValue = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) + 1
                    ' Both boxes are locked when numbering is automatic, so the generated code
                    ' cannot be edited.
                    FilterTextBox.Enabled = False
                    ValueTextBox.Enabled = False
                Else
                    FilterTextBox.Enabled = True
                    ValueTextBox.Enabled = True
                End If
                ToolbarButtonNine.Enabled = _canEditCode
                CategoryLookUp.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), hintText, String.Empty, False)
                GetNotesMemo.Text = noteText
            Else
                ' Without a valid category, only these fields and flags are reset; _priority and
                ' _autoCreateCode keep the values from the last valid category.
                FilterTextBox.EditValue = String.Empty
                ValueTextBox.EditValue = String.Empty
                GetNotesMemo.EditValue = String.Empty
                _canEditCode = False
                _categoryFlag = False
                CategoryLookUp.SuperTip = Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString, 10000)
        Finally
            If sqlReader IsNot Nothing Then sqlReader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            UpdateItemTag()
            ConfigureLookupEditor(True)
        End Try
    End Sub

    Private Sub MarkDirtyOnDate(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
    End Sub

    Private Sub MarkDirtyOnText(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
    End Sub

    Private Sub MarkDirtyOnCheck(ByVal sender As Object, ByVal e As EventArgs)
        _isModified = True
    End Sub

    ''' <summary>
    ''' Returns True when the caller may move on. A clean form passes without a prompt. Yes passes
    ''' only after ValidateInput succeeds and the record is saved. No passes without clearing
    ''' _isModified. Cancel, invalid input or an exception returns False.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If _isModified = False Then
                Return True
            End If
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                If Not ValidateInput() Then Return False
                SavePendingRecord(Nothing, Nothing)
                Return True
            ElseIf answer = DialogResult.No Then
                Return True
            ElseIf answer = DialogResult.Cancel Then
                Return False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507291) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each navigation handler asks ConfirmDiscardChanges first. The grid helper returns the value
    ''' of a fixed column for the newly focused row, and -1 means nothing to load, so LoadPage is
    ''' skipped.
    ''' </summary>
    Private Sub MoveFirst(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Return
        _currentPage = GridHelper.FocusFirstRowAndGetInt(_detailView, CallerVerifier.GetString2(-1144101327))
        If _currentPage > -1 Then LoadPage(_currentPage)
    End Sub

    Private Sub MovePrevious(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Return
        _currentPage = GridHelper.MoveToPreviousRowValue(_detailView, CallerVerifier.GetString2(-1144101327))
        If _currentPage > -1 Then LoadPage(_currentPage)
    End Sub

    Private Sub MoveNext2(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Return
        _currentPage = GridHelper.MoveToNextRowValue(_detailView, CallerVerifier.GetString2(-1144101327))
        If _currentPage > -1 Then LoadPage(_currentPage)
    End Sub

    Private Sub MoveLast(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Return
        _currentPage = GridHelper.FocusLastRowAndGetInt(_detailView, CallerVerifier.GetString2(-1144101327))
        If _currentPage > -1 Then LoadPage(_currentPage)
    End Sub

    Private Sub OpenLookup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                ' With a valid item, opens the search grid positioned on that item; otherwise
                ' opens a plain search with mode 3.
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ItemSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ItemSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, ItemSearchLookUp, False, Nothing, 3)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F5 starts a new record through DeleteRecord, F6 saves pending work, F7 finalizes through
    ''' SaveRecord, and F9 shows a message ending in 4.
    ''' </summary>
    Private Sub HandleShortcutKeys(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            DeleteRecord(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SavePendingRecord(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then SaveRecord(Nothing, Nothing)
        ' Alt+Shift+F10 changes the button caption and sets _captionToggled, which PrintRecord
        ' passes to PrintDocument. The plain F10 check ignores modifiers, so the same keystroke
        ' also opens the preview.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            ToolbarButtonNine.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144743089))
            _captionToggled = True
        End If
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 4, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.F10 Then
            ReportHelper.ShowControlPreview(Me, String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Prints only when HasUnsavedChanges is False. With changes, Yes validates and saves but does
    ''' not print in the same click, and No and Cancel leave without printing. Errors are shown in a
    ''' message box.
    ''' </summary>
    Private Sub PrintRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If HasUnsavedChanges() Then
                Dim dialogState As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144832530)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dialogState = DialogResult.Yes Then
                    If Not ValidateInput() Then Return
                    SavePendingRecord(Nothing, Nothing)
                Else
                    If dialogState = DialogResult.No Then Return
                    If dialogState = DialogResult.Cancel Then Return
                End If
            Else
                ReportContext.PrintState.PrintDocument(Me, _recordId, _captionToggled, True, True, True, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the form dirty. For a selected item it fills five text boxes, _hasDocument and
    ''' GetValueEdit from scalar lookups keyed by the item id; otherwise it clears them. Finally
    ''' always recalculates totals from whatever GetValueEdit now holds.
    ''' </summary>
    Private Sub RefreshDetails(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _isModified = True
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                ' A Nothing EditValue throws here. The alert is shown and totals are still
                ' recalculated.
                If ItemSearchLookUp.EditValue.ToString.Length > 0 Then
                    ' The key passes through CInt, so a value CInt cannot convert throws before
                    ' any lookup runs.
                    Dim itemKey As String = CInt(ItemSearchLookUp.EditValue).ToString
                    QuantityTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144832271) & itemKey)
                    PriceTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144832339) & itemKey & CallerVerifier.GetString2(-1144100262))
                    NotesTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144832448) & itemKey & CallerVerifier.GetString2(-1144100262))
                    DiscountTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144832060) & itemKey)
                    _hasDocument = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832068), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144832121) & itemKey)
                    Dim linkedId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144832159) & itemKey & CallerVerifier.GetString2(-1144253922))
                    ' The reference text is looked up only for a positive linked id; zero or a
                    ' negative value clears it.
                    If linkedId > 0 Then
                        ReferenceTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144832197) & linkedId.ToString & CallerVerifier.GetString2(-1144100262))
                    Else
                        ReferenceTextBox.Text = String.Empty
                    End If
                    GetValueEdit.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144848180) & itemKey)
                End If
            Else
                QuantityTextBox.Text = String.Empty
                PriceTextBox.Text = String.Empty
                ReferenceTextBox.Text = String.Empty
                NotesTextBox.Text = String.Empty
                DiscountTextBox.Text = String.Empty
                GetValueEdit.EditValue = 0
                _hasDocument = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507133) & ex.Message.ToString, 10000)
        Finally
            RecalculateTotals()
        End Try
    End Sub

    ''' <summary>
    ''' Once committed, a row added here has state Added, so LoadPendingChanges scripts it through
    ''' its new-row branch.
    ''' </summary>
    Private Sub AddNewGridRow(ByVal sender As Object, ByVal e As EventArgs)
        DetailGridView.AddNewRow()
    End Sub
End Class
