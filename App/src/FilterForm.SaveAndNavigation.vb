' Handles saving, validating, stepping between records, lookup pickers and the per-record menu for
' a DevExpress data-entry form. A save runs ValidateInput first. SaveRecord then inserts a row
' when _isNewRecord is set and takes the returned id into _currentId, or updates the row at
' _currentId when _isDirty is set. The change handlers only raise _isDirty; StartNewRecord and
' ConfirmDiscardChanges read it before a new record or a grid-driven move to another page via
' ShowPage. The record views, info preview, export and menu build need a saved record, so they
' check _currentId first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

Partial Public NotInheritable Class FilterForm
    Inherits XtraForm

    ''' <summary>
    ''' Returns True when the insert or update went through, and also when an update affected no
    ''' rows (an information message is shown instead). It returns False for failed validation, a
    ''' refused permission, an empty insert statement, a non-positive new id, an unchanged record or
    ''' any exception.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            ' The save button is disabled while the save runs so it cannot be clicked again; the
            ' Finally block turns it back on for every exit path, early returns included.
            FifthBarButton.Enabled = False

            If ValidateInput() = False Then
                Return False
            End If

            ' The insert path runs for a blank form and for SaveAsNewRecord, which sets the flag
            ' while keeping the current field values.
            If _isNewRecord = True Then
                ' The page-full check only applies when MainMenuHelper.SentinelValue holds this
                ' exact constant; otherwise inserts skip it.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsPageFull() = True Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220680)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                ' Inserts and updates each ask the same permission helper with feature number 238
                ' but with their own key string, so they can be allowed separately.
                If MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144247524)) = False Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 238 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' An empty result from the statement builder means nothing usable could be
                ' produced, and nothing is run against the database.
                _saveSql = CStr(DataAccess2.BuildSaveSql(Me, _tableName, _keyColumn, _tableColumns, _editControls, Nothing, Nothing, String.Empty, String.Empty))
                If _saveSql = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' The insert runs in a transaction and its scalar result is taken as the new key.
                ' For example, a result of 57 makes _currentId 57 and switches the form to edit
                ' mode; a result of 0 or less leaves the form in new-record mode and shows an
                ' error.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(_saveSql, True)
                If newId > 0 Then
                    _currentId = newId
                    _isNewRecord = False

                    ' Once the record exists, the save button's caption, the window title and the
                    ' mode-dependent visibility are refreshed to match edit mode.
                    FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144843865)) & TitleEdit.Text
                    UpdateTitle()
                    ApplyModeVisibility()

                    Return True
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                ' Update path: the record must already exist, and it is saved only after a change
                ' handler has set _isDirty.
                If MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144251491)) = False Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 238 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If _isDirty = False Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                Else
                    ' The update statement is keyed by _currentId and also receives _filterCodes
                    ' and _filterValues.
                    _saveSql = CStr(DataAccess2.BuildUpdateSql(Me, _tableName, _keyColumn, _tableColumns, _editControls, _currentId, _filterCodes, _filterValues, String.Empty, False, String.Empty))
                    ' A positive affected-row count counts as success; ReservedHook runs before
                    ' the title refresh.
                    If DataAccess2.ExecuteNonQueryTransacted(_saveSql) > 0 Then
                        ReservedHook()
                        UpdateTitle()
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            End If

        Catch ex As Exception
            ' Any exception is swallowed and reported only as False, with no message to the user.
            Return False
        Finally
            FifthBarButton.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: title, start date, customer. The first failure shows its own
    ''' message and returns False, so the user sees one problem at a time. An exception also gives
    ''' False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If TitleEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            ' IsDate accepts any value Visual Basic can convert to a date, so an empty or Nothing
            ' EditValue fails here.
            If IsDate(StartDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843955)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The customer check is left entirely to GridHelper.ValidateSearchLookUpEdit;
            ' OpenPrimaryRecord uses the same call to decide whether a valid selection exists.
            If GridHelper.ValidateSearchLookUpEdit(CustomerSearch, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843538)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Bound to the sixth bar button and to F5. Only a clean form is reset. For a dirty form, Yes
    ''' triggers a save, Cancel stops, and No leads to no further action in this method.
    ''' </summary>
    Private Sub StartNewRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SixthBarButton.ItemClick
        Try
            If _isDirty = True Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    OnSaveClick(Nothing, Nothing)
                ElseIf result = DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                ' Resetting the flag and clearing the id to 0 before OnLoad makes the reload start
                ' as a blank insert. The record-bound actions below then refuse to run until a
                ' save assigns an id.
                _isNewRecord = True
                _currentId = 0

                ' OnLoad is called directly with no sender or arguments to reuse its loading
                ' logic.
                OnLoad(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gate used by every navigation handler: True means the move may go on. Yes validates before
    ''' saving, so invalid input keeps the user on the page (False). After a valid save, True is
    ''' returned whatever the save's outcome. An exception skips every Return, so the function gives
    ''' the Boolean default False and navigation stops.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If _isDirty = False Then
                Return True
            End If

            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = DialogResult.Yes Then
                If ValidateInput() = False Then
                    Return False
                End If

                OnSaveClick(Nothing, Nothing)
                Return True
            ElseIf result = DialogResult.No Then
                Return True
            ElseIf result = DialogResult.Cancel Then
                Return False
            End If

        Catch
        End Try
    End Function

    ''' <summary>
    ''' Each navigation handler has the same shape: confirm or save changes, ask GridHelper to move
    ''' the focus in _gridView and return the value of the keyed column, then show that page. A
    ''' result of -1 means no row was found and the page is left as it is. For example, a returned
    ''' 12 leads to ShowPage(12).
    ''' </summary>
    Private Sub GoToFirstRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Exit Sub

        _selectedCount = GridHelper.FocusFirstRowAndGetInt(_gridView, CallerVerifier.GetString2(-1144101327))

        If _selectedCount > -1 Then
            ShowPage(_selectedCount)
        End If
    End Sub

    Private Sub GoToPreviousRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Exit Sub

        _selectedCount = GridHelper.MoveToPreviousRowValue(_gridView, CallerVerifier.GetString2(-1144101327))
        If _selectedCount > -1 Then
            ShowPage(_selectedCount)
        End If
    End Sub

    Private Sub GoToNextRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Exit Sub

        _selectedCount = GridHelper.MoveToNextRowValue(_gridView, CallerVerifier.GetString2(-1144101327))
        If _selectedCount > -1 Then
            ShowPage(_selectedCount)
        End If
    End Sub

    Private Sub GoToLastRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If ConfirmDiscardChanges() = False Then Exit Sub

        _selectedCount = GridHelper.FocusLastRowAndGetInt(_gridView, CallerVerifier.GetString2(-1144101327))
        If _selectedCount > -1 Then
            ShowPage(_selectedCount)
        End If
    End Sub

    ''' <summary>
    ''' Opens a statement preview with one fixed string argument and no record id, so it works for
    ''' both new and saved records.
    ''' </summary>
    Private Sub OpenHelp(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        FormLauncher.OpenStatementPreview(Me, String.Empty, CallerVerifier.GetString2(-1144219946), String.Empty)
    End Sub

    ''' <summary>
    ''' F5 starts a new record, F6 saves, F7 asks to delete, and F9 shows the permission message
    ''' with feature number 238. Standard Windows Forms behavior means a form sees these keys before
    ''' focused controls only when KeyPreview is on.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then StartNewRecord(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then OnSaveClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then ConfirmDelete(Nothing, Nothing)
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 238, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Every MarkRecordChanged handler below does only one thing: it sets _isDirty. That flag
    ''' drives the prompts in StartNewRecord and ConfirmDiscardChanges and lets the update path in
    ''' SaveRecord run.
    ''' </summary>
    Private Sub MarkRecordChangedOnLoad(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Forces the insert path so the current field values are saved as a further row. The insert
    ''' then replaces _currentId with the id it returns.
    ''' </summary>
    Private Sub SaveAsNewRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        _isNewRecord = True
        OnSaveClick(Nothing, Nothing)
    End Sub

    Private Sub MarkRecordChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Each Pick handler opens a child lookup form for one lookup control. It passes the control's
    ''' current EditValue, or 0 when that value is DBNull, so the child form can start on the
    ''' present choice. The same feature number 238 is used throughout.
    ''' </summary>
    Private Sub PickPrimaryLookup(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144856388)), CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118350)), CategoryLookUp, 350, 600, IIf(IsDBNull(CategoryLookUp.EditValue) = True, 0, CategoryLookUp.EditValue), Nothing, 238)
    End Sub

    Private Sub PickSecondaryLookup(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144843591), CallerVerifier.GetString2(-1144609794), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144843591), TypeLookUp, 350, 600, IIf(IsDBNull(TypeLookUp.EditValue) = True, 0, TypeLookUp.EditValue), Nothing, 238)
    End Sub

    Private Sub PickTertiaryLookup(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144843632), CallerVerifier.GetString2(-1144609874), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144843632), StatusLookUp, 350, 600, IIf(IsDBNull(StatusLookUp.EditValue) = True, 0, StatusLookUp.EditValue), Nothing, 238)
    End Sub

    ''' <summary>
    ''' Like the other MarkRecordChanged handlers, this one only sets _isDirty.
    ''' </summary>
    Private Sub MarkRecordChangedOnFirstEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnSecondEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnThirdEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnFourthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnFifthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens SelectionForm3 as a modal dialog bound to CustomerSearch. Because it is added as an
    ''' owned form, it closes and minimizes with this form. Errors are swallowed.
    ''' </summary>
    Private Sub OpenLookupEditorForm(sender As Object, e As EventArgs)
        Try
            Dim mustresdetaylimakine As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, CustomerSearch)
            AddOwnedForm(mustresdetaylimakine)
            mustresdetaylimakine.ShowDialog()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as OpenLookupEditorForm, but with RowPickerForm2 and ProductSearch.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            Dim mustresdetaylimakine As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ProductSearch)
            AddOwnedForm(mustresdetaylimakine)
            mustresdetaylimakine.ShowDialog()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With a valid customer selection, the grid-style search opens on that customer's id
    ''' (EditValue converted with CInt). Otherwise the plain search opens so a customer can be
    ''' picked. A failed conversion or call is swallowed.
    ''' </summary>
    Private Sub OpenPrimaryRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(CustomerSearch, String.Empty, False, False) = True Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(CustomerSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, CustomerSearch, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, CustomerSearch, True, Nothing, 3)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same branching as OpenPrimaryRecord, applied to ProductSearch and the edit-style launchers.
    ''' </summary>
    Private Sub OpenSecondaryRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) = True Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(ProductSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ProductSearch, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, ProductSearch)
            End If
        Catch
        End Try
    End Sub

    Private Sub MarkRecordChangedOnSixthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnSeventhEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnEighthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnNinthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnTenthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnEleventhEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnTwelfthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnThirteenthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkRecordChangedOnFourteenthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Like the other Pick handlers, it sends CategoryLookUp2's current value, or 0 for DBNull, to
    ''' the child lookup form.
    ''' </summary>
    Private Sub PickLookupValue(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144678438), CallerVerifier.GetString2(-1144588469), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144678438), CategoryLookUp2, 350, 600, IIf(IsDBNull(CategoryLookUp2.EditValue) = True, 0, CategoryLookUp2.EditValue), Nothing, 238)
    End Sub

    ''' <summary>
    ''' Only a saved record (_currentId &gt; 0) can open the view; otherwise a warning is shown. An
    ''' already open owned form matching the given name is brought forward instead of opening a
    ''' second copy.
    ''' </summary>
    Private Sub OpenRecordView(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144884243)) = False Then
                    Dim form330023 As New RecordsForm3(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, _currentId)
                    AddOwnedForm(form330023)
                    form330023.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch

        Finally
            ' The wait form is closed in Finally so it never stays on screen after an exception.
            ' The False argument allows this call when no wait form was shown, as in the warning
            ' branch.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MarkRecordChangedOnFifteenthEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens a print preview only for a saved record. The title is a translated prefix followed by
    ''' the record title, and the parameter is a fixed prefix followed by the id; with id 57, that
    ''' is the prefix followed by "57".
    ''' </summary>
    Private Sub ShowRecordInfo(sender As Object, e As ItemClickEventArgs)
        If _currentId > 0 Then FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144843699)) & TitleEdit.Text, CallerVerifier.GetString2(-1144843768) & _currentId.ToString, False, False, False, False, True)
    End Sub

    ''' <summary>
    ''' Works like OpenRecordView but with RecordGridForm4, and a new record does nothing silently.
    ''' </summary>
    Private Sub OpenRecordEditor(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144678174)) = False Then
                    Dim form330015 As New RecordGridForm4(_currentId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(form330015)
                    form330015.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The record menu is built when the form is first shown, and only for a saved record whose
    ''' ListItem menu has no visible links yet, so it is not built twice. With VB's And, both
    ''' conditions are evaluated.
    ''' </summary>
    Private Sub RefreshMenuOnShown(sender As Object, e As EventArgs) Handles Me.Shown
        If _currentId > 0 And AppHelper.HasNoVisibleLinks(ListItem) = True Then
            LoadRecordMenu()
        End If
    End Sub

    ''' <summary>
    ''' Builds the record menu in two passes that must keep this order. Pass one creates the group
    ''' submenus. Pass two creates the item buttons, and it looks up each item's parent group by
    ''' name. Everything runs only while DataAccess.IsDirty is True, and any exception abandons the
    ''' rest of the build.
    ''' </summary>
    Private Sub LoadRecordMenu()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The query text is stored in DataAccess.ControlTypeName, which the following reader
            ' call also receives as its command text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144843288) & _currentId & CallerVerifier.GetString2(-1144194610)
            If DataAccess.IsDirty = True Then
                Dim dtr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dtr.HasRows = True Then
                    While dtr.Read
                        ' Rows whose first column is blank or whitespace make no group.
                        If dtr(0).ToString.Trim.Length > 0 Then
                            ' Group names are stored in upper case behind a fixed prefix, so pass
                            ' two can find a group case-insensitively. For example, rows "Reports"
                            ' and "reports" both map to the one name prefix+"REPORTS".
                            Dim mcFormGroup As New DevExpress.XtraBars.BarSubItem(MainBarManager, dtr(0).ToString.ToUpper) With {.Name = CallerVerifier.GetString2(-1144194661) & dtr(0).ToString.ToUpper}
                            MainBarManager.Items.Add(mcFormGroup)
                            ListItem.ItemLinks.Add(mcFormGroup)
                            mcFormGroup.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                            mcFormGroup.Glyph = ImageResources.BitmapResource079
                            mcFormGroup.Tag = dtr(0).ToString.ToUpper
                        End If
                    End While
                End If

                dtr.Close()

                ' The second query also carries the record id. Column 0 gives the caption, column
                ' 1 the target, and column 2 the parent group.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144843310) & _currentId & CallerVerifier.GetString2(-1144100262)
                dtr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dtr.HasRows = True Then
                    While dtr.Read
                        Dim mcFormTreeNodez As New DevExpress.XtraBars.BarButtonItem(MainBarManager, CallerVerifier.GetString2(-1144194814) & dtr(0))
                        MainBarManager.Items.Add(mcFormTreeNodez)

                        Dim mcGroupParents As DevExpress.XtraBars.BarSubItem
                        ' An empty group column puts the item straight under ListItem. Any other
                        ' value is upper-cased and looked up with the same prefix used in pass
                        ' one.
                        If dtr(2).ToString.Length = 0 Then
                            mcGroupParents = ListItem
                        Else
                            mcGroupParents = MainBarManager.Items(CallerVerifier.GetString2(-1144194661) & dtr(2).ToString.ToUpper)
                        End If

                        mcGroupParents.ItemLinks.Add(mcFormTreeNodez)
                        mcFormTreeNodez.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                        mcFormTreeNodez.Glyph = ImageResources.GetBitmap1214
                        ' The Tag keeps column 1 unchanged; RunMenuItemProcess later hands it to
                        ' Process.Start.
                        mcFormTreeNodez.Tag = dtr(1)

                        ' Items are created at run time, so the click handler is attached here and
                        ' not in the designer.
                        AddHandler mcFormTreeNodez.ItemClick, AddressOf RunMenuItemProcess
                    End While
                End If
                dtr.Close()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Starts the process named by the clicked button's Tag. A failure shows the exception text
    ''' after a fixed prefix. CloseForm runs in both the Try and the Finally block; the False
    ''' argument lets the second call run even though the form is already closed.
    ''' </summary>
    Private Sub RunMenuItemProcess(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim mustasset = DirectCast(e.Item, BarButtonItem)

            Process.Start(mustasset.Tag)
            SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144843453) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub ExportRecord(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' An unsaved record (id 0) is refused with an error message.
            If _currentId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144843425) & _currentId.ToString & CallerVerifier.GetString2(-1144843014)
            End If

            ' The statement built here, with the record id in the middle, is the value
            ' ShowChartPreview receives.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144843017) & _currentId.ToString & CallerVerifier.GetString2(-1144843014)
            FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), DataAccess.ControlTypeName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time the customer popup opens: the key column is hidden and the columns are
    ''' best-fit, with the popup resized to fit. Any error, such as a missing column, is ignored so
    ''' the popup still opens.
    ''' </summary>
    Private Sub ConfigureLookupColumns(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CustomerSearch.QueryPopUp
        Try
            CustomerSearch.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CustomerSearch.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            CustomerSearch.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does for ProductSearch's popup what ConfigureLookupColumns does for CustomerSearch.
    ''' </summary>
    Private Sub ConfigureSecondLookupColumns(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ProductSearch.QueryPopUp
        Try
            ProductSearch.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ProductSearch.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ProductSearch.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub
End Class
