' Handles the form's toolbar, key and editor events. These save the current record as an insert or
' an update, move grid focus to the first, next, previous or last row, check lookup editor text
' against a fixed list, and open owned child, picker and report forms. Most handlers share
' _pageIndex, the id of the record being edited, where 0 means no record yet. Rebinding after a
' save happens only when _currentPageKey is non-empty, and _lastFilter holds the last SQL text
' that was built. Child windows open only when FormLauncher.ActivateOwnedForm returns False for
' their key, and each is registered with AddOwnedForm before Show.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ConfigurationForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
#End Region

#Region "Methods"
    ''' <summary>
    ''' The save button is disabled for the whole run and re-enabled in Finally, which also runs
    ''' after the Exit Sub paths inside Try, so a failed validation or an empty SQL text never
    ''' leaves the button disabled. With _allowMultiple the record is inserted; otherwise the record
    ''' keyed by _pageIndex is updated. Any exception ends in a timed alert with its message.
    ''' </summary>
    Private Sub SaveRecord(sender As Object, e As ItemClickEventArgs)
        Try
            'Salvo il dato
            SecondBarButton.Enabled = False
            If Not ValidateInput() Then Exit Sub
            If _allowMultiple Then
                'Salvo come Nuovo Record
                _lastFilter = CStr(DataAccess2.BuildSaveSql(Me, _caption, _dataSourceName, _cachedEntry, _controls, Nothing, Nothing, String.Empty, String.Empty))
                If _lastFilter = String.Empty Then
                    XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144251665)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' The scalar returned by the transactional execute is taken as the new id. Only a
                ' positive id continues, so 0 or a negative value leaves _pageIndex, the grid and
                ' the caption unchanged.
                Dim id As Integer = DataAccess2.ExecuteScalarInTransaction(_lastFilter, True)
                If id > 0 Then
                    ' From here _pageIndex points at the inserted row. OpenDetailForm,
                    ' OpenNewItemForm, DeleteSelectedRecord and ValidateChangingSelection all act
                    ' only when it is non-zero.
                    _pageIndex = id
                    ' A follow-up statement is assembled from fixed pieces, with
                    ' DataAccess.ExportFolderName inserted between consecutive pieces and the new
                    ' id placed before the final piece. It is kept in the shared
                    ' DataAccess.ControlTypeName and then copied to a local.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143350838) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350853) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350897) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350884) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350943) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350965) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350958) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350996) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350990) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143351040) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350548) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350541) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350590) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350613) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143350599) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144132016) & id.ToString() & CallerVerifier.GetString2(-1144100262)
                    Dim sql As String = DataAccess.ControlTypeName
                    Dim message As String = String.Empty
                    Dim affected As Integer = 0
                    ' The message and affected count start out empty and 0 before the call.
                    DataAccess2.ExecuteNonQueryWithProgress(sql, message, affected, 30)

                    ' Rebinding reloads the grid from the page key. The focus is then moved to the
                    ' row whose value matches the new id as text, so the saved record stays
                    ' selected.
                    If _currentPageKey.Length > 0 Then
                        DataAccess2.BindGridFromCode(_gridControl, _currentPageKey)
                        GridHelper.FocusRowByValue(_gridView, CStr(id), _currentUser)
                    End If
                    ' The caption changes only after a positive id came back, so a failed insert
                    ' keeps the old text.
                    SecondBarButton.Caption = Translate(CallerVerifier.GetString2(-1144204378))
                End If
            Else
                ' The update statement uses _pageIndex as the key of the record to change and runs
                ' in its own transaction, then the grid is rebound and refocused on that id.
                _lastFilter = CStr(DataAccess2.BuildUpdateSql(Me, _caption, _dataSourceName, _cachedEntry, _controls, _pageIndex, Nothing, Nothing, String.Empty, False, String.Empty))
                DataAccess2.ExecuteNonQueryTransacted(_lastFilter)
                If _currentPageKey.Length > 0 Then
                    DataAccess2.BindGridFromCode(_gridControl, _currentPageKey)
                    GridHelper.FocusRowByValue(_gridView, CStr(_pageIndex), _currentUser)
                End If
                ' Each lookup is compared with a value cached earlier. Either one differing shows
                ' its own three-part warning, with parts joined by the same separator string, so
                ' one save can raise two messages.
                If _cachedFirstValue <> QuaternaryLookUp.EditValue Then
                    XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143350643)) & CallerVerifier.GetString2(-1144108132) & Translate(CallerVerifier.GetString2(-1143350332)) & CallerVerifier.GetString2(-1144108132) & Translate(CallerVerifier.GetString2(-1143350053)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                If _cachedSecondValue <> PrimaryLookUp.EditValue Then
                    XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143350250)) & CallerVerifier.GetString2(-1144108132) & Translate(CallerVerifier.GetString2(-1143349975)) & CallerVerifier.GetString2(-1144108132) & Translate(CallerVerifier.GetString2(-1143349598)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If
        Catch ex As Exception
            ' Errors from building or running SQL end here rather than reaching the caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SecondBarButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' The GridHelper result is stored in _focusedRowIndex. Only a value above -1 triggers
    ''' ReloadGrid, so -1 leaves the displayed record as it is. The next, previous and last handlers
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub LocateFirstRow(sender As Object, e As ItemClickEventArgs)
        _focusedRowIndex = GridHelper.FocusFirstRowAndGetInt(_gridView, _currentUser)
        If _focusedRowIndex > -1 Then
            ReloadGrid(_focusedRowIndex)
        End If
    End Sub
    Private Sub LocateSecondRow(sender As Object, e As ItemClickEventArgs)
        _focusedRowIndex = GridHelper.MoveToNextRowValue(_gridView, _currentUser)
        If _focusedRowIndex > -1 Then
            ReloadGrid(_focusedRowIndex)
        End If
    End Sub
    Private Sub LocateThirdRow(sender As Object, e As ItemClickEventArgs)
        _focusedRowIndex = GridHelper.MoveToPreviousRowValue(_gridView, _currentUser)
        If _focusedRowIndex > -1 Then
            ReloadGrid(_focusedRowIndex)
        End If
    End Sub
    Private Sub LocateFourthRow(sender As Object, e As ItemClickEventArgs)
        _focusedRowIndex = GridHelper.FocusLastRowAndGetInt(_gridView, _currentUser)
        If _focusedRowIndex > -1 Then
            ReloadGrid(_focusedRowIndex)
        End If
    End Sub
    Private Sub CloseForm(sender As Object, e As ItemClickEventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only F9 responds, and every other key passes through untouched. The literal 75 is appended
    ''' to the translated text.
    ''' </summary>
    Private Sub ShowF9Help(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144247495)) & CStr(75), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' If PrimaryLookUp's text is not one of the allowed values, setting e.Cancel cancels the event
    ''' this handler serves. Any error in the check is swallowed, which leaves e.Cancel as it was.
    ''' </summary>
    Private Sub ValidateMainEditorClosing(sender As Object, e As CancelEventArgs)
        Try
            'Controllo la validità dei dati inseriti
            If Not IsAllowedValue(PrimaryLookUp.Text) Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143349329)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Checks for an exact, case-sensitive match against three fixed strings, rebuilding the list
    ''' on each call. Empty text, or text that differs only in case, returns False.
    ''' </summary>
    Private Function IsAllowedValue(value As String) As Boolean
        Dim allowed As List(Of String) = New List(Of String) From {CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144101506)}
        If allowed.Contains(value) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check for QuaternaryLookUp, whose EditValue SaveRecord later compares with
    ''' _cachedFirstValue.
    ''' </summary>
    Private Sub ValidateSecondEditorClosing(sender As Object, e As CancelEventArgs)
        Try
            'Controllo la validità dei dati inseriti
            If Not IsAllowedValue(QuaternaryLookUp.Text) Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143349329)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same check for TertiaryLookUp.
    ''' </summary>
    Private Sub ValidateThirdEditorClosing(sender As Object, e As CancelEventArgs)
        Try
            'Controllo la validità dei dati inseriti
            If Not IsAllowedValue(TertiaryLookUp.Text) Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143349329)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same check for SecondaryLookUp.
    ''' </summary>
    Private Sub ValidateFourthEditorClosing(sender As Object, e As CancelEventArgs)
        Try
            'Controllo la validità dei dati inseriti
            If Not IsAllowedValue(SecondaryLookUp.Text) Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143349329)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' SearchTextEdit's text is replaced by whatever BrowseForExistingFile returns when given the
    ''' current text, False and an empty string.
    ''' </summary>
    Private Sub TrimFirstEditorText(sender As Object, e As EventArgs)
        SearchTextEdit.Text = AppHelper.BrowseForExistingFile(SearchTextEdit.Text, False, String.Empty)
    End Sub
    ''' <summary>
    ''' Three guards run in order. There must be a saved record (_pageIndex not 0), AttachmentsCheck
    ''' must be ticked, and an already open form with the key is activated instead of a new one
    ''' being created. The new form receives _pageIndex as text.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _pageIndex = 0 Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143349380)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not AttachmentsCheck.Checked Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143365445)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905580)) Then
                Dim recordForm As RecordGridForm47 = New RecordGridForm47(CallerVerifier.GetString2(-1143365148), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(_pageIndex))
                AddOwnedForm(recordForm)
                recordForm.Show()
            End If
        Catch
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Only column 0 of the search lookup's view is hidden. Any failure, such as the column not
    ''' existing yet, is ignored.
    ''' </summary>
    Private Sub HideFirstGridColumn(sender As Object, e As EventArgs)
        Try
            ItemSearchLookUp.Properties.View.Columns(0).Visible = False
        Catch
        End Try
    End Sub
    Private Sub ChooseFileDialog(sender As Object, e As EventArgs)
        Try
            OpenFileDialog1.Title = Translate(CallerVerifier.GetString2(-1144129316))
            OpenFileDialog1.InitialDirectory = CallerVerifier.GetString2(-1144055172)
            OpenFileDialog1.Filter = CallerVerifier.GetString2(-1144055222)
            ' FilterIndex is 1-based, so 2 preselects the second description and pattern pair of
            ' the Filter string.
            OpenFileDialog1.FilterIndex = 2
            ' Only OK writes the chosen file name into FilePathEdit, so cancelling keeps the
            ' previous path.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                FilePathEdit.Text = OpenFileDialog1.FileName
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' ToggleOptionA and ToggleOptionB keep their two check boxes mutually exclusive. Checking one
    ''' unchecks the other and enables its own group. Unchecking disables only the handler's own
    ''' group.
    ''' </summary>
    Private Sub ToggleOptionA(sender As Object, e As EventArgs)
        If SearchOptionCheckBox.Checked Then
            _checkSortDescending.Checked = False
            SearchGroup.Enabled = True
        Else
            SearchGroup.Enabled = False
        End If
    End Sub
    Private Sub ToggleOptionB(sender As Object, e As EventArgs)
        If _checkSortDescending.Checked Then
            SearchOptionCheckBox.Checked = False
            _groupFilterOptions.Enabled = True
        Else
            _groupFilterOptions.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Both filter editors follow FilterCheckBox.Checked through SetEditorsEnabled.
    ''' </summary>
    Private Sub ApplyOptionState(sender As Object, e As EventArgs)
        Call SetEditorsEnabled(FilterCheckBox.Checked)
    End Sub
    Private Sub SetEditorsEnabled(enabled As Boolean)
        FilterToggle.Enabled = enabled
        FilterOptionCheckBox.Enabled = enabled
    End Sub
    ''' <summary>
    ''' The check is skipped while _isDirty is set or when no record exists. Otherwise a scalar
    ''' query is built around the record id, and any positive result blocks the change with a
    ''' warning. If an error occurs, the change goes ahead.
    ''' </summary>
    Private Sub ValidateChangingSelection(sender As Object, e As ChangingEventArgs)
        Try
            If _isDirty Then Exit Sub
            If _pageIndex = 0 Then Exit Sub
            Dim sql As String = CallerVerifier.GetString2(-1143365180) & CStr(_pageIndex) & CallerVerifier.GetString2(-1144100262)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(sql)
            If count > 0 Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1143364914)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the six below replace a text editor's content with the value
    ''' BrowseForFolderUntilValid returns when given the current text.
    ''' </summary>
    Private Sub TrimNameText(sender As Object, e As EventArgs)
        _textRegion.Text = AppHelper.BrowseForFolderUntilValid(_textRegion.Text)
    End Sub
    Private Sub TrimCodeText(sender As Object, e As EventArgs)
        CodeTextEdit.Text = AppHelper.BrowseForFolderUntilValid(CodeTextEdit.Text)
    End Sub
    Private Sub TrimAddressText(sender As Object, e As EventArgs)
        _textToken.Text = AppHelper.BrowseForFolderUntilValid(_textToken.Text)
    End Sub
    Private Sub TrimPhoneText(sender As Object, e As EventArgs)
        _textUrl.Text = AppHelper.BrowseForFolderUntilValid(_textUrl.Text)
    End Sub
    Private Sub TrimEmailText(sender As Object, e As EventArgs)
        EmailTextEdit.Text = AppHelper.BrowseForFolderUntilValid(EmailTextEdit.Text)
    End Sub
    Private Sub TrimCityText(sender As Object, e As EventArgs)
        _textAlias.Text = AppHelper.BrowseForFolderUntilValid(_textAlias.Text)
    End Sub
    Private Sub TrimZipText(sender As Object, e As EventArgs)
        _textReplyTo.Text = AppHelper.BrowseForFolderUntilValid(_textReplyTo.Text)
    End Sub
    ''' <summary>
    ''' Six translated parts are joined, with the separator string after each part except the last.
    ''' </summary>
    Private Sub ShowAboutMessage(sender As Object, e As EventArgs)
        Dim msg As String = Translate(CallerVerifier.GetString2(-1143365101)) & CallerVerifier.GetString2(-1144108132)
        msg = msg & Translate(CallerVerifier.GetString2(-1143364846)) & CallerVerifier.GetString2(-1144108132)
        msg = msg & Translate(CallerVerifier.GetString2(-1143364477)) & CallerVerifier.GetString2(-1144108132)
        msg = msg & Translate(CallerVerifier.GetString2(-1143364110)) & CallerVerifier.GetString2(-1144108132)
        msg = msg & Translate(CallerVerifier.GetString2(-1143363919)) & CallerVerifier.GetString2(-1144108132)
        msg &= Translate(CallerVerifier.GetString2(-1143364088))
        XtraMessageBox.Show(msg, Translate(CallerVerifier.GetString2(-1144202144)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Runs only when a record is loaded. The id goes to ReportExporter.AssignNextId, the grid is
    ''' reloaded for that same id, and a notice with empty text is shown. Errors are ignored.
    ''' </summary>
    Private Sub DeleteSelectedRecord(sender As Object, e As EventArgs)
        Try
            If _pageIndex > 0 Then
                ReportExporter.AssignNextId(_pageIndex)
                ReloadGrid(_pageIndex)
                GridHelper.ShowWarningNotice(String.Empty)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the five below use the BrowseForExistingFile pattern from
    ''' TrimFirstEditorText, each on its own editor.
    ''' </summary>
    Private Sub ClearNameText(sender As Object, e As EventArgs)
        _commentEdit.Text = AppHelper.BrowseForExistingFile(_commentEdit.Text, False, String.Empty)
    End Sub
    Private Sub ClearCodeText(sender As Object, e As EventArgs)
        _dateEdit.Text = AppHelper.BrowseForExistingFile(_dateEdit.Text, False, String.Empty)
    End Sub
    Private Sub ClearAddressText(sender As Object, e As EventArgs)
        _sizeEdit.Text = AppHelper.BrowseForExistingFile(_sizeEdit.Text, False, String.Empty)
    End Sub
    Private Sub ClearPhoneText(sender As Object, e As EventArgs)
        _pathEdit.Text = AppHelper.BrowseForExistingFile(_pathEdit.Text, False, String.Empty)
    End Sub
    Private Sub ClearEmailText(sender As Object, e As EventArgs)
        _descriptionEdit.Text = AppHelper.BrowseForExistingFile(_descriptionEdit.Text, False, String.Empty)
    End Sub
    Private Sub ClearCityText(sender As Object, e As EventArgs)
        _codeEdit.Text = AppHelper.BrowseForExistingFile(_codeEdit.Text, False, String.Empty)
    End Sub
    ''' <summary>
    ''' The query text is written to the shared DataAccess.ControlTypeName, replacing whatever
    ''' SaveRecord stored there, and is then passed to a preview window sized 1024 by 728.
    ''' </summary>
    Private Sub OpenPreviewWindow(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143363727)
                Dim preview As GridForm8 = New GridForm8(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143363224), 1024, 728, CallerVerifier.GetString2(-1143363235), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                AddOwnedForm(preview)
                preview.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The report form from AppHost is shown with this form as its owner.
    ''' </summary>
    Private Sub ShowFirstReport(sender As Object, e As EventArgs)
        AppHost.AppHost.GetFirstReportForm().Show(Me)
    End Sub
    Private Sub ShowSecondReport(sender As Object, e As EventArgs)
        AppHost.AppHost.GetSecondReportForm().Show(Me)
    End Sub
    ''' <summary>
    ''' Passes SearchTextEdit's current text to AppHelper.OpenDirectoryOfFile.
    ''' </summary>
    Private Sub OpenEditorLink(sender As Object, e As EventArgs)
        AppHelper.OpenDirectoryOfFile(SearchTextEdit.Text)
    End Sub
    Private Sub ClearLastEditorText(sender As Object, e As EventArgs)
        _nameEdit.Text = AppHelper.BrowseForExistingFile(_nameEdit.Text, False, String.Empty)
    End Sub
    ''' <summary>
    ''' OwnerLookUp.EditValue is converted to an integer with -1 as the fallback. The picker
    ''' receives it as text, together with the lookup editor itself.
    ''' </summary>
    Private Sub OpenPickerForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144877838)) Then
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(OwnerLookUp.EditValue, -1)
                Dim picker As LookupSelectionForm = New LookupSelectionForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, OwnerLookUp, Nothing)
                AddOwnedForm(picker)
                picker.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same as OpenPickerForm, but uses SecondOwnerLookUp and LookUpGridForm with their own key.
    ''' </summary>
    Private Sub OpenSecondPickerForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880448)) Then
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(SecondOwnerLookUp.EditValue, -1)
                Dim picker As LookUpGridForm = New LookUpGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, SecondOwnerLookUp, Nothing)
                AddOwnedForm(picker)
                picker.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Requires a saved record (_pageIndex not 0). Unlike the other launchers, it does not check
    ''' ActivateOwnedForm, so each click opens a new edit form.
    ''' </summary>
    Private Sub OpenNewItemForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _pageIndex <> 0 Then
                Dim editForm As RecordEditForm13 = New RecordEditForm13(False, CallerVerifier.GetString2(-1144101327), _pageIndex, Nothing, Nothing, String.Empty)
                AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144208292)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        End Try
    End Sub
#End Region

End Class
