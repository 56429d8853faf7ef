' A DevExpress grid window for one table that loads the rows linked to the focused row of
' RecordEditForm2's grid, lets the user edit, add, delete and bulk-generate rows, and writes the
' changes back through GridHelper.SaveModifiedGridRows. Load reads the table schema, sets column
' layout values, builds the query in LoadSelectedId and fills the grid through RefreshData, after
' which ApplyEditMode makes columns read-only or editable according to _editMode (0, -1 or any
' other value). Deleted row keys build up in _deletedKeys until the next save, and any reload
' clears them. _expectedRowCount is compared with the grid's row count in the bottom counters,
' drives add-only generation, and can block closing. The window registers itself in
' ServiceRegistry on Load and unregisters on FormClosed.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class RecordGridForm60

#Region "Deklaracije"

    ''' <summary>
    ''' Table name passed to GetTableSchema in Load and to SaveModifiedGridRows when saving.
    ''' </summary>
    Private _tableName As String = CallerVerifier.GetString2(-1142516297)
    ''' <summary>
    ''' Filled by DataAccess2.GetTableSchema in Load. A Fields value of Nothing means the schema
    ''' could not be read, and the window closes.
    ''' </summary>
    Private _columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. Its count sizes _originalValues and _currentValues,
    ''' so those two lists are built only after the layout is applied.
    ''' </summary>
    Private _columnNames As New List(Of String)
    ''' <summary>
    ''' _keyFieldName names the column used to focus a row after load and to collect deleted keys.
    ''' _filterValue is the value to focus, skipped when it equals the GetString2(-1144004860)
    ''' sentinel. _selectSource is the select part of the query.
    ''' </summary>
    Private _keyFieldName, _filterValue, _selectSource As String
    ''' <summary>
    ''' Joined by DataAccess.JoinNonEmpty into _query, which every later RefreshData reuses until
    ''' LoadSelectedId rebuilds it.
    ''' </summary>
    Private _query, _whereClause, _orderBy As String
    ''' <summary>
    ''' Blank list, one entry per column, passed to SaveModifiedGridRows alongside the column names.
    ''' </summary>
    Private _originalValues As New List(Of String)
    Private _currentValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid since the last load. CollectAndDeleteSelectedRows fills
    ''' it, SaveModifiedGridRows receives it, FormClosing checks it, and RefreshData clears it.
    ''' </summary>
    Private _deletedKeys As New List(Of String)
    ''' <summary>
    ''' _selectedId comes from RecordEditForm2's focused row and fills new rows. _editMode picks the
    ''' where clause and the read-only state. _dayOffset comes from the id constructor argument and
    ''' fills new rows and the day lookup query.
    ''' </summary>
    Public _selectedId, _editMode, _dayOffset As Integer
    ''' <summary>
    ''' Shown in ExpectedCountItem. In add-only mode, its difference from the grid's row count is
    ''' the number of rows GenerateRowsItem creates.
    ''' </summary>
    Public _expectedRowCount As Integer = 0
    ' The store and user RowEditorForm2 reads from this window for its transfer query; no piece sets them.
    Public StoreId As Integer
    Public UserId As Integer
    ''' <summary>
    ''' Lookup control of the calling window, refreshed on close so it sees rows saved here.
    ''' </summary>
    Private _lookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Add-only mode shows and groups by column -1144307830, makes it required, stamps
    ''' KeyEditItem's value into it, and switches generation to prefixed sequential values.
    ''' </summary>
    Private _addOnlyMode As Boolean

#End Region
    ''' <summary>
    ''' Only stores settings and sets bar item visibility. Data is loaded in the Load handler,
    ''' because the schema and query depend on ServiceRegistry state that exists by then.
    ''' </summary>
    Public Sub New(Optional ByVal AxFieldName As String = "Id",
                   Optional ByVal AxNaslov As String = "",
                   Optional ByVal AxFilter As String = "-1",
                   Optional ByVal AxEditItem As Integer = 0,
                   Optional id As Integer = 0, Optional ByVal AxbrojRedaka As Integer = 0,
                   Optional ByVal bbiOdaberiborbe As Boolean = True,
                   Optional ByVal bbiBrojZapisa As Boolean = True, Optional ByVal BarPoStupcu As Boolean = True,
                   Optional ByVal lookUpEditControl As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional ByVal DodavanjeSamoMode As Boolean = False)

        InitializeComponent()
        _keyFieldName = AxFieldName
        _editMode = AxEditItem
        _dayOffset = id
        _expectedRowCount = AxbrojRedaka
        _addOnlyMode = DodavanjeSamoMode

        ' An empty title keeps the caption set in the designer.
        If AxNaslov.Length > 0 Then

            Me.Text = AxNaslov
        End If

        _lookUpEdit = lookUpEditControl
        _filterValue = AxFilter


        ' Only the bar button's visibility changes here. Load calls FindPanelItem_CheckedChanged
        ' to apply the button's checked state to the grid.
        If bbiOdaberiborbe = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If bbiBrojZapisa = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If


    End Sub
    ''' <summary>
    ''' Unregisters the window before anything else, so other windows no longer reach it through
    ''' ServiceRegistry, then saves its bounds and refreshes the caller's lookup so newly saved rows
    ''' appear there.
    ''' </summary>
    Private Sub RecordGridForm60_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetRecordGridForm60(Nothing)
        FormLauncher.SaveFormBounds(Me)
        If _lookUpEdit IsNot Nothing Then
            GridHelper.RefreshLookUpValue(_lookUpEdit)
        End If
    End Sub
    ''' <summary>
    ''' Two checks can stop the window from closing. First, unsaved edits or deletions prompt
    ''' Yes/No/Cancel: Yes saves without reloading, No discards them, and Cancel keeps the window
    ''' open. Second, the row count must match the expected count. Any exception is swallowed, and
    ''' the close then goes ahead unless e.Cancel was already set.
    ''' </summary>
    Private Sub RecordGridForm60_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(RecordsView, _deletedKeys) = True Then
                Dim YesNoCancel As Integer
                YesNoCancel = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If YesNoCancel = DialogResult.Yes Then
                    RecordsView.CloseEditor()
                    ' UpdateCurrentRow returns False when the current row fails validation.
                    ' Nothing is saved then, and closing is cancelled, as it is when the save fails.
                    e.Cancel = True
                    If RecordsView.UpdateCurrentRow = True Then
                        ' The save runs with reload False, because the data is not shown again if
                        ' the close succeeds.
                        SaveChanges(False)
                        e.Cancel = GridHelper.HasPendingChangesOrDeletions(RecordsView, _deletedKeys)
                    End If
                ElseIf YesNoCancel = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

            ' The count check applies only when the grid has rows. For example, with 10 expected
            ' and 8 rows, the message shows 10 and the close is cancelled. With 0 rows, the close
            ' is allowed whatever the expected count.
            If Not (_expectedRowCount = RecordsView.DataRowCount) And RecordsView.DataRowCount > 0 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142515251)), _expectedRowCount), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves, and F7 deletes after the same confirmation as the toolbar button.
    ''' </summary>
    Private Sub RecordGridForm60_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddNewRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
#Region "Sve forme moraju sadžavati..."


    ''' <summary>
    ''' Runs after ApplyColumnLayout and ForceInitialize, when the grid columns exist. If a column
    ''' name is not found, the exception stops the remaining width and visibility settings and shows
    ''' a timed alert.
    ''' </summary>
    Private Sub SetupColumns()
        Try
            RecordsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144312971)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144212385)).Visible = False

            ' In add-only mode, the grouping column stays visible at width 100. In other modes it
            ' is hidden, along with the other hidden columns.
            If _addOnlyMode = True Then
                RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).Width = 100
            Else
                RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).Visible = False
            End If

            RecordsView.Columns(CallerVerifier.GetString2(-1144309576)).Width = 120
            RecordsView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 250
            RecordsView.Columns(CallerVerifier.GetString2(-1142514970)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142514953)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142515007)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142514986)).Width = 80

            RecordsView.Columns(CallerVerifier.GetString2(-1144307836)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144307862)).Visible = False
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245470) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Public, so other code can reload this window for the row now focused in RecordEditForm2.
    ''' When that form is not registered, _selectedId keeps its previous value. After the query is
    ''' built, the grid is refilled at once.
    ''' </summary>
    Public Sub LoadSelectedId()
        Try
            If Not ServiceRegistry.GetRecordEditForm2() Is Nothing Then
                ' A DBNull id sets _selectedId to 0 and warns. The where clause is then empty, and
                ' the grid is filled from the select and order parts only.
                If Not ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                    _selectedId = CInt(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns(CallerVerifier.GetString2(-1144101327))))
                Else
                    _selectedId = 0
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142515040)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

            _selectSource = CallerVerifier.GetString2(-1142514759)
            ' Each of the three edit modes appends the id to the same prefix but closes it with a
            ' different suffix. For example, with _selectedId 7 and _editMode -1, the clause is
            ' the prefix, then "7", then the GetString2(-1142514443) suffix.
            If _selectedId > 0 Then
                If _editMode = 1 Then
                    _whereClause = CallerVerifier.GetString2(-1142514882) & _selectedId & CallerVerifier.GetString2(-1142514936)
                ElseIf _editMode = -1 Then
                    _whereClause = CallerVerifier.GetString2(-1142514882) & _selectedId & CallerVerifier.GetString2(-1142514443)
                Else
                    _whereClause = CallerVerifier.GetString2(-1142514882) & _selectedId & CallerVerifier.GetString2(-1144100262)
                End If

            Else
                _whereClause = String.Empty
            End If
            ' Rows are ordered by the column that LoadSelectedId reads the id from.
            _orderBy = CallerVerifier.GetString2(-1144101327)
            _query = DataAccess.JoinNonEmpty(_selectSource, _whereClause, _orderBy)
            RefreshData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Mode 0 is read-only, with the bottom status bar hidden and generation disabled. Mode -1 is
    ''' read-only with generation disabled, and also opens the RowEditorForm2 child window. Any
    ''' other value leaves the columns editable and hides the child window button. Errors are
    ''' swallowed, so a failure here leaves the earlier state.
    ''' </summary>
    Private Sub ApplyEditMode()


        Try
            If _editMode = 0 Then
                InfoCaptionItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354977))
                SetColumnsReadOnly()
                BottomStatusBar.Visible = False
                GenerateRowsItem.Enabled = False

            ElseIf _editMode = -1 Then
                SetColumnsReadOnly()
                InfoCaptionItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354950))
                GenerateRowsItem.Enabled = False
                ' Setting Checked raises CheckedChanged, and the handler is also called directly.
                ' The handler creates a window only when ActivateOwnedForm finds none, so the
                ' second call activates the existing one.
                ChildFormItem.Checked = True
                ChildFormItem_CheckedChanged(Nothing, Nothing)
            Else

                InfoCaptionItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354937))
                ChildFormItem.Visibility = BarItemVisibility.Never
            End If

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Every listed column becomes read-only except column -1144123118, which stays editable. The
    ''' key entry and set-date bar items are hidden, so read-only modes offer no batch key entry and
    ''' no automatic date on new rows.
    ''' </summary>
    Private Sub SetColumnsReadOnly()
        Try
            RecordsView.Columns(CallerVerifier.GetString2(-1144101327)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144212385)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144312971)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144309576)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307836)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307862)).OptionsColumn.ReadOnly = True
            ' This column stays editable even in the read-only modes.
            RecordsView.Columns(CallerVerifier.GetString2(-1144123118)).OptionsColumn.ReadOnly = False
            RecordsView.Columns(CallerVerifier.GetString2(-1142514970)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142514953)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142515007)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142514986)).OptionsColumn.ReadOnly = True


            KeyEditItem.Visibility = BarItemVisibility.Never
            SetDateCheckItem.Visibility = BarItemVisibility.Never

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142514508) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Only add-only mode changes anything. KeyEditItem starts as the current time formatted with
    ''' the GetString2(-1144001026) pattern. That value becomes the prefix for generated values and
    ''' the grouping value stamped on new rows. The grid is grouped by that column.
    ''' </summary>
    Private Sub ApplyGenerateCaptions()
        Try
            If _addOnlyMode = True Then
                GenerateRowsItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142514560))
                ExpectedLabelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142516163))
                ChildFormItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144309350))
                KeyEditor.NullValuePrompt = TranslationModule.Translate(CallerVerifier.GetString2(-1144309387))
                KeyEditItem.EditValue = Format(Now, CallerVerifier.GetString2(-1144001026))
                KeyEditItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142514567))
                RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).GroupIndex = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519287) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The window registers first, so RowEditorForm2 and others can find it.
    ''' Layout values are stored in _columnLists before ApplyColumnLayout reads them. Data is loaded
    ''' before SetupColumns and FocusRowByValue touch columns and rows. If the schema cannot be
    ''' read, the window closes and returns, but the Finally block still runs.
    ''' </summary>
    Private Sub RecordGridForm60_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ServiceRegistry.SetRecordGridForm60(Me)
            FormLauncher.RestoreFormBounds(Me, 690, 450)
            _columnLists = DataAccess2.GetTableSchema(_tableName)

            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If


            ' Attached here rather than with Handles. KeyEditor is a repository editor used by the
            ' KeyEditItem bar item.
            AddHandler KeyEditor.KeyDown, AddressOf KeyEditor_KeyDown




            ' The layout value stored for column -1144309576 differs between add-only mode and
            ' normal mode.
            If _addOnlyMode = True Then
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144309576), CallerVerifier.GetString2(-1142514686), _columnLists)
            Else
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144309576), CallerVerifier.GetString2(-1144218178), _columnLists)

            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144307830), CallerVerifier.GetString2(-1144309387), _columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142514970), CallerVerifier.GetString2(-1142514181), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142514953), CallerVerifier.GetString2(-1142514258), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142515007), CallerVerifier.GetString2(-1142514275), _columnLists)
            ' Builds _query and fills the grid, so the columns exist for ApplyColumnLayout.
            LoadSelectedId()
            GridHelper.ApplyColumnLayout(RecordsView, _columnLists, _columnNames)
            ' Must follow ApplyColumnLayout, which fills _columnNames, or both lists would have
            ' zero entries.
            _originalValues = DataAccess.CreateBlankStrings(_columnNames.Count)
            _currentValues = DataAccess.CreateBlankStrings(_columnNames.Count)
            RecordsView.OptionsView.ColumnAutoWidth = True

            ' Called directly so the grid's find panel and auto filter row match the initial
            ' checked state of their bar items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupColumns()
            ' Forces the grid to create its rows, so FocusRowByValue can find the row holding
            ' _filterValue.
            RecordsGrid.ForceInitialize()
            If Not _filterValue = CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(RecordsView, _filterValue, _keyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally

            ' Runs even after an exception or the early return for a missing schema, so captions,
            ' counters, read-only state and translation are applied in every case.
            ApplyEditMode()
            UpdateCounts()
            ApplyGenerateCaptions()
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a Count summary on the grouping column. It runs after every data load and every
    ''' generation run, and adds the item to GroupSummary only when it is not there yet.
    ''' </summary>
    Private Sub AddGroupSummary()
        Try
            For Each existing As DevExpress.XtraGrid.GridGroupSummaryItem In RecordsView.GroupSummary
                If existing.FieldName = CallerVerifier.GetString2(-1144307830) AndAlso existing.SummaryType = DevExpress.Data.SummaryItemType.Count Then Return
            Next
            Dim GridGroupSumItem As New DevExpress.XtraGrid.GridGroupSummaryItem()
            GridGroupSumItem.FieldName = CallerVerifier.GetString2(-1144307830)
            GridGroupSumItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            RecordsView.GroupSummary.Add(GridGroupSumItem)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886098) & ex.Message.ToString, 10000)
        End Try


    End Sub

    ''' <summary>
    ''' Every reload discards pending deletions, because the keys in _deletedKeys describe rows of
    ''' the old data source. Unsaved edits are lost along with them when the data source is
    ''' replaced.
    ''' </summary>
    Private Sub RefreshData()


        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            _deletedKeys.Clear()
            ' The second argument names the filled DataTable. A failed query leaves the previous
            ' data source in place and shows an alert.
            RecordsGrid.DataSource = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)


        Finally

            ' Runs even when the fill fails, so the group summary and the closing of the wait form
            ' do not depend on success.
            AddGroupSummary()

            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick


        RefreshData()
    End Sub

    ''' <summary>
    ''' For example, 12 expected and 9 rows show 12, 9 and 3. With 14 rows, the difference is -2.
    ''' Add-only generation reads this difference back from the caption.
    ''' </summary>
    Private Sub UpdateCounts()
        Try

            ExpectedCountItem.Caption = CStr(_expectedRowCount)
            ActualCountItem.Caption = CStr(RecordsView.DataRowCount)
            DifferenceCountItem.Caption = CStr(_expectedRowCount - RecordsView.DataRowCount)

        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Only Yes deletes. No and Cancel both leave the rows. Deleted rows leave the grid, and their
    ''' keys wait in _deletedKeys until the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                DeleteSelectedRows()
            End If
        Catch
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Both the print button and the preview button open the print preview. Printing is done from
    ''' there.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        RecordsView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' With AlwaysVisible set, the panel stays open instead of closing on Escape. Unchecking both
    ''' disables the panel and hides it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordsView.OptionsFind.AllowFindPanel = True
            RecordsView.OptionsFind.AlwaysVisible = True
            RecordsView.ShowFindPanel()
        Else
            RecordsView.OptionsFind.AllowFindPanel = False
            RecordsView.OptionsFind.AlwaysVisible = False
            RecordsView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordsView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor posts the value being edited. UpdateCurrentRow runs ValidateRow and commits the
    ''' focused row. The save happens only when that row passes, and the data is then reloaded.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordsView.CloseEditor()
        If RecordsView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The save button is disabled while saving and re-enabled in Finally, even when the save
    ''' throws. Exceptions are swallowed without a message. The data is reloaded only when reload is
    ''' set and SaveModifiedGridRows returns True.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordsView, _tableName, _selectSource, _keyFieldName, _columnLists, _columnNames, _originalValues, _deletedKeys, Nothing, Nothing, False) Then
                If reload Then RefreshData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Columns are matched by control Name here, not by FieldName. When the first column gets a
    ''' non-empty value, one record is looked up, and five cells of the row are filled from its
    ''' first result row. When the second column changes, column -1142514953 is set from column
    ''' -1142514970 plus a day count.
    ''' </summary>
    Private Sub RecordsView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles RecordsView.CellValueChanged
        Try
            If e.Column.Name = CallerVerifier.GetString2(-1142514318) Then
                If e.Value.ToString().Length > 0 Then
                    ' In add-only mode, an empty grouping cell takes KeyEditItem's current value,
                    ' so rows typed by hand join the same group as generated ones.
                    If _addOnlyMode Then
                        If AppHelper.IsNullOrEmptyValue(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)))) Then
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)), KeyEditItem.EditValue)
                        End If
                    End If
                    Dim sqlReader As SqlDataReader
                    Dim oleReader As OleDbDataReader
                    ' Doubling each single quote keeps a quote inside the value from ending the
                    ' SQL string literal. The value is embedded twice in the query.
                    Dim safeValue As String = e.Value.ToString().Replace("'", "''")
                    Dim query As String = CallerVerifier.GetString2(-1142514366) & safeValue & CallerVerifier.GetString2(-1142513958) & safeValue & CallerVerifier.GetString2(-1142514130)
                    ' DataAccess.IsDirty chooses the connection. True uses the SqlClient reader on
                    ' DataAccess.ConnectionString, and False uses the OleDb reader on
                    ' DataAccess2.ConnectionString. Both branches copy the same five columns.
                    If DataAccess.IsDirty Then
                        sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                        ' When nothing matches, the row keeps its current values.
                        If sqlReader.HasRows Then
                            sqlReader.Read()
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), sqlReader(CallerVerifier.GetString2(-1142514970)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), sqlReader(CallerVerifier.GetString2(-1142514953)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142515007)), sqlReader(CallerVerifier.GetString2(-1142515007)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514986)), sqlReader(CallerVerifier.GetString2(-1142514986)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144123118)), sqlReader(CallerVerifier.GetString2(-1144123118)))
                        End If
                        sqlReader.Close()
                        sqlReader = Nothing
                    Else
                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                        If oleReader.HasRows Then
                            oleReader.Read()
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), oleReader(CallerVerifier.GetString2(-1142514970)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), oleReader(CallerVerifier.GetString2(-1142514953)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142515007)), oleReader(CallerVerifier.GetString2(-1142515007)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514986)), oleReader(CallerVerifier.GetString2(-1142514986)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144123118)), oleReader(CallerVerifier.GetString2(-1144123118)))
                        End If
                        oleReader.Close()
                        oleReader = Nothing
                    End If
                End If
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1142514164) Then
                ' Skipped while the start column is empty. For example, a start value and a lookup
                ' result of 30 give a column -1142514953 value 30 days later.
                If Not AppHelper.IsNullOrEmptyValue(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)))) Then
                    Dim startDate As Date = CDate(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970))))
                    Dim days As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142514158) & _dayOffset & CallerVerifier.GetString2(-1144100262))
                    startDate = startDate.AddDays(days)
                    RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), startDate)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' With NoAction, the grid shows no default error dialog for a row rejected in ValidateRow, and
    ''' focus stays on that row.
    ''' </summary>
    Private Sub RecordsView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordsView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' The required columns include both columns that InitNewRow fills from _selectedId and
    ''' _dayOffset. The grouping column is required only in add-only mode.
    ''' </summary>
    Private Sub RecordsView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordsView.ValidateRow
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144312971), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144309576), e, True)
            If _addOnlyMode Then GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144307830), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144212385), e, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key uses the same confirmation and the same delete routine as the toolbar button.
    ''' </summary>
    Private Sub RecordsGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordsGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                DeleteSelectedRows()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In edit mode 1, each selected row and the focused row are checked with IsKeyInUse. The first
    ''' row found in use shows one error, and the rest are not checked. In other modes, the rows are
    ''' deleted without any check.
    ''' </summary>
    Private Sub DeleteSelectedRows()
        Try
            Dim inUse As Boolean = False
            If _editMode = 1 Then
                ' The ids of the focused and selected rows are checked, only in edit mode 1. A new
                ' row has no id yet (DBNull) and is never blocked.
                Dim rowHandles As New List(Of Integer)(RecordsView.GetSelectedRows())
                If Not rowHandles.Contains(RecordsView.FocusedRowHandle) Then rowHandles.Add(RecordsView.FocusedRowHandle)
                For Each rowHandle As Integer In rowHandles
                    If Not inUse AndAlso RecordsView.IsDataRow(rowHandle) AndAlso Not RecordsView.GetRowCellValue(rowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                        Dim rowId As Integer = CInt(RecordsView.GetRowCellValue(rowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144101327))))
                        If IsKeyInUse(rowId) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142513728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            inUse = True
                        End If
                    End If
                Next
            End If
            ' One in-use row blocks the whole deletion, including the selected rows that are free.
            If Not inUse Then GridHelper.CollectAndDeleteSelectedRows(RecordsView, _deletedKeys, _keyFieldName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MenuSaveItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuSaveItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub MenuDeleteItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDeleteItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Same as AddNewRowItem. InitNewRow fills in the defaults.
    ''' </summary>
    Private Sub MenuAddRowItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAddRowItem.Click

        RecordsView.AddNewRow()

    End Sub
    Private Sub MenuSelectAllItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuSelectAllItem.Click

        RecordsView.SelectAll()
    End Sub
    Private Sub MenuClearSelectionItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuClearSelectionItem.Click
        RecordsView.ClearSelection()
    End Sub
    Private Sub AddNewRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddNewRowItem.ItemClick

        RecordsView.AddNewRow()
    End Sub
    ''' <summary>
    ''' The new row is focused while this event runs, so FocusedRowHandle addresses it. A zero
    ''' _selectedId or _dayOffset leaves its cell empty. Both cells are required in ValidateRow, so
    ''' the row then needs them set some other way.
    ''' </summary>
    Private Sub RecordsView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles RecordsView.InitNewRow

        If _selectedId > 0 Then
            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144312971)), _selectedId)
        End If

        If _dayOffset > 0 Then
            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144212385)), _dayOffset)
        End If

        ' The date is filled only when the set-date bar item is checked. SetColumnsReadOnly hides
        ' that item in the read-only modes.
        If SetDateCheckItem.Checked = True Then
            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), Now.Date)
        End If

    End Sub

    ''' <summary>
    ''' Checking opens the existing RowEditorForm2 or creates one owned by this window, and then
    ''' sets IsNew from add-only mode. IsNew is read back through ServiceRegistry, after Show.
    ''' Unchecking closes the registered editor. A failure, such as none being registered, shows a
    ''' timed alert.
    ''' </summary>
    Private Sub ChildFormItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ChildFormItem.CheckedChanged

        Try

            If ChildFormItem.Checked = True Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144309701)) Then
                    Dim editorForm As New RowEditorForm2
                    Me.AddOwnedForm(editorForm)
                    editorForm.Show()
                    ServiceRegistry.GetRowEditorForm2().IsNew = _addOnlyMode
                End If

            Else

                ServiceRegistry.GetRowEditorForm2().Close()

            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507540) & ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' The counters are also refreshed on focus change, so they follow rows added or deleted since
    ''' the last load.
    ''' </summary>
    Private Sub RecordsView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles RecordsView.FocusedRowChanged

        UpdateCounts()


    End Sub
    ''' <summary>
    ''' Only in edit mode 1, and only while column -1144309576 is edited on a row that already has
    ''' an id. If IsKeyInUse reports the id as used, the edit is rejected and its message is shown.
    ''' New rows are never checked. Exceptions are swallowed, so the edit is then accepted.
    ''' </summary>
    Private Sub RecordsView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles RecordsView.ValidatingEditor
        Try


            If _editMode = 1 Then
                Dim View As GridView = DirectCast(sender, GridView)
                If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144309576) Then
                    If Not View.GetRowCellValue(View.FocusedRowHandle, View.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                        Dim value As Integer = CInt(View.GetRowCellValue(View.FocusedRowHandle, View.Columns(CallerVerifier.GetString2(-1144101327))))
                        If IsKeyInUse(value) = True Then
                            e.Valid = False
                            e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1142513728))

                        End If
                    End If
                End If
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs two count queries, each embedding the id twice, and adds the results. For example, 0
    ''' and 2 give True, and 0 and 0 give False. Each query text is held in the shared
    ''' DataAccess.ControlTypeName before it runs. Any failure returns False, so the id counts as
    ''' not in use.
    ''' </summary>
    Private Function IsKeyInUse(ByVal id As Integer) As Boolean
        Dim provjera1, provjera2 As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142513897) & id & CallerVerifier.GetString2(-1142464349) & id & CallerVerifier.GetString2(-1144100262)

            provjera1 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142464379) & id & CallerVerifier.GetString2(-1142464425) & id & CallerVerifier.GetString2(-1144100262)
            provjera2 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If provjera1 + provjera2 >= 1 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Quick entry for normal mode only. Enter commits the current row, adds a new row holding the
    ''' typed text in column -1144309576, commits it, selects it, and clears the editor for the next
    ''' value. In add-only mode, Enter does nothing here.
    ''' </summary>
    Private Sub KeyEditor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            If _addOnlyMode = False Then
                If e.KeyCode = Keys.Enter Then

                    Try

                        RecordsView.CloseEditor()

                        ' The result is not checked. The new row is added even if the previous row
                        ' fails validation.
                        RecordsView.UpdateCurrentRow()
                        RecordsView.AddNewRow()
                        RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), TryCast(sender, TextEdit).Text)

                        RecordsView.CloseEditor()

                        RecordsView.UpdateCurrentRow()

                        RecordsView.ClearSelection()
                        RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                        Dim focused_edit2 As DevExpress.XtraEditors.BaseEdit = CType(sender, DevExpress.XtraEditors.BaseEdit)
                        focused_edit2.EditValue = Nothing
                    Catch ex As Exception

                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            End If


        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' In add-only mode, rows are created for the missing count, using KeyEditItem's value as the
    ''' prefix. In normal mode, the user is asked for a count, and random digit values of a
    ''' configured length are created. Both branches skip values already present in column
    ''' -1144309576. Both keep adding until the target count of new rows is reached.
    ''' </summary>
    Private Sub GenerateRowsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GenerateRowsItem.ItemClick
        Dim updating As Boolean = False
        Try

            Dim BrojRedakaValue, BrojRedakaValue2, DodajMe As Integer
            Dim noviKod As String
            Dim brojUnosa As Integer
            Dim duljina As Byte
            Dim editorForm As EditorForm2
            Dim slucajniKod As String
            ' Add-only mode requires a prefix value in KeyEditItem first.
            If _addOnlyMode = True Then

                If KeyEditItem.EditValue.ToString().Length = 0 Then

                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142464504)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                AppHelper.LoadRegionalSettings()


                ' The count comes from the DifferenceCountItem caption, as of the last
                ' UpdateCounts. A zero or negative difference creates nothing.
                DodajMe = CInt(DifferenceCountItem.Caption)
                If DodajMe > 0 Then
                    BrojRedakaValue = 0
                    Dim redniBroj As Integer = 0

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    RecordsView.BeginUpdate()
                    updating = True
                    ' Candidate numbers start at 1 and grow by one each pass. For example, with a
                    ' difference of 3 where values for 1 and 2 already exist, 1 and 2 are skipped
                    ' and 3, 4 and 5 are added.
                    Do
                        redniBroj += 1
                        noviKod = AppHelper.BuildPaddedCode(CStr(KeyEditItem.EditValue), redniBroj)
                        Dim x As Integer = GridHelper.FindRowIndexByValue(RecordsView, noviKod, CallerVerifier.GetString2(-1144309576))
                        If x = -1 Then


                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.AddNewRow()
                            ' Each generated row gets the prefix in the grouping column as well as
                            ' the built value.
                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)), KeyEditItem.EditValue)

                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), noviKod)
                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()

                            RecordsView.ClearSelection()
                            RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                            BrojRedakaValue += 1
                        End If
                    Loop Until BrojRedakaValue = DodajMe
                    ' updating is cleared after EndUpdate, so Finally does not call EndUpdate a
                    ' second time.
                    RecordsView.EndUpdate()
                    updating = False
                    SplashScreenManager.CloseForm(False)

                End If


            Else


                ' The InputBox defaults to the expected count. Cancelling returns an empty string,
                ' and CInt then throws into the outer handler, which shows an alert.
                brojUnosa = CInt(InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142464095)), TranslationModule.Translate(CallerVerifier.GetString2(-1142464150)), ExpectedCountItem.Caption, 300, 300))

                If brojUnosa > 0 Then

                    duljina = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1142095839))
                    ' A length of 0 means no value length is configured. A warning is shown,
                    ' EditorForm2 is opened or activated instead, and nothing is generated.
                    If duljina = 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142464191)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Try


                            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144329556)) Then

                                editorForm = New EditorForm2
                                Me.AddOwnedForm(editorForm)
                                editorForm.Show()

                            End If

                        Catch

                        Finally
                            SplashScreenManager.CloseForm(False)
                        End Try
                        Return
                    End If

                    BrojRedakaValue2 = 0

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    RecordsView.BeginUpdate()
                    updating = True
                    Do
                        ' Random values are compared only with rows already in the grid. A
                        ' repeated value is drawn again without being counted.
                        slucajniKod = AppHelper.GenerateRandomDigits(duljina)
                        Dim x2 As Integer = GridHelper.FindRowIndexByValue(RecordsView, slucajniKod, CallerVerifier.GetString2(-1144309576))
                        If x2 = -1 Then


                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.AddNewRow()
                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), slucajniKod)


                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()

                            RecordsView.ClearSelection()
                            RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                            BrojRedakaValue2 += 1
                        End If

                    Loop Until BrojRedakaValue2 = brojUnosa

                    RecordsView.EndUpdate()
                    updating = False
                    SplashScreenManager.CloseForm(False)
                End If
            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507277) & ex.Message.ToString, 10000)

        Finally
            ' If an exception left the grid inside BeginUpdate, the update is ended here. The
            ' summary is re-added, and the wait form is closed even after an early error.
            If updating Then RecordsView.EndUpdate()
            AddGroupSummary()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the grid's column customization according to the bar item's checked state.
    ''' </summary>
    Private Sub CustomizationItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CustomizationItem.CheckedChanged

        GridHelper.SetCustomizationVisible(RecordsView, CustomizationItem.Checked)

    End Sub

    ''' <summary>
    ''' Groups the grid by the grouping column. Ungrouping sets GroupIndex to -1, which removes the
    ''' column from grouping.
    ''' </summary>
    Private Sub MenuGroupItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGroupItem.Click
        RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).GroupIndex = 0
    End Sub

    Private Sub MenuUngroupItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuUngroupItem.Click
        RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).GroupIndex = -1
    End Sub

End Class
