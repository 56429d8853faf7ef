' Sets up the batch form when it loads and reloads it for one record id at a time. On Load,
' LoadFormData checks two feature permissions and closes the form if they are refused. It then
' reads the schemas for the header record and the detail table, sets the detail column layouts,
' sizes the value lists, binds the lookup editors, and calls LoadPage with either 0 (when
' _autoNumberNewRows is set) or _recordId. LoadPage clears the inputs, rebuilds _keyValues and
' fills the controls from a reader. RefreshGridData2 then refreshes the grids, sets up the column
' editors, sums the numeric detail column into CodeTextBox and refreshes the counter captions.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reset to False by ClearInputs and in LoadPage's Finally block, so it is False after every
    ''' page load, even a failed one.
    ''' </summary>
    Dim _suppressEvents As Boolean
    ''' <summary>
    ''' When Nothing, UpdateCaptions shows a fixed caption, LoadPage skips UpdateCaptions, and
    ''' UpdateToolbarVisibility hides the toolbar items unless _linkedGrid is set.
    ''' </summary>
    Dim _detailView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Table name that LoadFormData passes to DataAccess2.GetTableSchema to build _detailRecord.
    ''' </summary>
    Dim _detailTableName As String
    ''' <summary>
    ''' Detail table schema. Its Fields.Count sizes _detailValues and _detailPrevious, and it
    ''' receives the column layout values that GridHelper.ApplyColumnLayout later applies.
    ''' </summary>
    Dim _detailRecord As ProcessingState.ColumnLists
    Dim _detailValues As List(Of String)
    Dim _detailPrevious As List(Of String)
    Dim _detailColumns As List(Of String)
    Dim _deleteFields As List(Of String)
    ''' <summary>
    ''' Rebuilt by every LoadPage call to hold exactly one entry: the page id as text for a positive
    ''' id, otherwise a fixed string.
    ''' </summary>
    Dim _keyValues As List(Of String)
    ''' <summary>
    ''' Search-lookup editor for one detail column. ConfigureLookupEditor rebuilds it only when it
    ''' has no data source or when a rebuild is asked for.
    ''' </summary>
    Dim _lookupRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Replaced on every ConfigureGridColumns call, and each new instance is added to
    ''' MainGrid.RepositoryItems.
    ''' </summary>
    Dim _numericRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Set to True just before MyBase.Close when LoadFormData refuses access.
    ''' </summary>
    Dim _closingBlocked As Boolean

    ''' <summary>
    ''' Builds the query text for _lookupRepository from the selected CategoryLookUp row and binds
    ''' it to a detail column. It returns silently if CategoryLookUp fails validation or MainGrid
    ''' has no data source, and it swallows every exception.
    ''' </summary>
    Private Sub ConfigureLookupEditor(ByVal rebuild As Boolean)
        Try
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then Exit Sub
            If MainGrid.DataSource Is Nothing Then Exit Sub
            ' If no row matches the edit value, the indexer on the next lines fails and the Catch
            ' ends the method before anything has been changed.
            Dim row As DataRowView = CType(CategoryLookUp.Properties.GetDataSourceRowByKeyValue(CategoryLookUp.EditValue), DataRowView)
            Dim whereText As String = String.Empty
            ' A where fragment is added only in new-row mode, and it depends on one column of the
            ' selected row. For example, -1 gives the first fragment, 1 gives a fragment wrapped
            ' around DataAccess.ExportFolderName, and 0 or any other value leaves whereText empty.
            If _autoNumberNewRows Then
                If row(CallerVerifier.GetString2(-1144858664)) = -1 Then
                    whereText = CallerVerifier.GetString2(-1144836177)
                ElseIf row(CallerVerifier.GetString2(-1144858664)) = 1 Then
                    whereText = CallerVerifier.GetString2(-1144836218) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144219520)
                End If
            End If
            ' Or evaluates both sides, so HasSearchLookUpDataSource is called even when rebuild is
            ' True.
            If Not GridHelper.HasSearchLookUpDataSource(_lookupRepository) Or rebuild Then
                ' The query text is stored in Tag and then read back as the query passed to
                ' BindSearchLookUpFromQuery.
                _lookupRepository.Tag = CallerVerifier.GetString2(-1144836232) & DataAccess.FalseText & CallerVerifier.GetString2(-1144219520) & whereText & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144745948), False) & CallerVerifier.GetString2(-1144835385)
                GridHelper.BindSearchLookUpFromQuery(_lookupRepository, _lookupRepository.View, CStr(_lookupRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102885), String.Empty, True)
                MainGrid.RepositoryItems.Add(_lookupRepository)
                DetailGridView.Columns(CallerVerifier.GetString2(-1144454629)).ColumnEdit = _lookupRepository
                ' The font sizes come from SettingsKey with a string default and pass through
                ' CSng. A non-numeric stored value throws, and the Catch then skips the remaining
                ' steps.
                _lookupRepository.View.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))))
                _lookupRepository.View.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))))
            End If
            ' Runs on every call, not only on a rebuild, so a changed auto-filter setting takes
            ' effect without rebinding.
            _lookupRepository.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works on DetailGridView whatever view is passed in. It hides and pins the key column, sets
    ''' fixed widths and attaches a new precision editor to the numeric column. A missing column
    ''' name raises an error, shown as a 10-second alert.
    ''' </summary>
    Private Sub ConfigureGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            DetailGridView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904))))
            DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DetailGridView.Columns(CallerVerifier.GetString2(-1144824569)).Width = 160
            DetailGridView.Columns(CallerVerifier.GetString2(-1144010669)).Width = 90
            DetailGridView.Columns(CallerVerifier.GetString2(-1144223682)).Width = 100
            DetailGridView.Columns(CallerVerifier.GetString2(-1144835394)).Width = 110
            DetailGridView.Columns(CallerVerifier.GetString2(-1144835453)).Width = 90
            DetailGridView.Columns(CallerVerifier.GetString2(-1144454629)).Width = 90
            DetailGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 220
            ' Turns auto width off so the widths set above hold. This overrides the True set in
            ' LoadFormData, because RefreshGridData2 runs this method later.
            DetailGridView.OptionsView.ColumnAutoWidth = False
            ' Both this formatter and the editor factory receive FormLauncher.ColorSchemeIndex,
            ' the same value CodeTextBox's mask is built from.
            GridHelper.FormatNumericColumnDecimals(DetailGridView, CallerVerifier.GetString2(-1144010669), FormLauncher.ColorSchemeIndex)
            _numericRepository = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            MainGrid.RepositoryItems.Add(_numericRepository)
            DetailGridView.Columns(CallerVerifier.GetString2(-1144010669)).ColumnEdit = _numericRepository
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HideRestrictedControls()
        Try
            ' When feature 211 is refused, the five controls are hidden. Nothing in this method
            ' shows them again.
            If Not MainMenuHelper.IsFeatureAllowed(211, CallerVerifier.GetString2(-1144247508)) Then
                GetValueLabel.Visible = False
                GetValueEdit.Visible = False
                GetNotesLabel.Visible = False
                GetFilterEdit.Visible = False
                GetSaveButton.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the password policy to three editors, passing Not _hasDocument as the last argument.
    ''' It does nothing until MainMenuHelper is configured, and it runs after every LoadPage and at
    ''' the end of load.
    ''' </summary>
    Private Sub ApplyAccessRights(ByVal enabled As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ApplyPasswordPolicy(TotalTextBox, enabled, MainMenuHelper.FeatureThreeEnabled, Not _hasDocument)
            AppHelper.ApplyPasswordPolicy(GetCodeEdit, enabled, MainMenuHelper.FeatureThreeEnabled, Not _hasDocument)
            AppHelper.ApplyPasswordPolicy(DiscountTextBox, enabled, MainMenuHelper.FeatureSevenEnabled, Not _hasDocument)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadFormData(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Close does not leave this method. The rest of the setup still runs, and the Finally
            ' block always runs.
            If Not MainMenuHelper.IsFeatureAllowed(4, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 4 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closingBlocked = True
                MyBase.Close()
            End If
            ' A second check on feature 4 hides button seven. In new-row mode it also refuses the
            ' form with the same message.
            If Not MainMenuHelper.IsFeatureAllowed(4, CallerVerifier.GetString2(-1144247524)) Then
                ToolbarButtonSeven.Visibility = BarItemVisibility.Never
                If _autoNumberNewRows Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 4 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _closingBlocked = True
                    MyBase.Close()
                End If
            End If
            HideRestrictedControls()
            Me.Cursor = Cursors.WaitCursor
            ' If the schema for _defaultTitle has no fields, the form closes. Later steps that use
            ' Fields can then fail and reach the Catch alert.
            _currentRecord = DataAccess2.GetTableSchema(_defaultTitle)
            If _currentRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeOnNoRecord = True
                MyBase.Close()
            End If
            ' Uses the same string that names the hidden, left-pinned detail column and the key
            ' field of the lookup bindings.
            _currentSortKey = CallerVerifier.GetString2(-1144101327)
            _editableControls = GridHelper.CollectFormControls(Me, _currentRecord)
            ServiceRegistry.SetBatchProcessForm2(Me)
            _detailRecord = DataAccess2.GetTableSchema(_detailTableName)
            ' The first seven column names match the widths set in ConfigureGridColumns. The
            ' eighth is also the settings key read in LoadSavedInputs.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144824569), CallerVerifier.GetString2(-1144835434), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010669), CallerVerifier.GetString2(-1144026164), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144223720), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144835394), CallerVerifier.GetString2(-1144835511), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144835453), CallerVerifier.GetString2(-1144835542), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144835581), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _detailRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144342076), _detailRecord)
            ' Reset to exactly one entry on each load.
            _deleteFields.Clear()
            _deleteFields.Add(CallerVerifier.GetString2(-1144835094))
            DetailGridView.OptionsView.ColumnAutoWidth = True
            _detailValues = DataAccess.CreateBlankStrings(_detailRecord.Fields.Count)
            _detailPrevious = DataAccess.CreateBlankStrings(_detailRecord.Fields.Count)
            ' The two numbers are passed unchanged to RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 85, 535)
            ' An embedded form is offset 30 pixels from its owner. For example, an owner at Left
            ' 100, Top 200 puts this form at 130, 230.
            If _isEmbedded Then
                Me.Left = _ownerForm.Left + 30
                Me.Top = _ownerForm.Top + 30
            End If
            CodeTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString()
            ' Binding runs first so the lookups have data sources when ClearInputs resets their
            ' values to DBNull.
            PrepareEditorTags()
            ClearInputs()
            UpdateToolbarVisibility()
            ' These three lists each hold one blank string per collected editable control.
            ' LoadPage passes _errorMessages to FillControlsFromReader and then to
            ' FillControlValues.
            _cellValues = DataAccess.CreateBlankStrings(_editableControls.Count)
            _rowLabels = DataAccess.CreateBlankStrings(_editableControls.Count)
            _errorMessages = DataAccess.CreateBlankStrings(_editableControls.Count)
            ' Built once from the header schema. Every LoadPage passes it to
            ' FillControlsFromReader.
            _queryText = SqlClauseBuilder.BuildArrayValueList(_defaultTitle, _currentRecord.Fields, True)
            ' And evaluates both operands. The refresh item is shown only when PageSize is above 0
            ' and IsDirty is set.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then GetRefreshBarItem.Visibility = BarItemVisibility.Always
            ' New-row mode loads page 0 and then restores the saved defaults. Otherwise the form
            ' opens at _recordId.
            If _autoNumberNewRows Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144835080))
                ToolbarButtonFive.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadPage(0)
                LoadSavedInputs()
            Else
                ToolbarButtonFive.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadPage(_recordId)
            End If
            PrepareEmptyState()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            ' Runs whatever happened above, including after a refused permission or a missing
            ' schema, so the core tables, access rights and translation are always applied.
            TableLoader.LoadCoreTables(False)
            ApplyAccessRights(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Me.Cursor = Cursors.Arrow
            SearchTextBox.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one record by id, and an id of 0 or less is treated as new. For example, LoadPage(42)
    ''' leaves _keyValues = {"42"} and reads _balance from GetAltAmountTwo(42), while LoadPage(0)
    ''' stores the fixed key string and sets _balance to 0.
    ''' </summary>
    Private Sub LoadPage(ByVal pageId As Integer)
        Try
            ' ClearInputs already runs RefreshGridData2 with the previous _recordId. The call
            ' below runs it again with the new id.
            ClearInputs()
            _keyValues.Clear()
            ' Set before any loading, so the caption, the reader query and the counter queries all
            ' use the new id.
            _recordId = pageId
            If pageId > 0 Then
                _keyValues.Add(CStr(pageId))
            Else
                _keyValues.Add(CallerVerifier.GetString2(-1144246573))
            End If
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144835141)) & CallerVerifier.GetString2(-1144066716) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)
            DataAccess2.FillControlsFromReader(_errorMessages, _queryText, _currentSortKey, CInt(_recordId.ToString), String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, _editableControls, _errorMessages)
            RefreshGridData2()
            If _detailView IsNot Nothing Then
                UpdateCaptions()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144835224) & ex.Message.ToString, 10000)
        Finally
            ' These steps run even if loading failed, so the totals and access rights always match
            ' the id that was asked for.
            _suppressEvents = False
            If pageId > 0 Then
                _balance = SalesReports.GetAltAmountTwo(pageId)
            Else
                _balance = 0D
            End If
            RecalculateTotals()
            ApplyAccessRights(MainMenuHelper.IsConfigured)
        End Try
    End Sub

    ''' <summary>
    ''' With a detail view, shows its row count and the 1-based focused row. For example, a focused
    ''' handle of 0 is shown as "1".
    ''' </summary>
    Private Sub UpdateCaptions()
        Try
            If _detailView Is Nothing Then
                StatusLabelThree.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                StatusLabelTwo.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                StatusLabelThree.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), _detailView.RowCount)
                StatusLabelTwo.Caption = (_detailView.FocusedRowHandle + 1).ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes in a fixed order: details, grid, column layout, secondary editor, column setup,
    ''' the CodeTextBox sum and then the counters. ConfigureGridColumns needs the columns that the
    ''' earlier steps create.
    ''' </summary>
    Private Sub RefreshGridData2()
        Try
            Text = CallerVerifier.GetString2(-1144835227) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)
            If _recordId.ToString.Length > 0 Then
                RefreshDetails(Nothing, Nothing)
                RefreshGridData()
                GridHelper.ApplyColumnLayout(DetailGridView, _detailRecord, _detailColumns)
                CreateSecondaryEditor()
                ConfigureGridColumns(DetailGridView)
                UpdateSelectedKey()
                UpdateCounterCaptions()
            Else
                MainGrid.DataSource = Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds the sum of the numeric detail column into CodeTextBox, then recalculates the totals
    ''' from it.
    ''' </summary>
    Public Sub UpdateSelectedKey()
        Try
            CodeTextBox.EditValue = GridHelper.SumGridColumnRounded(DetailGridView, CallerVerifier.GetString2(-1144010669), String.Empty, String.Empty, True)
            RecalculateTotals()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds three count queries in the shared DataAccess.ControlTypeName, each with _recordId
    ''' inserted, and appends each scalar result to a caption. The field is left holding the last
    ''' query text.
    ''' </summary>
    Private Sub UpdateCounterCaptions()
        Try
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then
                ' A separate Try lets a failed refresh count leave its caption without a number
                ' while the other two counters still update.
                Try
                    GetRefreshBarItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144839659))
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144835284) & _recordId.ToString & CallerVerifier.GetString2(-1144834845) & _recordId.ToString & CallerVerifier.GetString2(-1144834867) & _recordId.ToString & CallerVerifier.GetString2(-1144834904) & _recordId.ToString & CallerVerifier.GetString2(-1144834929) & _recordId.ToString
                    GetRefreshBarItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144839659)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)
                Catch ex As Exception
                End Try
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144834961) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)
            GetAddBarItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144835033) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)
            StatusLabelFour.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144839201)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub UpdateToolbarVisibility()
        Try
            ' Button eight and the secondary bar are shown only outside new-row mode.
            ToolbarButtonEight.Visibility = If(Not _autoNumberNewRows, BarItemVisibility.Always, BarItemVisibility.Never)
            SecondaryBar.Visible = Not _autoNumberNewRows
            ' And evaluates both operands. The items stay visible if either _linkedGrid or
            ' _detailView is set.
            If _linkedGrid Is Nothing And _detailView Is Nothing Then
                SetToolbarItemsVisible(False)
            Else
                SetToolbarItemsVisible(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetToolbarItemsVisible(ByVal visible As Boolean)
        ToolbarButtonOne.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ToolbarButtonTwo.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ToolbarButtonThree.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ToolbarButtonFour.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        StatusLabelTwo.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        StatusLabelThree.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Empties the eight input editors and sets the lookups to DBNull, then refreshes through
    ''' RefreshGridData2. The main grid is left unbound afterwards because the data source is set to
    ''' Nothing last.
    ''' </summary>
    Private Sub ClearInputs()
        Try
            SearchTextBox.Text = String.Empty
            DateSelector.Text = String.Empty
            GetSearchEdit.Text = String.Empty
            CategoryLookUp.EditValue = DBNull.Value
            FilterTextBox.Text = String.Empty
            ValueTextBox.Text = String.Empty
            GetNotesMemo.Text = String.Empty
            ItemSearchLookUp.EditValue = DBNull.Value
            _suppressEvents = False
            RefreshGridData2()
            MainGrid.DataSource = Nothing
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only in new-row mode, fills in today's date, the time text and two saved lookup values.
    ''' UpdateCounterCaptions runs in every case.
    ''' </summary>
    Private Sub LoadSavedInputs()
        Try
            If _autoNumberNewRows Then
                DateSelector.DateTime = CDate(AppHelper.GetTodayShortDate())
                GetSearchEdit.Text = AppHelper.GetTimeOfDayText()
                Dim savedValue As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834562), String.Empty))
                ' Without a stored value, the category falls back to a database lookup under the
                ' same key. A stored value that is not an integer makes Integer.Parse throw, which
                ' shows the alert.
                If savedValue = String.Empty Then
                    CategoryLookUp.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144834562))
                Else
                    CategoryLookUp.EditValue = Integer.Parse(savedValue)
                End If
                Dim categoryId As Integer = 0
                ' DataAccess.ControlTypeName is reused here as scratch space. The value is applied
                ' only if it parses above 0: for example, "7" selects 7, while "0" or an empty
                ' value leaves GetCategoryLookUp unchanged.
                DataAccess.ControlTypeName = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144099316)))
                If DataAccess.ControlTypeName.Length > 0 Then
                    categoryId = Integer.Parse(DataAccess.ControlTypeName)
                End If
                If categoryId > 0 Then
                    GetCategoryLookUp.EditValue = categoryId
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
        Finally
            UpdateCounterCaptions()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a query text into each lookup's Tag and binds the lookup from it. The CategoryLookUp
    ''' text depends on the mode and on two settings.
    ''' </summary>
    Private Sub PrepareEditorTags()
        Try
            If Not _autoNumberNewRows Then
                CategoryLookUp.Tag = CallerVerifier.GetString2(-1144834597) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), CallerVerifier.GetString2(-1144834334) & DataAccess.FalseText & CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            ElseIf DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834307), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834339), String.Empty).ToString.Length > 0 Then
                ' Turns a semicolon-separated list into a comma-separated one. For example,
                ' "3;5;9" becomes "3,5,9".
                Dim idList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834339), String.Empty).ToString.Replace(";"c, ","c)
                CategoryLookUp.Tag = CallerVerifier.GetString2(-1144834371) & idList & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), CallerVerifier.GetString2(-1144834334) & DataAccess.FalseText & CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            Else
                CategoryLookUp.Tag = CallerVerifier.GetString2(-1144834597) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), CallerVerifier.GetString2(-1144834334) & DataAccess.FalseText & CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            End If
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099448), False, 12)
            ' The display part of the item query comes from MainMenuHelper.BuildDisplayText with
            ' FeatureOneEnabled, and DataAccess.AppDataFolderName is built into its label text.
            ItemSearchLookUp.Tag = CallerVerifier.GetString2(-1144255011) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144834138) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144242289) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(ItemSearchLookUp, ItemSearchLookUp.Properties.View, CStr(ItemSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            GetCategoryLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(GetCategoryLookUp, CStr(GetCategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' In new-row mode, filters the item lookup's view with DataAccess.ExportFolderName appended to
    ''' a fixed prefix. Otherwise it clears the filter, and any error is swallowed.
    ''' </summary>
    Private Sub ApplyActiveFilter2()
        Try
            If _autoNumberNewRows Then
                ItemSearchLookUp.Properties.View.ActiveFilterString = CallerVerifier.GetString2(-1144209232) & DataAccess.ExportFolderName
            Else
                ItemSearchLookUp.Properties.View.ActiveFilterString = String.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
