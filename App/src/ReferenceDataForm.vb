' A DevExpress grid form that loads the rows of one table, filtered by the source-table value
' given to the constructor, lets the user add, edit and delete them, recomputes amount columns as
' cells change, and writes the changes back through GridHelper.SaveModifiedGridRows. The
' constructor only stores parameters and sets bar item visibility. The Load handler fetches the
' column schema, builds _selectSql and binds data through ReloadData, then sets up layout,
' summaries, repository editors and column formats; those later steps look columns up by name in
' DataView.Columns, so they run after binding. Edits pass through DataView_CellValueChanged, which
' uses the one-shot _skipCellChange flag to keep its own writes from re-running the handler. Keys
' of deleted rows collect in _deletedKeys until SaveChanges sends them with the edits, ReloadData
' discards them, and the closing handler offers to save whenever edits or deletions are pending.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class ReferenceDataForm
    '-----------------------------------------------------------------------------------------------------
    Private _callerEditor As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Key passed to DataAccess2.GetTableSchema on load and again to
    ''' GridHelper.SaveModifiedGridRows, so the schema and the save both refer to the same
    ''' definition.
    ''' </summary>
    Private _formCode As String
    ''' <summary>
    ''' Schema returned for _formCode. It stays Nothing until Load, and a result whose Fields is
    ''' Nothing makes Load show an error and close the form.
    ''' </summary>
    Private _columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Handed to GridHelper.ApplyColumnLayout after the data is bound. Its Count then sizes
    ''' _blankValues and _blankValuesTwo, and the list goes to every save.
    ''' </summary>
    Private _fieldNames As List(Of String) = New List(Of String)
    '-----------------------------------------------------------------------------------------------------
    Private _keyField As String
    ''' <summary>
    ''' Value given as gridReportTable. It is concatenated into _whereClause to filter the loaded
    ''' rows and added to _sourceTables for saving.
    ''' </summary>
    Private _sourceTable As String
    ''' <summary>
    ''' Compared in Load against a GetString2 value; when the two differ, the grid focuses the row
    ''' whose _keyField equals it.
    ''' </summary>
    Private _searchValue As String
    ''' <summary>
    ''' Table name fixed in Load; it is also passed to SaveModifiedGridRows as the table that
    ''' receives the writes.
    ''' </summary>
    Private _tableName As String
    ''' <summary>
    ''' Full query built in Load from _tableName, _whereClause and _orderColumn. ReloadData runs it
    ''' every time, so changing the filter means rebuilding this string first.
    ''' </summary>
    Private _selectSql As String
    Private _whereClause As String
    Private _orderColumn As String
    '---------------------------------------------------------------------------------------------------------
    Private _blankValues As List(Of String) = New List(Of String)
    Private _blankValuesTwo As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed with CollectAndDeleteSelectedRows, held until SaveChanges passes them
    ''' to the save. ReloadData clears the list, so reloading before saving drops pending deletions.
    ''' </summary>
    Private _deletedKeys As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Rebuilt in Load with a single entry and passed alongside _sourceTables to the save.
    ''' </summary>
    Private _keyColumns As List(Of String) = New List(Of String)
    Private _sourceTables As List(Of String) = New List(Of String)
    '-------------------------------------------------------------------------------------------------
    Private _lookUpColumnEditor As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Repository editor for the column GetString2(-1144853677). Its CloseUp handler records the
    ''' popup's find text, and DataView_DoubleClick passes the editor to the lookup windows.
    ''' </summary>
    Private _searchColumnEditor As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    '-----------------------------------------------------------------------------------------------------
    Private _findText As String
    ''' <summary>
    ''' Scratch values for the percentage rules in DataView_CellValueChanged. Each branch reassigns
    ''' them before use, so nothing carries over between events.
    ''' </summary>
    Private _rate As Decimal
    Private _calculatedValue As Decimal
    '-----------------------------------------------------------------------------------------------------
    Private _skipCellChange As Boolean = False
    '-----------------------------------------------------------------------------------------------------
    Private _unitPrecisionEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Precision text editors built in FormatGridColumns and added to DataGrid.RepositoryItems;
    ''' several columns share each one.
    ''' </summary>
    Private _defaultPrecisionEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _quantityPrecisionEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _percentEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    '----------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub New(fromACT_CODE As String,
                   Optional keyField As String = "Id",
                   Optional title As String = "",
                   Optional gridReportTable As String = "",
                   Optional splitShow As Boolean = True,
                   Optional groupShow As Boolean = True,
                   Optional autoFilterShow As Boolean = True,
                   Optional editor As DevExpress.XtraEditors.LookUpEdit = Nothing)
        '--------------------------------------------------------------------------
        InitializeComponent()
        '--------------------------------------------------------------------------
        'get data from parameters
        _formCode = fromACT_CODE
        ' Name of the key column used to focus a row, to collect the keys of deleted rows and to
        ' save.
        _keyField = keyField
        ' An empty title keeps the designer's caption.
        If title.Length > 0 Then
            Me.Text = title
        End If
        ' Optional lookup editor that opened this form. When it is set, FormClosed refreshes its
        ' values so rows added here show up there.
        _callerEditor = editor
        _sourceTable = gridReportTable
        '-------------------------------------------------------------------------------------------------
        If splitShow = True Then
            ' splitShow decides whether the find panel toggle appears on the bar; its checked
            ' state is applied later, when Load calls FindPanelItem_CheckedChanged.
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        '----------------------------------------------
        If autoFilterShow = True Then
            ' Only the toggle's visibility is set here; the auto-filter row itself follows
            ' AutoFilterItem.Checked once Load calls AutoFilterItem_CheckedChanged.
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub SearchColumnEditor_CloseUp(sender As Object, e As CloseUpEventArgs)
        ' Keeps the search text typed in the popup so the cell-change handler can use it after the
        ' popup is gone.
        _findText = CType(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub ReferenceDataForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved first, so they persist even when no caller editor is attached.
        FormLauncher.SaveFormBounds(Me)
        If _callerEditor IsNot Nothing Then
            GridHelper.RefreshLookUpValue(_callerEditor)
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub ReferenceDataForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Prompts only when GridHelper reports unsaved edits or queued deletions. An exception in
        ' the prompt or the save is swallowed and leaves e.Cancel as it was, which by default lets
        ' the form close.
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataView, _deletedKeys) Then
                ' The default button is the second one, No, so pressing Enter closes the form
                ' without saving.
                Dim msgRes As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                            TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                            MessageBoxButtons.YesNoCancel,
                                                            MessageBoxIcon.Question,
                                                            MessageBoxDefaultButton.Button2)
                If msgRes = DialogResult.Yes Then
                    ' The open cell editor is committed and the focused row validated before
                    ' saving. If validation fails, UpdateCurrentRow returns False and the close is
                    ' cancelled so the user can correct the row.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then
                        ' False skips the reload, since the form is closing.
                        SaveChanges(False)
                        ' A second check catches a save that left changes behind and keeps the
                        ' form open instead of losing them.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, _deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf msgRes = DialogResult.Cancel Then
                    ' Cancel keeps the form open; No falls through and closes, discarding edits
                    ' and queued deletions.
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    'Load Object
    Private Sub InitializeLookUpEditors()
        ' Each editor is registered in DataGrid.RepositoryItems before it is assigned as a
        ' ColumnEdit. An error at any step, including an unknown column name, ends the method
        ' silently and leaves the later steps undone.
        Try
            ' The Tag holds text built from GetString2 pieces and DataAccess.FormatLabelText, and
            ' it is handed straight to the bind call that follows.
            _lookUpColumnEditor.Tag = CallerVerifier.GetString2(-1144246764) &
                        DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) &
                        CallerVerifier.GetString2(-1144246428)
            ' Passes GetString2(-1144101327), the same column name used as _orderColumn and as the
            ' hidden, pinned column in FormatGridColumns.
            GridHelper.BindRepositoryLookUpFromFile(_lookUpColumnEditor, CStr(_lookUpColumnEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_lookUpColumnEditor)
            DataView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = _lookUpColumnEditor
            ' This text also includes MainMenuHelper.EditionName, so the bound rows depend on that
            ' setting.
            _searchColumnEditor.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144210716) &
                        DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) &
                        CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(_searchColumnEditor, _searchColumnEditor.View, CStr(_searchColumnEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            DataGrid.RepositoryItems.Add(_searchColumnEditor)
            DataView.Columns(CallerVerifier.GetString2(-1144853677)).ColumnEdit = _searchColumnEditor
            'default
            _searchColumnEditor.View.OptionsView.ShowAutoFilterRow = True
            _searchColumnEditor.View.OptionsFind.AlwaysVisible = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Adds a read-only unbound column only once; the early exit on an existing field name keeps
    ''' repeated calls from adding duplicates.
    ''' </summary>
    Private Sub AddRowNumberColumn()
        Try
            If DataView.Columns("activeWorkTime") IsNot Nothing Then
                Exit Sub
            End If
            'new column
            '----------------------------------------------------------------------------------------------------------
            Dim editMemo As New DevExpress.XtraGrid.Columns.GridColumn
            editMemo.FieldName = "activeWorkTime"
            editMemo.Caption = "Mục lục"

            editMemo.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' The grid evaluates this per row from the Id field, so Id 4 displays 5, and the value
            ' follows any change to Id.
            editMemo.UnboundExpression = "[Id]+1"
            editMemo.OptionsColumn.AllowEdit = False
            editMemo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' The number of decimals comes from FormLauncher.ColorSchemeIndex; for example, 2
            ' gives the format "n2", the same count _defaultPrecisionEditor uses.
            editMemo.DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString()
            '----------------------------------------------------------------------------------------------------------
            editMemo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataView.Columns.Add(editMemo)
            editMemo.Visible = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Sets widths, number formats, gradient cell colours and precision editors by column name on
    ''' DataView. DataView.Columns returns Nothing for an unknown name, so one missing column
    ''' throws, the empty Catch stops the method there, and every later setting is skipped.
    ''' </summary>
    Sub FormatGridColumns(ByVal gridReportTable As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Runs first, so the unbound column exists before anything below can fail.
            AddRowNumberColumn()
            ' This column is pinned left and hidden, so it stays in the data without being shown.
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            DataView.Columns(CallerVerifier.GetString2(-1144853677)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 215
            DataView.Columns(CallerVerifier.GetString2(-1144212466)).Width = 50
            DataView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            DataView.Columns(CallerVerifier.GetString2(-1144212035)).Width = 60
            DataView.Columns(CallerVerifier.GetString2(-1144212110)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 145
            DataView.Columns(CallerVerifier.GetString2(-1144212218)).Width = 60
            DataView.Columns(CallerVerifier.GetString2(-1144211745)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144211865)).Width = 60
            DataView.Columns(CallerVerifier.GetString2(-1144211935)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 45
            DataView.Columns(CallerVerifier.GetString2(-1144122903)).Width = 50
            DataView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            DataView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 145
            DataView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 40

            ' One column gets GridHelper's alternate numeric format, the others listed are
            ' right-aligned numerics, and one is fixed to 2 decimals.
            GridHelper.FormatAlternateNumericColumn(DataView, CallerVerifier.GetString2(-1144126548))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144212035))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144212110))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144212218))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144211745))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144211865))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144211935))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144010416))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144122903))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144110079))
            GridHelper.FormatNumericColumnRight(DataView, CallerVerifier.GetString2(-1144113078))
            GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144123361), 2)

            ' BackColor together with BackColor2 paints a gradient in these four columns' cells,
            ' setting them apart from the rest.
            DataView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor = Color.DeepSkyBlue
            DataView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor2 = Color.LightCyan

            DataView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor = Color.DeepSkyBlue
            DataView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor2 = Color.LightCyan
            '-------------------------------------------------------------------------------------

            DataView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor = Color.DeepSkyBlue
            DataView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor2 = Color.LightCyan

            DataView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor = Color.DeepSkyBlue
            DataView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor2 = Color.LightCyan
            '-----------------------------------------------------------------------
            DataView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            DataView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = _
                DevExpress.Utils.HorzAlignment.Far

            '------------------------
            _unitPrecisionEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
            DataGrid.RepositoryItems.Add(_unitPrecisionEditor)
            '----------------------------
            _quantityPrecisionEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            DataGrid.RepositoryItems.Add(_quantityPrecisionEditor)
            '------------------------------------------------
            _defaultPrecisionEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            DataGrid.RepositoryItems.Add(_defaultPrecisionEditor)
            '--------------------------------------------------------------
            _percentEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGrid.RepositoryItems.Add(_percentEditor)
            '----------------------------------------------------------------
            DataView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = _percentEditor
            DataView.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = _defaultPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _unitPrecisionEditor
            '----------------------------------------------------
            DataView.Columns(CallerVerifier.GetString2(-1144211865)).ColumnEdit = _quantityPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144211935)).ColumnEdit = _quantityPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144212218)).ColumnEdit = _quantityPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144211745)).ColumnEdit = _quantityPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = _quantityPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = _quantityPrecisionEditor
            '------------------------------------------------------------------------------------------------
            DataView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _defaultPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144125052)).ColumnEdit = _defaultPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144110079)).ColumnEdit = _defaultPrecisionEditor
            DataView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _defaultPrecisionEditor
            '------------------------------------------------------------
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Setup order matters here: schema before the layout values, _selectSql before ReloadData,
    ''' data bound before the layout, summaries and editors, and DataGrid.ForceInitialize before the
    ''' row focus. Any exception shows its message in a timed alert, and Finally always translates
    ''' the form, even after an early Close.
    ''' </summary>
    Private Sub ReferenceDataForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Restores the saved bounds, with 1024 by 600 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 1024, 600)
            ' Subscribed here, so _findText is filled from the first time the popup closes.
            AddHandler _searchColumnEditor.CloseUp, AddressOf SearchColumnEditor_CloseUp
            _columnLayout = DataAccess2.GetTableSchema(_formCode)
            '----------------------------------------------------------------------------------------------------------------------------------------
            If _columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If
            ' Each call attaches a GetString2 value to one column name in _columnLayout before
            ' ApplyColumnLayout reads the layout.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144853677), CallerVerifier.GetString2(-1144212439), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212035), CallerVerifier.GetString2(-1144212093), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1144212155), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212218), CallerVerifier.GetString2(-1144211734), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211745), CallerVerifier.GetString2(-1144211808), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211865), CallerVerifier.GetString2(-1144211850), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211935), CallerVerifier.GetString2(-1144211915), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _columnLayout)
            '------------------------------------------------------------------------------------------------------------------------------------
            _keyColumns.Clear()
            _keyColumns.Add(CallerVerifier.GetString2(-1144853727))
            ' Load runs once per form, so this list holds the one source table.
            _sourceTables.Add(_sourceTable)
            '---------------------------------------------------------------------------------------------------------
            ColumnAutoWidthItem_CheckedChanged(Nothing, Nothing)
            _tableName = CallerVerifier.GetString2(-1144853711)
            ' The source-table value is concatenated into the where clause between two GetString2
            ' pieces.
            _whereClause = CallerVerifier.GetString2(-1144853433) & _sourceTable.ToString() & CallerVerifier.GetString2(-1144100262)
            _orderColumn = CallerVerifier.GetString2(-1144101327)
            ' Combines the table, filter and order parts into the single query that ReloadData
            ' runs.
            _selectSql = DataAccess.JoinNonEmpty(_tableName, _whereClause, _orderColumn)
            ReloadData()
            '-------------------------------------------------------------------------------------------------------------------------
            GridHelper.ApplyColumnLayout(DataView, _columnLayout, _fieldNames)
            ' Both lists are sized to _fieldNames.Count, one entry per field name.
            _blankValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            _blankValuesTwo = DataAccess.CreateBlankStrings(_fieldNames.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            '-------------------------------------------------------------------------------------------------------------------------
            GridHelper.AddFooterSummary(DataView, CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144853461), 2)
            GridHelper.AddFooterSummary(DataView, CallerVerifier.GetString2(-1144122903), String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144853490), 2)
            '---------------------------------------------------------------------------------------------------------
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            '----------------------------------------------------------------------------------------------------

            InitializeLookUpEditors()
            FormatGridColumns(DataView)

            '----------------------------------------------------------------------------------------------------
            DataGrid.ForceInitialize()

            ' Focuses the row whose _keyField value equals _searchValue; this is skipped when
            ' _searchValue matches the GetString2 value.
            If _searchValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(DataView, _searchValue, _keyField)
            End If

        Catch ex As Exception
            ' Shows the message for 10000 ms, that is 10 seconds, instead of a blocking dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid's data with a fresh query result and clears _deletedKeys, so unsaved
    ''' deletions are forgotten and unsaved edits go with the old table. A failed query leaves the
    ''' previous data in place with the deletion list already cleared, and the wait form is closed
    ''' in Finally either way.
    ''' </summary>
    Private Sub ReloadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            _deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(_selectSql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads without asking, so pending edits are discarded.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        ReloadData()
    End Sub
    ''' <summary>
    ''' Asks first, and only an explicit Yes continues, with No as the default button. Selected rows
    ''' are then removed from the grid, and their _keyField values are queued in _deletedKeys for
    ''' the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                   MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            '---------------------------------------------------------------------------------
            GridHelper.CollectAndDeleteSelectedRows(DataView, _deletedKeys, _keyField)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both print buttons open the preview; printing happens from there.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Turning the panel on both allows it and pins it open, and turning it off both forbids and
    ''' hides it, so the panel's state always matches the bar item.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub
    ''' <summary>
    ''' Load also calls this directly with Nothing to apply the initial state.
    ''' </summary>
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' The editor is closed and the row validated first; an invalid row blocks the save entirely.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub
    ''' <summary>
    ''' SaveItem is disabled during the save to block a second click and is re-enabled in Finally,
    ''' even on error. toReload re-reads the table only after SaveModifiedGridRows returns True, so
    ''' a failed save keeps the user's edits on screen.
    ''' </summary>
    Private Sub SaveChanges(ByVal toReload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, _formCode, _tableName, _keyField,
                                               _columnLayout, _fieldNames, _blankValues, _deletedKeys, _keyColumns,
                                               _sourceTables, False) = True Then
                If toReload Then
                    ReloadData()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Each branch derives other cells from the edited one. Writes made here set _skipCellChange
    ''' first, so the nested CellValueChanged they raise clears the flag and exits; a write without
    ''' the flag raises the event normally and may run another branch. The flag covers only the next
    ''' event, so it is set again before every guarded write.
    ''' </summary>
    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
        Try
            If _skipCellChange Then
                _skipCellChange = False
                Exit Sub
            End If
            ' When this column changes, the id is read from the lookup column
            ' GetString2(-1144853677), with DBNull counting as 0.
            If e.Column.Name = CallerVerifier.GetString2(-1144853009) Then
                Dim id As Integer = 0
                If Not DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144853677))) Is DBNull.Value Then
                    id = CInt(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144853677))))
                End If
                ' A positive id fills the row from database queries; 0 or less clears it.
                If id > 0 Then
                    ' Single quotes in _findText are doubled so the text fits inside a quoted SQL
                    ' literal. The query text is kept in DataAccess.ControlTypeName and then run
                    ' as a scalar query.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144225592) & id.ToString() & CallerVerifier.GetString2(-1144225602) & Replace(_findText, "'", "''") & CallerVerifier.GetString2(-1144101318)
                    Dim existingId As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    ' When the scalar query returns 0, two cells are filled by queries on id and
                    ' the column GetString2(-1144126548) is set to 1. Otherwise all three come
                    ' from queries keyed on existingId.
                    If existingId = 0 Then
                        _skipCellChange = True
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & id.ToString() & CallerVerifier.GetString2(-1144100262)))
                        _skipCellChange = True
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225717) & id.ToString() & CallerVerifier.GetString2(-1144100262)))
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                    Else
                        _skipCellChange = True
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225741) & existingId.ToString() & CallerVerifier.GetString2(-1144100262)))
                        _skipCellChange = True
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225307) & existingId.ToString() & CallerVerifier.GetString2(-1144100262)))
                        DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225375) & existingId.ToString() & CallerVerifier.GetString2(-1144100262)))
                    End If
                    ' In both cases the percentage column comes from GetItemRate, and three
                    ' further numbers come from queries on id.
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052)), GetItemRate(CInt(id.ToString())))
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225388) & id.ToString() & CallerVerifier.GetString2(-1144100262)))
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212218)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225456) & id.ToString() & CallerVerifier.GetString2(-1144100262)))
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211865)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225517) & id.ToString() & CallerVerifier.GetString2(-1144100262)))
                Else
                    ' With no valid id, the item cells are cleared to DBNull and the numeric ones
                    ' set to 0.
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144225083)), 0)
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212218)), 0)
                    _skipCellChange = True
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211865)), 0)
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212110)), 0)
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144225071)), 0)
                    DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211935)), 0)
                End If
                ' Moves focus to the column just set to 1 and commits the row, so the values
                ' written above are validated.
                DataView.FocusedColumn = DataView.Columns(CallerVerifier.GetString2(-1144126548))
                DataView.UpdateCurrentRow()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Or e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035))), 8) +
                    AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035))), 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212110)), _calculatedValue)
                _calculatedValue = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212218))), 8) +
                    AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212218))), 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211745)), _calculatedValue)
                _calculatedValue = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211865))), 8) +
                    AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211865))), 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211935)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212110)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1D + _rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225210) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211745)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225233) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1D + _rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212218)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225227) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (_rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211935)), _calculatedValue)
                RecalculateTotals()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144224029) Then
                _rate = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _calculatedValue = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1D + _rate / 100)
                _skipCellChange = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144211865)), _calculatedValue)
                RecalculateTotals()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads one decimal for the id, with MainMenuHelper.EditionName inside the query. Any failure
    ''' returns 0, which then acts as a zero percentage.
    ''' </summary>
    Private Function GetItemRate(ByVal id As Integer) As Decimal
        Try
            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & id.ToString() & CallerVerifier.GetString2(-1144100262))
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Recomputes the focused row's amounts: gross is the product of two columns, discount is a
    ''' percentage of gross, and tax is a percentage of the net. For example, 2 × 50 gives 100, a 5
    ''' percent discount gives 5 and a net of 95, and 10 percent tax gives 9.5, for a total of
    ''' 104.5. Each write is guarded by _skipCellChange, so none triggers another recalculation.
    ''' </summary>
    Private Sub RecalculateTotals()
        Try
            Dim grossAmount As Decimal = 0
            Dim discountAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim taxAmount As Decimal = 0
            Dim totalAmount As Decimal = 0
            grossAmount = AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144126548))), 8) *
                AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144212035))), 8)
            discountAmount = grossAmount * (AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123361))), 8) / 100)
            ' The net amount is only an intermediate figure; the grid receives gross, discount,
            ' tax and total.
            netAmount = grossAmount - discountAmount
            taxAmount = netAmount * (AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)
            totalAmount = netAmount + taxAmount
            _skipCellChange = True
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144010416)), grossAmount)
            _skipCellChange = True
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144122903)), discountAmount)
            _skipCellChange = True
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144110079)), taxAmount)
            _skipCellChange = True
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144113078)), totalAmount)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog for an invalid row, leaving the column
    ''' errors set in DataView_ValidateRow as the feedback.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Runs each GridHelper check against e, then rejects a zero quantity with its own column error
    ''' and message. Any exception, such as CDec on a DBNull cell, is absorbed and leaves e.Valid as
    ''' the earlier checks set it.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144853677), e)
            GridHelper.ValidateNonEmptyString(view, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144125052), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212035), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212110), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212218), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211745), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211865), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211935), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122903), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144113078), e, True)
            ' Exits quietly when the column is not in the view.
            Dim quantityColumn As GridColumn = view.Columns(CallerVerifier.GetString2(-1144126548))
            If quantityColumn Is Nothing Then
                Exit Sub
            End If
            Dim quantity As Decimal = CDec(view.GetRowCellValue(e.RowHandle, quantityColumn))
            If quantity = 0 Then
                e.Valid = False
                view.SetColumnError(quantityColumn, TranslationModule.Translate(CallerVerifier.GetString2(-1144224798)))
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key does the same as DeleteItem, with the same confirmation.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                   MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, _deletedKeys, _keyField)
        End If
    End Sub
    ''' <summary>
    ''' The context menu items reuse the bar handlers with Nothing arguments, which those handlers
    ''' do not read.
    ''' </summary>
    Private Sub ContextSaveMenu_Click(sender As Object, e As EventArgs) Handles ContextSaveMenu.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextDeleteMenu_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenu.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' AddNewRow raises InitNewRow, which sets the percentage column to 0.
    ''' </summary>
    Private Sub ContextAddMenu_Click(sender As Object, e As EventArgs) Handles ContextAddMenu.Click
        DataView.AddNewRow()
    End Sub
    Private Sub ContextSelectAllMenu_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenu.Click
        DataView.SelectAll()
    End Sub
    Private Sub ContextClearMenu_Click(sender As Object, e As EventArgs) Handles ContextClearMenu.Click
        DataView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' Starts the new row's discount percentage at 0, so RecalculateTotals and the not-empty
    ''' validation find a number there.
    ''' </summary>
    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123361)), 0)
    End Sub
    ''' <summary>
    ''' Applies only to the search lookup column: it builds the popup's columns, hides the first
    ''' one, and best-fits the widths so the popup resizes to its content.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144853677) AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes after confirmation; the form receives these keys only
    ''' when the focused control passes them on, for example with KeyPreview set.
    ''' </summary>
    Private Sub ReferenceDataForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextLookUpMenu_Click(sender As Object, e As EventArgs) Handles ContextLookUpMenu.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' An empty lookup cell opens the picker for a new choice; otherwise the existing id is passed
    ''' so the lookup window opens on it. CInt throws if the cell value is not numeric.
    ''' </summary>
    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144853677))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, _searchColumnEditor, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144853677)))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, _searchColumnEditor, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Load also calls this once with Nothing to apply the item's initial state.
    ''' </summary>
    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Try
            DataView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
        Catch
        End Try
    End Sub

End Class
