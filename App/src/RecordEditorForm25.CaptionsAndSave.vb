' Drives the bar captions, lookup setup, and the save and delete paths of a form that edits a
' header record and its detail rows. _applyFilter picks one of two modes. While it is True the
' header is new, and SaveRecord inserts it together with every detail row in one batch. Once an
' insert returns a positive id, the flag turns False, and later saves send a header update plus
' only the added, modified and deleted detail rows. Statements build up in _sqlScripts through
' CollectChanges and are run in one call, and RefreshCaption then rebinds the grid and reapplies
' its layout, editors, total and count.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' True while the header has no stored id. SaveRecord and SaveEdits branch on it, and they set
    ''' it to False only after an insert returns an id above zero.
    ''' </summary>
    Private _applyFilter As Boolean
    Private _headerTable As String
    Private _headerControls As List(Of Control)
    ''' <summary>
    ''' Holds the header insert or update statement built during the last save attempt.
    ''' </summary>
    Private _sqlText As String
    Private _headerKeyField As String
    Private _keyNames As List(Of String)
    ''' <summary>
    ''' Set to True only after the delete scripts in DeleteItem_ItemClick have run successfully.
    ''' </summary>
    Private _deleted As Boolean
    Private _detailGrid As GridControl
    Private _detailView As GridView
    ''' <summary>
    ''' Scratch reference to the detail row that CollectChanges is currently examining. It is
    ''' overwritten on every loop pass.
    ''' </summary>
    Private _detailRow As DataRow
    Private _detailTable As String
    Private _detailColumns As ProcessingState.ColumnLists
    Private _detailKeyField As String
    ''' <summary>
    ''' Reused buffer that GridHelper.GetRowValuesByFields refills for each detail row before a
    ''' script is built from it.
    ''' </summary>
    Private _rowValues As List(Of String)
    ''' <summary>
    ''' Holds a detail row's stored values, reloaded from the database just before a modified row's
    ''' script is built, so the script can compare old and new values.
    ''' </summary>
    Private _originalValues As List(Of String)
    ''' <summary>
    ''' Keys of detail rows removed in the grid. CollectChanges turns each key into one statement.
    ''' The list is cleared before a new-record collection and again after a successful insert.
    ''' </summary>
    Private _deletedKeys As List(Of String)
    Private _detailFields As List(Of String)
    ''' <summary>
    ''' The batch shared by SaveRecord and CollectChanges. Its order is the order the statements run
    ''' in.
    ''' </summary>
    Private _sqlScripts As List(Of String)
    ''' <summary>
    ''' _parentKeyFields and _parentKeyValues pair entry by entry and go into each new detail row's
    ''' script. After an insert, the values list is reset to hold only the new id.
    ''' </summary>
    Private _parentKeyFields As List(Of String)
    Private _parentKeyValues As List(Of String)
    ''' <summary>
    ''' Recalculated by ReportExporter.CalculateTax after each successful save, before
    ''' RecalculateTotal runs.
    ''' </summary>
    Private _taxAmount As Decimal

    ''' <summary>
    ''' With no detail view, the captions show the base text only. Otherwise they show the row count
    ''' and the focused row as a 1-based number, so handle 0 displays as 1.
    ''' </summary>
    Private Sub UpdateBarCaptions()
        Try
            If _detailView Is Nothing Then
                RowCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                FocusedRowItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                RowCountItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), _detailView.RowCount)
                FocusedRowItem.Caption = (_detailView.FocusedRowHandle + 1).ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the caption from _recordId, then refreshes the page in this order: selected info,
    ''' data binding, column layout, status editor, column setup, column sum and record count.
    ''' LoadEditValue sums the grid, so it runs after the grid has been rebound and configured.
    ''' </summary>
    Private Sub RefreshCaption()
        Try
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142122455)) & CallerVerifier.GetString2(-1142120807) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
            If _recordId.ToString().Length > 0 Then
                RefreshSelectedInfo(Nothing, Nothing)
                BindPageData()
                GridHelper.ApplyColumnLayout(ItemsView, _detailColumns, _detailFields)
                AddStatusColumnEditor()
                ConfigureGridColumns(ItemsView)
                LoadEditValue()
                UpdateRecordCount()
            Else
                ' Leaves the grid unbound when there is no record id to show.
                GridHost.DataSource = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the rounded sum of one detail column into GetMaskEdit, then recalculates the total. An
    ''' empty grid goes through the same call.
    ''' </summary>
    Public Sub LoadEditValue()
        Try
            GetMaskEdit.EditValue = GridHelper.SumGridColumnRounded(ItemsView, CallerVerifier.GetString2(-1144010669), String.Empty, String.Empty, True)
            RecalculateTotal()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DataAccess.ControlTypeName is used as scratch storage for the query text. IsLimitReached and
    ''' SaveRecord overwrite it the same way, so it holds whichever of these queries was built last.
    ''' </summary>
    Private Sub UpdateRecordCount()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142120809) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
            GetExportItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) & CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) & CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The close button and info panel show only for a stored record. The action bar items hide
    ''' only when both the detail grid and the detail view are Nothing.
    ''' </summary>
    Private Sub UpdateBarVisibility()
        Try
            CloseButton.Visibility = If(Not _applyFilter, BarItemVisibility.Always, BarItemVisibility.Never)
            RecordInfoPanel.Visible = Not _applyFilter
            If _detailGrid Is Nothing And _detailView Is Nothing Then
                SetBarsVisible(False)
            Else
                SetBarsVisible(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies one visibility to the six bar items together, so they never show in mixed states.
    ''' </summary>
    Private Sub SetBarsVisible(ByVal visible As Boolean)
        NewButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        SaveButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        PrintButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        ExportButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        FocusedRowItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        RowCountItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Clears every header input and sets _isDirty to False before RefreshCaption runs. The data
    ''' source is cleared afterwards, so the grid ends up unbound even if RefreshCaption bound it.
    ''' </summary>
    Private Sub ClearInputs()
        Try
            NameEditor.Text = String.Empty
            DateEditor.Text = String.Empty
            GetFilterEdit.Text = String.Empty
            CategoryLookup.EditValue = System.DBNull.Value
            QuantityEditor.Text = String.Empty
            CodeEditor.Text = String.Empty
            GetNotesMemo.Text = String.Empty
            ProductLookup.EditValue = System.DBNull.Value

            _isDirty = False
            RefreshCaption()

            ' Runs after RefreshCaption on purpose, so this unbinding is the last step.
            GridHost.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills defaults only for a new record: today's date, the current time text, and a category.
    ''' An existing record keeps its loaded values.
    ''' </summary>
    Private Sub LoadRecordFields()
        Try
            If _applyFilter Then
                DateEditor.DateTime = CDate(AppHelper.GetTodayShortDate())
                GetFilterEdit.Text = AppHelper.GetTimeOfDayText()
                Dim setupValue As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120919), String.Empty))
                ' An empty stored setting falls back to a database lookup. A non-empty setting
                ' must parse as an Integer. If it does not, the exception skips UpdateRecordCount
                ' and shows the timed alert.
                If setupValue = String.Empty Then
                    CategoryLookup.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1142120919))
                Else
                    CategoryLookup.EditValue = Integer.Parse(setupValue)
                End If
                UpdateRecordCount()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142120912) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds each lookup's query text into its Tag, then binds the lookup from that Tag.
    ''' </summary>
    Private Sub ApplyLookupTags()
        Try
            If Not _applyFilter Then
                ' An existing record always gets the unrestricted category query, whatever the
                ' settings say.
                CategoryLookup.Tag = CallerVerifier.GetString2(-1142120948) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), CallerVerifier.GetString2(-1143097565) & DataAccess.FalseText, False) & CallerVerifier.GetString2(-1144341662)
            ElseIf DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120585), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120622), String.Empty).ToString().Length > 0 Then
                ' The stored code list is separated by semicolons, and these become commas inside
                ' the query, so "3;7;9" becomes "3,7,9". This branch runs only when the flag
                ' setting equals 1 and the list is not empty.
                Dim codeList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120622), String.Empty).ToString().Replace(";"c, ","c)
                CategoryLookup.Tag = CallerVerifier.GetString2(-1142120643) & codeList & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), CallerVerifier.GetString2(-1143097565) & DataAccess.FalseText, False) & CallerVerifier.GetString2(-1144341662)
            Else
                ' A new record without the restriction gets the same query as an existing record.
                CategoryLookup.Tag = CallerVerifier.GetString2(-1142120948) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), CallerVerifier.GetString2(-1143097565) & DataAccess.FalseText, False) & CallerVerifier.GetString2(-1144341662)
            End If
            GridHelper.BindLookUpFromFile(CategoryLookup, CStr(CategoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099448), False, 12)

            ProductLookup.Tag = CallerVerifier.GetString2(-1142071230) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1142070987) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242279)
            GridHelper.BindSearchLookUpFromDatabase(ProductLookup, ProductLookup.Properties.View, CStr(ProductLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142071013) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Requires the feature check and an explicit Yes, with No as the default button. The three
    ''' statements then run as one batch.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim scripts As New List(Of String)
                ' DataAccess.IsDirty only chooses between two forms of the first statement. The
                ' second and third statements are the same either way.
                If DataAccess.IsDirty Then
                    scripts.Add(CallerVerifier.GetString2(-1142071017) & _recordId.ToString() & CallerVerifier.GetString2(-1142070764) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                Else
                    scripts.Add(CallerVerifier.GetString2(-1142070386) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                End If
                scripts.Add(CallerVerifier.GetString2(-1142070134) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                ' The header-table statement is queued last, after the two statements tied to
                ' _recordId.
                scripts.Add(CallerVerifier.GetString2(-1144253916) & _headerTable & CallerVerifier.GetString2(-1144253943) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    If ServiceRegistry.GetGridViewForm() IsNot Nothing Then ServiceRegistry.GetGridViewForm().ReloadGridData(Nothing, Nothing)
                    ' These flags change only after the batch reports success. On failure the form
                    ' stays open and unchanged.
                    _deleted = True
                    _isDirty = False
                    MyBase.Close()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        MyBase.Close()
    End Sub

    Private Sub HandlePlaceholder()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ResetPending()
    End Sub

    ''' <summary>
    ''' RefreshButton stays disabled during the whole save, and Finally enables it again even when
    ''' an exception is swallowed.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            RefreshButton.Enabled = False
            ' CloseEditor pushes the open cell into its row. UpdateCurrentRow returns False when
            ' row validation fails, and then nothing is saved.
            ItemsView.CloseEditor()
            If ItemsView.UpdateCurrentRow() Then
                If SaveRecord() Then
                    ' The batch and _isDirty are reset only after SaveRecord returns True, so a
                    ' failed save leaves them for the next attempt.
                    _sqlScripts.Clear()
                    _isDirty = False
                    SaveRecord(_recordId)
                    LicenseManager.UpdateUsageDate(DateEditor.DateTime)
                    ' Tax is recalculated for the saved id before RecalculateTotal, so the total
                    ' includes the new tax.
                    _taxAmount = ReportExporter.CalculateTax(_recordId)
                    RecalculateTotal()
                    If ServiceRegistry.GetGridViewForm() IsNot Nothing Then
                        ServiceRegistry.GetGridViewForm().ReloadGridData(Nothing, Nothing)
                        If _detailView IsNot Nothing Then UpdateBarCaptions()
                    End If
                    ' When FormLauncher.ShowDetails is set, a successful save goes straight on to
                    ' starting a new record.
                    If FormLauncher.ShowDetails Then NewRecordClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        Finally
            RefreshButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the scalar count reaches 25. For example, 24 gives False and 25 gives
    ''' True. Any exception also returns True, which blocks the save in SaveRecord.
    ''' </summary>
    Public Function IsLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142070153)
            Dim recordCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If Not (recordCount < 25) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the caller should run its post-save steps. In new-record mode, that
    ''' means the insert produced an id. In edit mode, it means the batch ran, or there was nothing
    ''' to save.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            If Not ValidateInput() Then
                Return False
            End If
            If _applyFilter Then
                ' The 25-record limit is checked only when MainMenuHelper.SentinelValue equals
                ' this constant.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsLimitReached() Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142070226)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _sqlText = CStr(DataAccess2.BuildSaveSql(Me, _headerTable, _headerKeyField, _currentRecord, _headerControls, Nothing, Nothing, String.Empty, String.Empty))
                If _sqlText = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' Deleted keys do not apply to a header that has no stored rows yet, so they are
                ' dropped before the scripts are collected.
                _deletedKeys.Clear()
                CollectChanges(True)
                ' In new-record mode CollectChanges adds one script per grid row and no delete
                ' statements. So a count of 0 means the grid has no detail rows, and the save is
                ' refused.
                If _sqlScripts.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144825352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142069991) & _currentNumber.ToString() & CallerVerifier.GetString2(-1144100262)
                Dim newId As Integer
                Dim lastNumber As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' The typed code is compared with the last stored number. For example, with "120"
                ' against 119 an extra statement is queued, and with "100" it is not. Text that is
                ' not numeric throws here, which the Catch handles by clearing the batch and
                ' showing the message.
                If Convert.ToInt32(CodeEditor.Text) > lastNumber Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142069539) & CodeEditor.Text & CallerVerifier.GetString2(-1144354543) & _currentNumber.ToString() & CallerVerifier.GetString2(-1144100262)
                    _sqlScripts.Add(DataAccess.ControlTypeName)
                End If
                If DataAccess.IsDirty Then
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142069631))
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142069435))
                Else
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142069142))
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142068881))
                End If
                ' The header statement and the collected scripts run in one call that returns the
                ' new header id. A value of 0 or less counts as failure.
                newId = DataAccess2.ExecuteSqlBatch(Me, _sqlText, _applyFilter, _sqlScripts, 0, Nothing, String.Empty, Nothing, True)
                If newId > 0 Then
                    _recordId = newId
                    NameEditor.Text = newId.ToString()
                    If ItemsView.GridControl.DataSource IsNot Nothing Then
                        Dim detailTable As DataTable = CType(ItemsView.GridControl.DataSource, DataTable)
                        ' AcceptChanges marks every detail row as Unchanged. Later edit-mode saves
                        ' then send only rows changed after this point.
                        detailTable.AcceptChanges()
                    End If
                    _parentKeyValues.Clear()
                    ' New detail rows added after this point get the stored id as their parent
                    ' key.
                    _parentKeyValues.Add(CStr(_recordId))
                    _deletedKeys.Clear()
                    ' Switching to edit mode here makes the following refresh and visibility calls
                    ' show the stored-record layout.
                    _applyFilter = False
                    UpdateActiveFilter()
                    RefreshButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    Me.Text = CallerVerifier.GetString2(-1142068545) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
                    RefreshCaption()
                    UpdateBarVisibility()
                    Return True
                End If
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144251491)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' In edit mode, this statement goes into the batch before CollectChanges(False), which
            ' does not clear the list, so it runs ahead of the detail scripts.
            If DataAccess.IsDirty Then
                _sqlScripts.Add(CallerVerifier.GetString2(-1142071017) & _recordId.ToString() & CallerVerifier.GetString2(-1142070764) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
            Else
                _sqlScripts.Add(CallerVerifier.GetString2(-1142070386) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
            End If
            CollectChanges(False)
            ' With no changes, an information message is shown and the function still reaches
            ' Return True. The caller then clears the batch, including the statement queued above.
            If Not HasUnsavedChanges() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144839799)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' The header update comes after the detail scripts, followed by one closing
                ' statement whose form depends on DataAccess.IsDirty.
                _sqlText = CStr(DataAccess2.BuildUpdateSql(Me, _headerTable, _headerKeyField, _currentRecord, _headerControls, _recordId, _keyNames, _keyTypes, String.Empty, False, String.Empty))
                _sqlScripts.Add(_sqlText)
                If DataAccess.IsDirty Then
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142068628) & _recordId.ToString() & CallerVerifier.GetString2(-1142070764) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                Else
                    _sqlScripts.Add(CallerVerifier.GetString2(-1142068383) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))
                End If
                If DataAccess2.RunScriptsWithProgressAndSql(Me, _sqlScripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ResetPending()
                    RefreshCaption()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The batch is cleared on failure, so the next attempt starts from an empty
                    ' list.
                    _sqlScripts.Clear()
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            _sqlScripts.Clear()
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Walks every detail row. In new-record mode every row is treated as new. In edit mode,
    ''' Unchanged rows are skipped. After the loop, one statement is added per deleted key.
    ''' clearScripts decides whether earlier entries in _sqlScripts are kept.
    ''' </summary>
    Private Sub CollectChanges(ByVal clearScripts As Boolean)
        Dim rowIndex, detailId, deletedIndex As Integer
        Dim rowCount As Integer = ItemsView.DataRowCount
        If clearScripts Then _sqlScripts.Clear()
        For rowIndex = 0 To rowCount - 1
            _detailRow = ItemsView.GetDataRow(rowIndex)
            If Not (_detailRow.RowState = DataRowState.Unchanged) Or _applyFilter Then
                detailId = AppHelper.ToInt32Safe(ItemsView.GetRowCellValue(rowIndex, ItemsView.Columns.ColumnByFieldName(_detailKeyField)))
                ' An Added row, a new header, or a key that converts to 0 all take this branch.
                ' The script is built from current values plus the parent key pairs.
                If _detailRow.RowState = DataRowState.Added Or _applyFilter Or detailId = 0 Then
                    GridHelper.GetRowValuesByFields(ItemsView, rowIndex, _detailFields, _rowValues)
                    _sqlScripts.Add(GridHelper.BuildUpdateScript(ItemsView, _detailTable, _detailKeyField, _detailColumns, _detailFields, _rowValues, _parentKeyFields, _parentKeyValues, False))
                ElseIf _detailRow.RowState = DataRowState.Modified And Not _applyFilter And detailId > 0 Then
                    DataAccess2.FillListFromReader(_originalValues, _parentTable, _detailFields, _detailKeyField, detailId, String.Empty, 10)
                    GridHelper.GetRowValuesByFields(ItemsView, rowIndex, _detailFields, _rowValues)
                    _sqlScripts.Add(GridHelper.BuildInsertScript(ItemsView, _detailTable, _detailKeyField, detailId, _detailColumns, _detailFields, _originalValues, _rowValues, False))
                End If
            End If
        Next
        ' The deleted keys are appended as text to the statement in the same order they were
        ' collected.
        For deletedIndex = 0 To _deletedKeys.Count - 1
            _sqlScripts.Add(CallerVerifier.GetString2(-1144253916) & _detailTable & CallerVerifier.GetString2(-1144252861) & _detailKeyField & CallerVerifier.GetString2(-1144252835) & _deletedKeys(deletedIndex))
        Next
    End Sub

    ''' <summary>
    ''' Reports changes when the header is flagged dirty, when any detail row is not Unchanged, or
    ''' when any delete is pending. It checks in that order and stops at the first match.
    ''' </summary>
    Private Function HasUnsavedChanges() As Boolean
        Try
            If _isDirty Then
                Return True
            End If
            Dim rowIndex As Integer
            Dim rowCount As Integer = ItemsView.DataRowCount
            For rowIndex = 0 To rowCount - 1
                _checkRow = ItemsView.GetDataRow(rowIndex)
                If Not (_checkRow.RowState = DataRowState.Unchanged) Then
                    Return True
                End If
            Next
            If _deletedKeys.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Saves the header only, with no detail scripts. A new header is inserted in its own
    ''' transaction, and an existing one is updated only when _isDirty is set.
    ''' </summary>
    Private Function SaveEdits() As Boolean
        Try
            If Not ValidateInput() Then
                Return False
            End If
            If _applyFilter Then
                If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _sqlText = CStr(DataAccess2.BuildSaveSql(Me, _headerTable, _headerKeyField, _currentRecord, _headerControls, Nothing, Nothing, String.Empty, String.Empty))
                If _sqlText = String.Empty Then
                    MsgBox(CallerVerifier.GetString2(-1142068115), MsgBoxStyle.OkOnly)
                    Return False
                End If
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(_sqlText, True)
                ' When newId is not positive, execution leaves the function without a Return,
                ' which in VB yields False.
                If newId > 0 Then
                    _recordId = newId
                    NameEditor.Text = newId.ToString()
                    ' The confirmation message appears only when this setting equals 1.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144520225), False) = 1 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142068097)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    _applyFilter = False
                    UpdateActiveFilter()
                    RefreshButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142122455)) & CallerVerifier.GetString2(-1144066716) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)
                    RefreshCaption()
                    UpdateBarVisibility()
                    Return True
                End If
            Else
                If Not MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144251491)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(5) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If Not _isDirty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                _sqlText = CStr(DataAccess2.BuildUpdateSql(Me, _headerTable, _headerKeyField, _currentRecord, _headerControls, _recordId, _keyNames, _keyTypes, String.Empty, False, String.Empty))
                ' Success means at least one row was affected. Otherwise an information message is
                ' shown.
                If DataAccess2.ExecuteNonQueryTransacted(_sqlText) > 0 Then
                    ResetPending()
                    RefreshCaption()
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False) = 1 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142068164)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' Both outcomes of the update reach this Return True. Only the message shown
                ' differs.
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
