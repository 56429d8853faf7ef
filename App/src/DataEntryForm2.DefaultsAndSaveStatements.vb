' Resets, fills and binds the editors of a data entry form, and deletes or saves its record
' together with a main grid and a history grid. ResetInputs clears every editor and detaches both
' grids. LoadDefaults fills a few editors, but only when ForceSync is set. ApplyEditorTags writes
' each lookup's source text into its Tag and then binds the lookup from that Tag. CommitAndSave
' pushes pending grid edits and calls SaveRecord, whose batch comes from BuildMainStatements and
' BuildChildStatements appending to the shared SaveParameters list. Several methods swallow errors
' in an empty Catch, while the two statement builders show an alert and rethrow.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One flag drives all six items, so the four buttons and two status items are always shown or
    ''' hidden together; Never takes an item off the bar entirely.
    ''' </summary>
    Private Sub SetBarItemsVisible(ByVal visible As Boolean)
        ButtonItem1.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ButtonItem2.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ButtonItem3.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ButtonItem4.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        StatusItem2.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        StatusItem3.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub
    ''' <summary>
    ''' Everything runs in one Try, so if any assignment throws, the later editors keep their old
    ''' values, _isDirty is not cleared and the grids stay bound, with no message shown.
    ''' </summary>
    Private Sub ResetInputs()
        Try
            TextBox4.Text = String.Empty
            TextEdit4.Text = String.Empty
            ' The user name is refilled from FormLauncher.UserLabel instead of being blanked, so
            ' the form keeps showing the current user after a reset.
            UserNameText.Text = FormLauncher.UserLabel
            EntryDateEdit.Text = String.Empty
            TextField1.Text = String.Empty
            TextField2.Text = String.Empty
            TextEdit5.Text = String.Empty
            TextField3.Text = String.Empty
            TextEdit1.Text = String.Empty
            PrimaryTextEdit.EditValue = String.Empty
            TextBox6.Text = String.Empty
            TextBox9.Text = String.Empty
            TextField4.Text = String.Empty
            TextBox7.Text = String.Empty
            TextBox10.Text = String.Empty
            TextBox11.Text = String.Empty
            TextEdit3.Text = String.Empty
            TextField5.Text = String.Empty
            TextEdit2.Text = String.Empty
            MemoBox.Text = String.Empty
            TextField6.Text = String.Empty
            TextField7.Text = String.Empty
            ' Lookups get DBNull.Value instead of an empty string so they show no selection rather
            ' than looking for a matching empty key.
            LookUpEdit01.EditValue = DBNull.Value
            LookUpBox.EditValue = DBNull.Value
            LookUpEdit02.EditValue = DBNull.Value
            LookUpEdit4.EditValue = DBNull.Value
            LookUpEdit5.EditValue = DBNull.Value
            LookUpEdit03.EditValue = DBNull.Value
            LookUpEdit6.EditValue = DBNull.Value
            LookUpField1.EditValue = DBNull.Value
            LookUpEdit7.EditValue = DBNull.Value
            LookUpField2.EditValue = DBNull.Value
            LookUpField3.EditValue = DBNull.Value
            LookUpField4.EditValue = DBNull.Value
            ValueEdit1.EditValue = DBNull.Value
            ' Numeric editors are reset to 0.0 rather than DBNull, so they read as zero instead of
            ' empty.
            TextEdit6.EditValue = 0.0
            TextField8.Text = String.Empty
            PrimaryCheckBox.Checked = False
            SecondCheckBox.Checked = False
            LookUpField5.EditValue = DBNull.Value
            TextField9.Text = String.Empty
            ValueEdit2.EditValue = 0.0
            ' ThirdCheckBox is the one check box reset to checked; PrimaryCheckBox and
            ' SecondCheckBox go back to unchecked.
            ThirdCheckBox.Checked = True
            TextField10.Text = String.Empty
            TextField11.Text = String.Empty
            TextField12.Text = String.Empty
            TextField13.Text = String.Empty
            TextField14.Text = String.Empty
            TextField15.Text = String.Empty
            TextField16.Text = String.Empty
            LookUpField6.EditValue = DBNull.Value
            LookUpField7.EditValue = DBNull.Value
            ' The dirty flag is cleared before the grids are detached and RefreshData runs, so the
            ' reset itself does not count as an unsaved change.
            _isDirty = False
            _mainGrid.DataSource = Nothing
            _historyGrid.DataSource = Nothing
            ' RefreshData is passed False and runs only after both grid DataSources are Nothing.
            RefreshData(False)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try, so errors reach the caller. ThirdTextEdit and SecondTextEdit are cleared
    ''' only here, not in ResetInputs.
    ''' </summary>
    Private Sub ClearSearchFields()
        ' TextField3, TextEdit1, TextEdit5 and PrimaryTextEdit are also reset in ResetInputs,
        ' although PrimaryTextEdit is cleared here through Text rather than EditValue.
        TextField3.Text = String.Empty
        TextEdit1.Text = String.Empty
        ThirdTextEdit.Text = String.Empty
        TextEdit5.Text = String.Empty
        PrimaryTextEdit.Text = String.Empty
        SecondTextEdit.Text = String.Empty
    End Sub
    ''' <summary>
    ''' When ForceSync is False, nothing here changes and the editors keep whatever ResetInputs or
    ''' the user left in them.
    ''' </summary>
    Private Sub LoadDefaults()
        Try
            If ForceSync Then
                ' Today's short date is written as text, so its format follows
                ' AppHelper.GetTodayShortDate.
                EntryDateEdit.Text = AppHelper.GetTodayShortDate()
                LookUpEdit7.EditValue = 0
                _secondLookUp.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
                ' The settings lookup falls back to String.Empty, so a missing setting is passed
                ' to SetLookUpEditValue as an empty key rather than causing an error.
                GridHelper.SetLookUpEditValue(LookUpField6, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty)), False)
                GridHelper.SetLookUpEditValue(LookUpField7, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty)), False)
                ' UpdateCaptions runs last, after all the defaults are set, so the captions see
                ' the new values.
                UpdateCaptions()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' For each lookup, the Tag is assigned first and then read back with CStr as the second
    ''' argument of BindLookUpFromFile. Reordering a pair would bind that lookup from its old Tag.
    ''' </summary>
    Private Sub ApplyEditorTags()
        Try
            ' Each Tag is put together as a prefix, the FormatLabelText result and a suffix.
            LookUpBox.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(LookUpBox, CStr(LookUpBox.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)
            LookUpEdit02.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(LookUpEdit02, CStr(LookUpEdit02.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)
            LookUpEdit01.Tag = CallerVerifier.GetString2(-1142120051) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143647265), String.Empty, False) & CallerVerifier.GetString2(-1142120136)
            GridHelper.BindLookUpFromFile(LookUpEdit01, CStr(LookUpEdit01.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144329715), String.Empty, False, 12)
            LookUpEdit4.Tag = CallerVerifier.GetString2(-1142120169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143664605), String.Empty, False) & CallerVerifier.GetString2(-1142119788)
            GridHelper.BindLookUpFromFile(LookUpEdit4, CStr(LookUpEdit4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142119853), String.Empty, False, 12)
            LookUpEdit5.Tag = CallerVerifier.GetString2(-1143634818) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143664209), String.Empty, False) & CallerVerifier.GetString2(-1143634941)
            GridHelper.BindLookUpFromFile(LookUpEdit5, CStr(LookUpEdit5.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144265982), String.Empty, False, 12)
            LookUpEdit03.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(LookUpEdit03, CStr(LookUpEdit03.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)
            LookUpField1.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(LookUpField1, CStr(LookUpField1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            ' LookUpField1 to LookUpField4 receive identical Tag text and identical binding
            ' arguments, so all four bind to the same list.
            LookUpField2.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(LookUpField2, CStr(LookUpField2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            LookUpField3.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(LookUpField3, CStr(LookUpField3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            LookUpField4.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(LookUpField4, CStr(LookUpField4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            LookUpEdit6.Tag = CallerVerifier.GetString2(-1142121953) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144439452), String.Empty, False) & CallerVerifier.GetString2(-1142121892)
            GridHelper.BindLookUpFromFile(LookUpEdit6, CStr(LookUpEdit6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144835434), String.Empty, False, 12)
            ' LookUpEdit7's Tag is a single fixed string, with no FormatLabelText part.
            LookUpEdit7.Tag = CallerVerifier.GetString2(-1143842369)
            GridHelper.BindLookUpFromFile(LookUpEdit7, CStr(LookUpEdit7.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' This Tag joins four fixed pieces with three translated pieces, so its text changes
            ' with the current translation.
            _secondLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            ' _secondLookUp is bound with the same fourth argument as LookUpEdit7.
            GridHelper.BindLookUpFromFile(_secondLookUp, CStr(_secondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            LookUpField5.Tag = CallerVerifier.GetString2(-1142054335) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144894249), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
            GridHelper.BindLookUpFromFile(LookUpField5, CStr(LookUpField5.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            LookUpField6.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(LookUpField6, CStr(LookUpField6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
            LookUpField7.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(LookUpField7, CStr(LookUpField7.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)
        Catch ex As Exception
            ' The first failing binding stops the loop, so every later lookup in the list is left
            ' unbound and the alert shows only the message of that exception.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000) 'display toast
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handler deletes the current record. It first checks permission, then
    ''' asks for confirmation, then runs five statements keyed by _recordId.
    ''' </summary>
    Private Sub SaveChanges(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144254003)) Then
                ' A refused permission check shows an error naming level 2 and AppHelper.AppInfo,
                ' and returns without asking for confirmation.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(2) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The default button is Button2 (No), so pressing Enter does not delete, and both No
            ' and Cancel leave the record untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then 'show confirm message command for deleting record
                Dim deleteStatements As New List(Of String)
                ' _recordId is placed between a prefix and a suffix in all five statements. The
                ' statements use two different suffixes, one at positions one, three and four, the
                ' other at positions two and five.
                deleteStatements.Add(CallerVerifier.GetString2(-1142053902) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                deleteStatements.Add(CallerVerifier.GetString2(-1142053976) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                deleteStatements.Add(CallerVerifier.GetString2(-1142053995) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                deleteStatements.Add(CallerVerifier.GetString2(-1142054097) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                deleteStatements.Add(CallerVerifier.GetString2(-1142054113) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                ' The form is closed only on a True result, so when the run fails the form stays
                ' open with its record and _isDirty unchanged.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, deleteStatements, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ' The registered grid form, if one exists, reloads so the deleted record
                    ' disappears from it.
                    If ServiceRegistry.GetRecordGridForm9() IsNot Nothing Then ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)
                    SaveCompleted = True
                    _isDirty = False
                    Me.Close() 'close form if deleted
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub CloseForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Or does not short-circuit, so IsSyncRunning is always called even when AccessMode is 2.
    ''' Either condition alone disables all nine buttons, and nothing here enables them again.
    ''' </summary>
    Private Sub DisableRestrictedControls()
        Try
            If DataImportHelper.IsSyncRunning() Or WinScpTransfer.DefaultSettings.AccessMode = 2 Then
                Button1.Enabled = False
                Button2.Enabled = False
                SimpleButton4.Enabled = False
                _ninthButton.Enabled = False
                ActionButton1.Enabled = False
                ActionButton2.Enabled = False
                SimpleButton2.Enabled = False
                SimpleButton3.Enabled = False
                ActionButton3.Enabled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub ReservedHandler()
    End Sub
    ''' <summary>
    ''' Walks every data row of the main grid and appends one statement per new or changed row to
    ''' SaveParameters, then one per key in MainDeletedKeys. Example with ForceSync False and rows
    ''' in the states Added, Unchanged and Modified: row 0 goes through BuildUpdateScript, row 1 is
    ''' skipped and row 2 goes through BuildInsertScript, followed by one statement per deleted key.
    ''' </summary>
    Private Sub BuildMainStatements()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim rowCount As Integer = _mainGridView.DataRowCount
            ' With an empty grid the upper bound is -1 and the loop body never runs.
            Dim seekArgumentsSelector As Integer = rowCount - 1
            For i = 0 To seekArgumentsSelector
                ' _currentRow is a shared field, so after the loop it holds the last row visited.
                _currentRow = _mainGridView.GetDataRow(i)
                If _currentRow.RowState <> DataRowState.Unchanged Or ForceSync Then
                    ' With ForceSync set, every row takes this branch whatever its state,
                    ' including Unchanged rows, so a full sync rebuilds the whole grid.
                    If _currentRow.RowState = DataRowState.Added Or ForceSync Then
                        ' MainValueBuffer is reused for every row and is refilled from row i just
                        ' before each Build call, so each statement reflects only its own row.
                        GridHelper.GetRowValuesByFields(_mainGridView, i, MainFieldList, MainValueBuffer)
                        SaveParameters.Add(GridHelper.BuildUpdateScript(_mainGridView, TableName, MainKeyFieldName, MainTableDescriptor, MainFieldList, MainValueBuffer, MainParameterNames, MainTypeNames, False))
                    ElseIf _currentRow.RowState = DataRowState.Modified And Not ForceSync Then
                        ' CInt on the key cell throws if the key is empty or null. The Catch then
                        ' shows the error and rethrows, so SaveRecord sends none of the statements
                        ' built so far.
                        DataAccess2.FillListFromReader(MainUpdateKeys, ParentTableName, MainFieldList, MainKeyFieldName, CInt(_mainGridView.GetRowCellValue(i, _mainGridView.Columns.ColumnByFieldName(MainKeyFieldName))), String.Empty, 10)
                        ' MainUpdateKeys was filled for this row's key by the previous line and is
                        ' passed into BuildInsertScript.
                        GridHelper.GetRowValuesByFields(_mainGridView, i, MainFieldList, MainValueBuffer)
                        SaveParameters.Add(GridHelper.BuildInsertScript(_mainGridView, TableName, MainKeyFieldName, CInt(_mainGridView.GetRowCellValue(i, _mainGridView.Columns.ColumnByFieldName(MainKeyFieldName))), MainTableDescriptor, MainFieldList, MainUpdateKeys, MainValueBuffer, False))
                    End If
                End If
            Next
            ' Deleted keys are appended after all row statements, so within this method's output
            ' they come last.
            Dim seekArguments As Integer = MainDeletedKeys.Count - 1
            For j = 0 To seekArguments
                ' The key is appended directly at the end of the text, after TableName and
                ' MainKeyFieldName.
                SaveParameters.Add(CallerVerifier.GetString2(-1144253916) & TableName & CallerVerifier.GetString2(-1144252861) & MainKeyFieldName & CallerVerifier.GetString2(-1144252835) & MainDeletedKeys(j))
            Next
        Catch ex As Exception
            ' SaveRecord catches this and returns False, so an incomplete batch is not sent.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Works like BuildMainStatements but over the history grid with the Child settings. It appends
    ''' to the same SaveParameters list, so the order in which the two builders are called sets the
    ''' order of the batch.
    ''' </summary>
    Private Sub BuildChildStatements()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim rowCount As Integer = _historyGridView.DataRowCount
            Dim seekArgumentsSelector As Integer = rowCount - 1
            For i = 0 To seekArgumentsSelector
                _currentRow = _historyGridView.GetDataRow(i)
                If _currentRow.RowState <> DataRowState.Unchanged Or ForceSync Then
                    If _currentRow.RowState = DataRowState.Added Or ForceSync Then
                        GridHelper.GetRowValuesByFields(_historyGridView, i, ChildFieldList, ChildValueBuffer)
                        SaveParameters.Add(GridHelper.BuildUpdateScript(_historyGridView, ChildTableName, ChildKeyFieldName, ChildTableDescriptor, ChildFieldList, ChildValueBuffer, ChildParameterNames, ChildTypeNames, False))
                    ElseIf _currentRow.RowState = DataRowState.Modified And Not ForceSync Then
                        ' Unlike the main grid, which uses FillListFromReader with
                        ' ParentTableName, this fills ChildUpdateKeys through
                        ' FillControlsFromReader with ChildKeyColumn. A null or empty key cell
                        ' makes CInt throw here too.
                        DataAccess2.FillControlsFromReader(ChildUpdateKeys, ChildKeyColumn, ChildKeyFieldName, CInt(_historyGridView.GetRowCellValue(i, _historyGridView.Columns.ColumnByFieldName(ChildKeyFieldName))), String.Empty, 10, Nothing)
                        GridHelper.GetRowValuesByFields(_historyGridView, i, ChildFieldList, ChildValueBuffer)
                        SaveParameters.Add(GridHelper.BuildInsertScript(_historyGridView, ChildTableName, ChildKeyFieldName, CInt(_historyGridView.GetRowCellValue(i, _historyGridView.Columns.ColumnByFieldName(ChildKeyFieldName))), ChildTableDescriptor, ChildFieldList, ChildUpdateKeys, ChildValueBuffer, False))
                    End If
                End If
            Next
            ' The keys for the child table are read from DeletedKeys, not from a list with a Child
            ' prefix.
            Dim seekArguments As Integer = DeletedKeys.Count - 1
            For j = 0 To seekArguments
                SaveParameters.Add(CallerVerifier.GetString2(-1144253916) & ChildTableName & CallerVerifier.GetString2(-1144252861) & ChildKeyFieldName & CallerVerifier.GetString2(-1144252835) & DeletedKeys(j))
            Next
        Catch ex As Exception
            ' SaveRecord catches this and returns False, so an incomplete batch is not sent.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Both grid editors are closed first so that a cell still being edited is written into its row
    ''' before the rows are validated and saved.
    ''' </summary>
    Private Sub CommitAndSave(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ButtonItem5.ItemClick
        Try
            _historyGridView.CloseEditor()
            _mainGridView.CloseEditor()
            ' And does not short-circuit, so UpdateCurrentRow runs on both views even if the first
            ' one fails. Saving goes ahead only when both succeed.
            If _mainGridView.UpdateCurrentRow() And _historyGridView.UpdateCurrentRow() Then
                If SaveRecord() Then
                    ' The dirty flag is cleared only after a True result from SaveRecord. A failed
                    ' save keeps the form marked dirty.
                    _isDirty = False
                    If ServiceRegistry.GetRecordGridForm9() IsNot Nothing Then
                        ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)
                        ' Grid captions are refreshed only when the registered grid form exists
                        ' and _gridView is set.
                        If _gridView IsNot Nothing Then
                            UpdateGridCaptions()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the count is 10 or more and False below that. For example, 9 gives False
    ''' and 10 gives True.
    ''' </summary>
    Private Function CheckRecordLimit() As Boolean
        Try
            ' The query text is stored in the shared DataAccess.ControlTypeName and then read back
            ' as the argument, so it replaces whatever value that field held before.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143510494)
            Dim recordCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If recordCount >= 10 Then
                Return True
            Else
                Return False
            End If
        Catch
            ' Any failure, including in the query or in the conversion, is treated like reaching
            ' the limit and returns True.
            Return True
        End Try
    End Function
End Class
