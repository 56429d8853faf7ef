' Runs the record editor's load and close lifecycle. On Load it checks feature permissions, reads
' the main and detail table schemas, collects the edit controls and sizes the value arrays from
' them, places the window and shows a record through LoadPage. LoadPage reads one record by key
' into _keyTypes, copies those values into the collected controls, then clears the dirty flag and
' recomputes tax and total. BindPageData and the lookup setup methods fill the detail grid and
' attach repository editors to its columns. On closing, a dirty record brings up a Yes/No/Cancel
' prompt, two flags let the form close without it, and after closing the window bounds are saved.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so handler methods can attach to these controls through Handles clauses,
    ''' and assigning another control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GetCaptionMenuItem As ToolStripMenuItem
    Friend WithEvents GetRefreshMenuItem As ToolStripMenuItem
    Friend WithEvents GetFilterEdit As TextEdit
    Friend WithEvents GetStatusLabel As LabelControl
    Friend WithEvents TitleEdit As TextEdit
    Friend WithEvents GetFilterGroup As GroupControl
    Friend WithEvents GetNotesMemo As MemoEdit
    Friend WithEvents FilterGroupControl As GroupControl
    Friend WithEvents GetSearchEdit As TextEdit
    Friend WithEvents GetMaskEdit As TextEdit
    Friend WithEvents GetActionButton As SimpleButton
    Friend WithEvents GetInfoLabel As LabelControl
    Friend WithEvents GetHintLabel As LabelControl
    Friend WithEvents GetCodeEdit As TextEdit
    Friend WithEvents GetTotalLabel As LabelControl
    Friend WithEvents GetExportItem As BarButtonItem
    Friend WithEvents GetFirstSeparator As ToolStripSeparator
    Friend WithEvents GetEditMenuItem As ToolStripMenuItem
    Friend WithEvents FilterMenuItem As ToolStripMenuItem
    Friend WithEvents GetSecondSeparator As ToolStripSeparator
    Friend WithEvents GetCloseMenuItem As ToolStripMenuItem
    Friend WithEvents SaveItem As BarButtonItem
    Friend WithEvents GetCancelButton As SimpleButton
    Friend WithEvents LayoutMenuItem As ToolStripMenuItem
    Friend WithEvents InfoButton As BarButtonItem
    Friend WithEvents GetGridSplit As DevExpress.XtraGrid.GridSplitContainer

    ' State that the load and close code keeps and no piece declared.
    Private _closeWithoutPrompt As Boolean
    ''' <summary>
    ''' Set by OnFormLoad when the main table schema has no columns, so OnFormClosing closes without
    ''' offering to save a record that was never loaded.
    ''' </summary>
    Private _recordNotFound As Boolean
    ''' <summary>
    ''' When True, OnFormLoad places the window 30 pixels right of and below _parentForm instead of
    ''' keeping the restored position.
    ''' </summary>
    Private _openedFromParent As Boolean
    ''' <summary>
    ''' Cleared at the start of each BindPageData call.
    ''' </summary>
    Private _gridRows As New List(Of String)
    ''' <summary>
    ''' Rebuilt on every load so it always holds exactly one key field name.
    ''' </summary>
    Private _detailKeyFields As New List(Of String)
    Private _detailOriginalValues As List(Of String)
    Private _detailCurrentValues As List(Of String)
    ''' <summary>
    ''' Holds one blank entry per collected edit control, sized in OnFormLoad after
    ''' CollectFormControls.
    ''' </summary>
    Private _currentValues As List(Of String)
    ''' <summary>
    ''' Built once in OnFormLoad from the table name and its schema columns, then reused by every
    ''' LoadPage call to read a record by key.
    ''' </summary>
    Private _selectSql As String
    ''' <summary>
    ''' After each LoadPage this holds exactly one entry: the record id as text when it is positive,
    ''' otherwise a fixed placeholder string.
    ''' </summary>
    Private _pageKeys As New List(Of String)

    ''' <summary>
    ''' Saves the window bounds so a later load can restore them, and clears the registration made
    ''' through ServiceRegistry; any exception is ignored so closing always finishes.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetBatchProcessForm2(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' OnFormLoad sets this flag before its own Close calls, so a refused feature check
            ' closes the form without a save prompt.
            If _closeWithoutPrompt Then Return
            If _recordNotFound Then Return
            If _isDirty Then
                ' Button2 is the default, so pressing Enter answers No and the form closes without
                ' saving.
                Dim answer As Integer = CInt(XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                If answer = DialogResult.Yes Then
                    ' If validation fails the close is cancelled and the save handler is never
                    ' reached, which leaves the user on the form to correct the input.
                    If Not ValidateInput() Then
                        e.Cancel = True
                        Return
                    End If
                    ' The save handler is called directly with Nothing for sender and args, and
                    ' the close then continues; a No answer skips both branches and the form
                    ' closes without saving.
                    SaveItem_ItemClick(Nothing, Nothing)
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BindPageData()
        Try
            ' Cleared before the grid is rebound so rows from the previously shown record don't
            ' carry over.
            _gridRows.Clear()
            _parentTable = CallerVerifier.GetString2(-1142122144) & detailTableName
            _groupField = CallerVerifier.GetString2(-1142122227) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
            ' The table part and the record-specific part are joined with JoinNonEmpty, and the
            ' result is the query text passed to FillDataTable, whose table becomes the grid's
            ' data source.
            _orderField = DataAccess.JoinNonEmpty(_parentTable, _groupField, String.Empty)
            GridHost.DataSource = DataAccess2.FillDataTable(_orderField, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query text for the category column's lookup editor in the repository's Tag, then
    ''' binds the repository from that text and attaches it as the column's editor.
    ''' </summary>
    Public Sub UpdateLookupTag()
        Try
            ' With a valid CategoryLookup selection the query includes a value from the selected
            ' row; otherwise a different fixed prefix is used without it.
            If GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False) Then
                Dim row As DataRowView = CType(CategoryLookup.Properties.GetDataSourceRowByKeyValue(CategoryLookup.EditValue), DataRowView)
                _lookUpRepository.Tag = CallerVerifier.GetString2(-1142122223) & row(CallerVerifier.GetString2(-1144872347)) & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144439452), String.Empty, False) & CallerVerifier.GetString2(-1142121892)
            Else
                _lookUpRepository.Tag = CallerVerifier.GetString2(-1142121953) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144439452), String.Empty, False) & CallerVerifier.GetString2(-1142121892)
            End If
            ' The Tag is the source handed to the binder, so it must be assigned before this call.
            GridHelper.BindRepositoryLookUpFromFile(_lookUpRepository, CStr(_lookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144835434), String.Empty, False, 14)
            GridHost.RepositoryItems.Add(_lookUpRepository)
            ItemsView.Columns(CallerVerifier.GetString2(-1144824569)).ColumnEdit = _lookUpRepository
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same Tag, bind and attach sequence as UpdateLookupTag for a second grid column,
    ''' then calls ConfigureLookupEditor(False) so the search lookup is bound only if it isn't bound
    ''' yet.
    ''' </summary>
    Private Sub AddStatusColumnEditor()
        Try
            _lookUpRepository2.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindRepositoryLookUpFromFile(_lookUpRepository2, CStr(_lookUpRepository2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 14)
            GridHost.RepositoryItems.Add(_lookUpRepository2)
            ItemsView.Columns(CallerVerifier.GetString2(-1144223682)).ColumnEdit = _lookUpRepository2
            ConfigureLookupEditor(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfigureLookupEditor(forceReload As Boolean)
        Try
            ' Binding is skipped when the search lookup already has a data source, unless
            ' forceReload is True; a call with True always rebuilds the query and rebinds.
            If Not GridHelper.HasSearchLookUpDataSource(_searchLookUpRepository) Or forceReload Then
                _searchLookUpRepository.Tag = CallerVerifier.GetString2(-1142121618) & DataAccess.FalseText & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144745948), False) & CallerVerifier.GetString2(-1144835385)
                GridHelper.BindSearchLookUpFromQuery(_searchLookUpRepository, _searchLookUpRepository.View, CStr(_searchLookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102885), String.Empty, True)
                GridHost.RepositoryItems.Add(_searchLookUpRepository)
                ItemsView.Columns(CallerVerifier.GetString2(-1144454629)).ColumnEdit = _searchLookUpRepository
                ' Header and row fonts take their size from stored settings, with a fixed default
                ' passed to GetValue when no setting exists; CSng converts the stored value to a
                ' font size.
                _searchLookUpRepository.View.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))))
                _searchLookUpRepository.View.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))))
            End If
            ' Applied on every call, even when binding was skipped, so a changed auto-filter
            ' setting takes effect without reloading the lookup.
            _searchLookUpRepository.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfigureGridColumns(view As GridView)
        Try
            ItemsView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904))))
            ' The key column is pinned left and hidden, so it stays in the view's data without
            ' being shown.
            ItemsView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            ItemsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ItemsView.Columns(CallerVerifier.GetString2(-1144824569)).Width = 90
            ItemsView.Columns(CallerVerifier.GetString2(-1144010669)).Width = 70
            ItemsView.Columns(CallerVerifier.GetString2(-1144223682)).Width = 60
            ItemsView.Columns(CallerVerifier.GetString2(-1144835394)).Width = 60
            ItemsView.Columns(CallerVerifier.GetString2(-1144835453)).Width = 70
            ItemsView.Columns(CallerVerifier.GetString2(-1144454629)).Width = 90
            ItemsView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 80
            GridHelper.FormatNumericColumnDecimals(ItemsView, CallerVerifier.GetString2(-1144010669), FormLauncher.ColorSchemeIndex)
            ' A new two-decimal text editor is created, registered with the grid and attached to
            ' the numeric column that FormatNumericColumnDecimals has just formatted.
            _textEditRepository = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, 2)
            GridHost.RepositoryItems.Add(_textEditRepository)
            ItemsView.Columns(CallerVerifier.GetString2(-1144010669)).ColumnEdit = _textEditRepository
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When feature 5 is refused, the splash screen is closed before the message box so the
            ' message isn't hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeWithoutPrompt = True
                MyBase.Close()
            End If
            ' When this second feature is refused, the help button is hidden in every case, but
            ' the form closes only when _applyFilter is set.
            If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144247524)) Then
                HelpButton.Visibility = BarItemVisibility.Never
                If _applyFilter Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _closeWithoutPrompt = True
                    MyBase.Close()
                End If
            End If
            ' The Finally block restores the arrow cursor whether loading succeeds or fails.
            Me.Cursor = Cursors.WaitCursor
            _currentRecord = DataAccess2.GetTableSchema(_tableName)
            ' A schema without columns means the record can't be edited, so the flag is set and
            ' closing skips the save prompt.
            If _currentRecord.Columns Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _recordNotFound = True
                MyBase.Close()
            End If
            _keyField = CallerVerifier.GetString2(-1144101327)
            _editControls = GridHelper.CollectFormControls(Me, _currentRecord)
            ServiceRegistry.SetRecordEditorForm25(Me)
            _detailColumns = DataAccess2.GetTableSchema(detailTableName)
            ' Links each of seven grid column names to a layout value in the detail schema that
            ' was read just before.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144824569), CallerVerifier.GetString2(-1144835434), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010669), CallerVerifier.GetString2(-1144026164), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144223720), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144835394), CallerVerifier.GetString2(-1144835511), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144835453), CallerVerifier.GetString2(-1144835542), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144835581), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _detailColumns)
            ' Cleared before the single key name is added, so repeated loads never pile up
            ' entries.
            _detailKeyFields.Clear()
            _detailKeyFields.Add(CallerVerifier.GetString2(-1142120713))
            ItemsView.OptionsView.ColumnAutoWidth = True
            ' The original and current detail value arrays have one entry per detail schema
            ' column, so they must be built after _detailColumns is read.
            _detailOriginalValues = DataAccess.CreateBlankStrings(_detailColumns.Columns.Count)
            _detailCurrentValues = DataAccess.CreateBlankStrings(_detailColumns.Columns.Count)
            FormLauncher.RestoreFormBounds(Me, 800, 550)
            ' Uses _parentForm, so it is taken only when the form was opened from a parent.
            If _openedFromParent Then
                MyBase.Left = _parentForm.Left + 30
                MyBase.Top = _parentForm.Top + 30
            End If
            GetMaskEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString()
            ApplyLookupTags()
            ClearInputs()
            UpdateBarVisibility()
            ' These three arrays are sized from _editControls, so CollectFormControls has to run
            ' before this point.
            _originalValues = DataAccess.CreateBlankStrings(_editControls.Count)
            _currentValues = DataAccess.CreateBlankStrings(_editControls.Count)
            _keyTypes = DataAccess.CreateBlankStrings(_editControls.Count)
            ' Built after the schema check so it uses the same column set that CollectFormControls
            ' was given.
            _selectSql = SqlClauseBuilder.BuildArrayValueList(_tableName, _currentRecord.Columns, True)
            ' With _applyFilter set, the form loads record 0, which LoadPage treats as having no
            ' positive id, then calls LoadRecordFields; otherwise it loads the record given by
            ' _recordId.
            If _applyFilter Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142120761))
                RefreshButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadPage(0)
                LoadRecordFields()
            Else
                RefreshButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadPage(_recordId)
            End If
            HandlePlaceholder()
        Catch ex As Exception
            ' Any load failure is shown as an alert that lasts 10000 ms, which is 10 seconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142120820) & ex.Message.ToString(), 10000)
        Finally
            ' Translation, the cursor reset and focus on NameEditor run even after a failed load,
            ' so the form is always left usable.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            Me.Cursor = Cursors.Arrow
            NameEditor.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the inputs, reads the record with the given id into _keyTypes and copies those values
    ''' into the edit controls; OnFormLoad must first set _selectSql and size _keyTypes.
    ''' </summary>
    Private Sub LoadPage(recordId As Integer)
        Try
            ClearInputs()
            _pageKeys.Clear()
            _recordId = recordId
            ' For example, LoadPage(42) leaves _pageKeys as "42", while LoadPage(0) stores the
            ' placeholder instead.
            If recordId > 0 Then _pageKeys.Add(CStr(recordId)) Else _pageKeys.Add(CallerVerifier.GetString2(-1144246573))
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142122455)) & CallerVerifier.GetString2(-1142120807) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
            DataAccess2.FillControlsFromReader(_keyTypes, _selectSql, _keyField, CInt(_recordId.ToString()), String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, _editControls, _keyTypes)
            RefreshCaption()
            ' Bar captions are refreshed only when a parent grid view is present.
            If _parentGridView IsNot Nothing Then UpdateBarCaptions()
        Catch ex As Exception
        Finally
            ' Runs even when reading fails, so a freshly loaded record never triggers the save
            ' prompt on close.
            _isDirty = False
            ' Tax is computed only for positive ids; LoadPage(0) sets _taxAmount to 0D before
            ' RecalculateTotal runs.
            If recordId > 0 Then _taxAmount = ReportExporter.CalculateTax(recordId) Else _taxAmount = 0D
            RecalculateTotal()
        End Try
    End Sub

End Class
