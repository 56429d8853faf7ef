' Shows records in a DevExpress grid where the user ticks rows in a check column, then hands the
' ticked rows' keys to other forms. The Load handler restores bounds, registers the form, and
' calls LoadData, which adds two flag columns and then MarkRows to pre-tick rows. Every bulk tick
' operation sets _isUpdating, wraps its edits in BeginUpdate/EndUpdate and a wait form, then
' clears the flag and recounts once through UpdateSelectedCount, which keeps SelectedCountItem's
' caption in step with the ticks. Bar toggles map onto view options, and menu commands create
' owned child forms only when FormLauncher.ActivateOwnedForm returns False.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridForm2
    Private _queryText As String
    Private _title As String
    ''' <summary>
    ''' Number of rows whose check column holds True. UpdateSelectedCount resets it to zero and
    ''' rebuilds it on every call, then shows it in SelectedCountItem.
    ''' </summary>
    Private _checkedCount As Integer
    ''' <summary>
    ''' While True, UpdateSelectedCount returns at once, so cell-change events raised during bulk
    ''' edits do not each trigger a full recount. Each bulk method sets it before editing and clears
    ''' it in Finally before a single recount. It is Public.
    ''' </summary>
    Public _isUpdating As Boolean = False
    ''' <summary>
    ''' Comma-separated keys to tick once loading ends. Nothing becomes empty, so the Length test in
    ''' the Load handler cannot hit a null.
    ''' </summary>
    Private _initialSelection As String

    ''' <summary>
    ''' The show flags set bar item visibility, and the selection flags set the view's initial
    ''' selection options. The Load handler later re-applies MultiSelect and MultiSelectMode from
    ''' the bar items' checked state, so those settings can be replaced at load.
    ''' </summary>
    Public Sub New(Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal title As String = "", Optional ByVal filter As String = "",
                   Optional ByVal showViewMenu As Boolean = True, Optional ByVal showFindPanel As Boolean = True, Optional ByVal showGroupPanel As Boolean = True,
                   Optional ByVal showAutoFilter As Boolean = True, Optional ByVal showFilterEditor As Boolean = True, Optional ByVal showMultiSelect As Boolean = True,
                   Optional ByVal showMultiSelectMode As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelectMode As Boolean = True,
                   Optional ByVal initialSelection As String = "")

        InitializeComponent()
        _initialSelection = initialSelection
        If _initialSelection Is Nothing Then _initialSelection = String.Empty

        ' Joins seventeen string pieces with DatabaseHelper.LineSeparator between each pair, with
        ' no separator after the last piece.
        _queryText = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143114227) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113747) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113777) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113827) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113862) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113915) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113952) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113976) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113968) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113481) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113517) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113561) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113599) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator &
            CallerVerifier.GetString2(-1143113608)
        _title = title

        ' Each flag is converted by GridHelper.BoolToIndex to an integer and cast to
        ' BarItemVisibility. The mapping from True/False to a visibility value is decided by that
        ' helper.
        Me.MainSubMenu.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        Me.AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        Me.DataView.OptionsSelection.MultiSelect = multiSelect
        ' RowSelect selects whole rows, while CellSelect selects individual cells.
        If rowSelectMode Then
            Me.DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ''' <summary>
    ''' Saves the window bounds and clears the registration made in the Load handler by passing
    ''' Nothing. Exceptions are swallowed, so closing the form is never blocked by them.
    ''' </summary>
    Private Sub GridForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetGridForm2(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from RemoteSync.LoadRecords and adds two flag columns. The first flag
    ''' column is later looked up as the check column and the second as secondColumn. MarkRows runs
    ''' afterwards in every case.
    ''' </summary>
    Private Sub LoadData()
        Try
            Dim table As DataTable = RemoteSync.LoadRecords(DatabaseHelper.BuildRecordText(0, String.Empty))
            ' The column's type is resolved by name at run time. Both added columns use the same
            ' type name.
            Dim checkColumn As New DataColumn(CallerVerifier.GetString2(-1144258481), System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
            ' The check column rejects DBNull and defaults to False, so every loaded row has a
            ' definite tick value before MarkRows runs. The second column accepts null but also
            ' defaults to False.
            checkColumn.AllowDBNull = False
            checkColumn.DefaultValue = False
            table.Columns.Add(checkColumn)
            ' Each new column is moved to ordinal 1, so the one added later ends up first. With
            ' columns A,B,C, the check column gives A,check,B,C, and then the second column gives
            ' A,second,check,B,C.
            table.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
            Dim secondColumn As New DataColumn(CallerVerifier.GetString2(-1143174196), System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
            secondColumn.AllowDBNull = True
            secondColumn.DefaultValue = False
            table.Columns.Add(secondColumn)
            table.Columns(CallerVerifier.GetString2(-1143174196)).SetOrdinal(1)
            ' The grid binds to the table's DefaultView rather than to the table itself.
            Me.DataGrid.DataSource = table.DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even when loading failed, so the counter caption is refreshed either way. Any
            ' error inside MarkRows is reported by its own handler.
            MarkRows()
        End Try
    End Sub

    ''' <summary>
    ''' Pre-ticks rows by comparing each row's key with a stored string list from
    ''' DataAccess2.ReadStringList. A key absent from the list gets check=True and second=False. A
    ''' key present in the list gets check=False and second=True. If the list is Nothing, every row
    ''' with a key is ticked. Rows with an empty key keep their defaults. For a list {"A"} and keys
    ''' "A", "B", "": A becomes False/True, B becomes True/False, and "" stays False/False.
    ''' </summary>
    Private Sub MarkRows()
        Try
            Dim i As Integer
            ' The new list is replaced straight away by ReadStringList's result, which may be
            ' Nothing. That case is handled inside the loop.
            Dim existingKeys As New List(Of String)
            existingKeys = DataAccess2.ReadStringList(CallerVerifier.GetString2(-1143122131))
            ' Set before any SetRowCellValue call, so the CellValueChanged handler skips
            ' recounting for each cell written here.
            _isUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim checkColumn As GridColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1144258481))
            Dim secondColumn As GridColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1143174196))
            Dim keyColumn As GridColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1143172903))
            Me.DataGrid.BeginUpdate()
            For i = 0 To Me.DataView.DataRowCount - 1
                ' A DBNull key converts to an empty string, so such rows are skipped and keep
                ' their default False values.
                If Me.DataView.GetRowCellValue(i, keyColumn).ToString().Length > 0 Then
                    If existingKeys IsNot Nothing Then
                        ' List.Contains compares whole strings exactly, so case and surrounding
                        ' spaces must match.
                        If Not existingKeys.Contains(CStr(Me.DataView.GetRowCellValue(i, keyColumn))) Then
                            Me.DataView.SetRowCellValue(i, checkColumn, True)
                            Me.DataView.SetRowCellValue(i, secondColumn, False)
                        Else
                            Me.DataView.SetRowCellValue(i, checkColumn, False)
                            Me.DataView.SetRowCellValue(i, secondColumn, True)
                        End If
                    Else
                        Me.DataView.SetRowCellValue(i, checkColumn, True)
                        Me.DataView.SetRowCellValue(i, secondColumn, False)
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString(), 10000)
        Finally
            ' Always ends the update, clears the flag, recounts with -1 (a full scan of stored
            ' values) and closes the wait form, even if the loop failed part way.
            Me.DataGrid.EndUpdate()
            _isUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Makes every column read-only. The Load handler then re-enables only the check column, so
    ''' ticks are the only edits the user can make.
    ''' </summary>
    Private Sub DisableColumnEditing()
        For i As Integer = 0 To Me.DataView.Columns.Count - 1
            Me.DataView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. Columns exist only after LoadData, so DisableColumnEditing and the check
    ''' column settings must follow it. The bar handlers are called directly with Nothing so their
    ''' current checked state is applied to the view at start; none of them reads sender or e.
    ''' </summary>
    Private Sub GridForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 900, 650)
            ServiceRegistry.SetGridForm2(Me)
            LoadData()
            ' The view must be editable for the check column's AllowEdit to take effect; every
            ' other column is locked below.
            Me.DataView.OptionsBehavior.Editable = True
            Me.DataView.OptionsFind.HighlightFindResults = True
            Me.FindPanelItem.Checked = True
            ' Setting Checked may itself raise CheckedChanged. The explicit call makes sure the
            ' find panel state is applied either way.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' Must run after LoadData has created the columns and before the check column is
            ' re-enabled. Otherwise the check column would end up locked too.
            DisableColumnEditing()
            Me.DataView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            Me.DataView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            Me.DataView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
        Catch ex As Exception
            ' Closes the wait form before the message box so the dialog is not hidden behind it.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            ' Centering runs after RestoreFormBounds, so the restored location is replaced by a
            ' centered one while the restored size stays.
            Me.CenterToScreen()
            ' Runs after MarkRows has pre-ticked rows. CheckRowsFromList sets every row to True or
            ' False, so the initial selection fully replaces those ticks.
            If _initialSelection.Length > 0 Then CheckRowsFromList(_initialSelection)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are switched together, so the panel is either pinned
        ' open or unavailable.
        If Me.FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.DataView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub LockColumnsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles LockColumnsItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.DataView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.DataView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.DataView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.DataView, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption is translated from one of two fixed strings to match the mode. Because the Load
    ''' handler calls this, the item's checked state replaces the constructor's rowSelectMode.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            Me.DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            Me.DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.DataView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' Reloads through LoadData, so MarkRows re-applies its ticks and any manual ticks are lost.
    ''' Errors are swallowed here, although LoadData reports its own.
    ''' </summary>
    Public Sub OnRefreshClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadData()
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.DataView.OptionsView.ColumnAutoWidth = Me.AutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Concatenates the value of every filtered row in the column looked up by
    ''' GetString2(-1144101327), which is a different argument from the one MarkRows uses for keys.
    ''' A separator is appended after each value, and the trailing one is then cut off. It also
    ''' writes the total row count into SelectedCountItem, replacing the checked count.
    ''' </summary>
    Private Function JoinAllKeyValues() As String
        Try
            Dim result As String = String.Empty
            For i As Integer = 0 To Me.DataView.DataRowCount - 1
                result += Me.DataView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)
            Next
            ' Removes one trailing character, the separator added after the last value. An empty
            ' result is left untouched.
            If result.Length > 0 Then result = result.Substring(0, result.Length - 1)
            Me.SelectedCountItem.Caption = Me.DataView.DataRowCount.ToString()
            Return result
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Sub CloseMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recounts ticked rows into _checkedCount. With rowHandle = -1, it counts stored values.
    ''' Otherwise the row at rowHandle counts as isChecked instead of its stored value, because
    ''' CellValueChanging fires before the new value is stored. Example: rows 0 and 2 are ticked and
    ''' row 2 is unticked. The call (2, False) counts row 0 only, giving 1, and the later -1 call
    ''' also gives 1.
    ''' </summary>
    Public Sub UpdateSelectedCount(ByVal rowHandle As Integer, ByVal isChecked As Boolean)
        Try
            ' Skips all work during bulk edits; each bulk method calls again with -1 once it has
            ' cleared the flag.
            If _isUpdating Then Return
            Try
                Dim i As Integer
                Dim checkColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                _checkedCount = 0
                For i = 0 To Me.DataView.DataRowCount - 1
                    If rowHandle = -1 Then
                        ' The check column rejects DBNull, so this late-bound comparison always
                        ' sees a stored value.
                        If Me.DataView.GetRowCellValue(i, checkColumn) = True Then
                            _checkedCount += 1
                        End If
                    ElseIf i = rowHandle Then
                        If isChecked Then
                            _checkedCount += 1
                        End If
                    ElseIf Me.DataView.GetRowCellValue(i, checkColumn) = True Then
                        _checkedCount += 1
                    End If
                Next
            Catch innerEx As Exception
            Finally
                ' Set in Finally, so a count that stopped part way is still shown.
                Me.SelectedCountItem.Caption = _checkedCount.ToString()
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' e.Value holds the new value that is not yet committed, so it is passed in for the edited
    ''' row.
    ''' </summary>
    Private Sub DataView_CellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanging
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then UpdateSelectedCount(e.RowHandle, CBool(e.Value))
    End Sub

    ''' <summary>
    ''' Once the value is committed, a full recount from stored values settles the caption.
    ''' </summary>
    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then UpdateSelectedCount(-1, False)
    End Sub

    ''' <summary>
    ''' Writes the value into every data row the view currently holds. DataRowCount covers only rows
    ''' passing the active filter or find text, so hidden rows keep their ticks. Errors are
    ''' swallowed silently.
    ''' </summary>
    Private Sub SetAllChecked(ByVal value As Boolean)
        Try
            _isUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim checkColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Me.DataGrid.BeginUpdate()
            For i As Integer = 0 To Me.DataView.DataRowCount - 1
                Me.DataView.SetRowCellValue(i, checkColumn, value)
            Next
        Catch ex As Exception
        Finally
            Me.DataGrid.EndUpdate()
            _isUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks rows whose key appears in the comma-separated list and unticks every other row. It
    ''' matches keys against the column looked up by GetString2(-1144101327). Items are not trimmed,
    ''' so "3, 8" matches "3" and " 8" but not "8". An empty string gives one empty item, which
    ''' matches only empty keys.
    ''' </summary>
    Public Sub CheckRowsFromList(ByVal keyList As String)
        Try
            Dim i As Integer
            Dim keys As New List(Of String)
            Dim checkColumn As GridColumn
            Dim parts As String() = keyList.Split(","c)
            keys.AddRange(parts)
            checkColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1144258481))
            Dim keyColumn As GridColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1144101327))
            Try
                Me.DataGrid.BeginUpdate()
                For i = 0 To Me.DataView.DataRowCount - 1
                    ' CStr throws on a DBNull key, which stops the loop. The inner handler reports
                    ' the error, and EndUpdate and the recount still run.
                    If keys.Contains(CStr(Me.DataView.GetRowCellValue(i, keyColumn))) Then
                        Me.DataView.SetRowCellValue(i, checkColumn, True)
                    Else
                        Me.DataView.SetRowCellValue(i, checkColumn, False)
                    End If
                Next
            Catch innerEx As Exception
                GridHelper.ShowTimedAlert(innerEx.Message.ToString(), 10000)
            Finally
                Me.DataGrid.EndUpdate()
                UpdateSelectedCount(-1, False)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks each row whose value column is non-empty and greater than zero, and unticks all the
    ''' others. For example, 12 is ticked, while 0, -3 and DBNull are unticked.
    ''' </summary>
    Private Sub CheckRowsWithPositiveValue()
        Try
            _isUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim checkColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Dim valueColumn As GridColumn = Me.DataView.Columns(CallerVerifier.GetString2(-1143169194))
            Me.DataGrid.BeginUpdate()
            For i As Integer = 0 To Me.DataView.DataRowCount - 1
                Dim cellValue As Object = Me.DataView.GetRowCellValue(i, valueColumn)
                ' AndAlso short-circuits, so DBNull and empty cells (which Convert.ToString turns
                ' into "") never reach the late-bound numeric comparison. Text that cannot be
                ' compared throws, and the silent handler stops the loop.
                If Convert.ToString(cellValue).Length > 0 AndAlso cellValue > 0 Then
                    Me.DataView.SetRowCellValue(i, checkColumn, True)
                Else
                    Me.DataView.SetRowCellValue(i, checkColumn, False)
                End If
            Next
        Catch ex As Exception
        Finally
            Me.DataGrid.EndUpdate()
            _isUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAllMenuItem.Click
        SetAllChecked(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckAllMenuItem.Click
        SetAllChecked(False)
    End Sub

    ''' <summary>
    ''' Applies the value only to the rows returned by GetSelectedRows, so the outcome depends on
    ''' the current selection and multi-select mode.
    ''' </summary>
    Private Sub SetSelectedChecked(ByVal value As Boolean)
        Try
            _isUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim checkColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Me.DataGrid.BeginUpdate()
            Dim selectedRows As Integer() = Me.DataView.GetSelectedRows()
            For Each rowHandle As Integer In selectedRows
                Me.DataView.SetRowCellValue(rowHandle, checkColumn, value)
            Next
        Catch ex As Exception
        Finally
            Me.DataGrid.EndUpdate()
            _isUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks the selected rows, the same as CheckSelectedItem on the bar.
    ''' </summary>
    Private Sub CheckPositiveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckPositiveMenuItem.Click
        SetSelectedChecked(True)
    End Sub

    Private Sub UncheckSelectedMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckSelectedMenuItem.Click
        SetSelectedChecked(False)
    End Sub

    Private Sub CheckAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        SetAllChecked(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        SetAllChecked(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        SetSelectedChecked(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        SetSelectedChecked(False)
    End Sub

    ''' <summary>
    ''' Opens a NumberingForm with the ticked keys unless ActivateOwnedForm already found a matching
    ''' owned form. With nothing ticked, it shows a translated warning instead. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub OpenSelectedMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenSelectedMenuItem.Click
        Try
            Dim keys As String = JoinCheckedKeys()
            If keys.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143121682)) Then
                    Dim numbering As New NumberingForm(keys)
                    Me.AddOwnedForm(numbering)
                    numbering.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143121725)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the separator-joined list of keys from ticked filtered rows, reading keys from the
    ''' same column MarkRows uses. It returns an empty string on any error.
    ''' </summary>
    Private Function JoinCheckedKeys() As String
        Dim result As String
        Dim i As Integer
        Try
            ' PostEditor and UpdateCurrentRow commit a tick still held in the cell editor. Without
            ' them, the checkbox clicked last would be read with its old value.
            Me.DataView.PostEditor()
            Me.DataView.UpdateCurrentRow()
            result = String.Empty
            Dim checkColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Dim keyColumn As GridColumn = Me.DataView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1143172903))
            For i = 0 To Me.DataView.DataRowCount - 1
                ' ToString on a DBNull key yields an empty string, so such a row adds only a
                ' separator.
                If CBool(Me.DataView.GetRowCellValue(i, checkColumn)) Then result = result & Me.DataView.GetRowCellValue(i, keyColumn).ToString() & CallerVerifier.GetString2(-1144066343)
            Next
            If result.Length > 0 Then result = result.Substring(0, result.Length - 1)
            Return result
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Looks up an integer for the focused row's key through DataAccess2.ExecuteScalarInt and
    ''' passes it to FormLauncher.OpenLookUpSearchGrid. The key is embedded between two fixed
    ''' strings with single quotes doubled, so O'Brien becomes O''Brien. With no focused data row,
    ''' GetDataRow returns Nothing and indexing it throws, which leads to the alert.
    ''' </summary>
    Private Sub DataView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.DoubleClick
        Try
            Dim row As DataRow = Me.DataView.GetDataRow(Me.DataView.FocusedRowHandle)
            Dim recordId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143119680) & Convert.ToString(row(CallerVerifier.GetString2(-1143172903))).Replace("'", "''") & CallerVerifier.GetString2(-1144101318))
            FormLauncher.OpenLookUpSearchGrid(Me, recordId, Me.DataGrid, String.Empty, Nothing, False, Nothing, Me.DataView, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ViewRecordMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewRecordMenuItem.Click
        ' Reuses the double-click handler; it ignores sender and e, so passing Nothing is fine.
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub OpenSearchItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenSearchItem.ItemClick
        OpenSelectedMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This and AlternateListItem test ActivateOwnedForm with the same argument. If one of their
    ''' list forms is already open and matched, neither button creates another; the buttons differ
    ''' only in DataGridForm27's first argument.
    ''' </summary>
    Private Sub NewRecordItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewRecordItem.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim listForm As New DataGridForm27(CallerVerifier.GetString2(-1143112242), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AlternateListItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AlternateListItem.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim listForm As New DataGridForm27(CallerVerifier.GetString2(-1143155436), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RunCheckPositiveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunCheckPositiveMenuItem.Click
        CheckRowsWithPositiveValue()
    End Sub

    ''' <summary>
    ''' Uses the focused row's key, with single quotes doubled, to build DataGridForm27's first
    ''' argument between two fixed strings. The other two list commands pass a fixed string instead.
    ''' Without a focused data row, row is Nothing and the silent handler ends the command.
    ''' </summary>
    Private Sub OpenNewRecordMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenNewRecordMenuItem.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim query As String
                Dim row As DataRow = Me.DataView.GetDataRow(Me.DataView.FocusedRowHandle)
                Dim keyValue As String = Convert.ToString(row(CallerVerifier.GetString2(-1143172903))).Replace("'", "''")
                DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143119680) & keyValue & CallerVerifier.GetString2(-1144101318))
                query = CallerVerifier.GetString2(-1143121776) & keyValue & CallerVerifier.GetString2(-1144028248)
                Dim listForm As New DataGridForm27(query, CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
