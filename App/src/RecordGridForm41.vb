' A window that runs a SQL query built from a template and shows the rows in a DevExpress grid,
' with bar items that toggle grid features and menu actions that work on the selected or matching
' rows. The constructor stores the template and layout options, and Form_Load registers the form,
' checks permission 224, syncs the toggles and sets the page size, which leads into LoadData.
' LoadData fills a fixed token in the template, binds the grid and sets up the column editors.
' Actions that change data run scripts through DataAccess2 and then call RefreshGrid, which
' reloads and restores the user's search, filter and focus. Listing actions turn key values from
' rows into one wrapped string and pass it to an owned MainForm or PriceListForm.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Holds the last built query and the row-count scalar between loads; everything else lives in the
''' designer controls and the ServiceRegistry slot.
''' </summary>
Public NotInheritable Class RecordGridForm41

  ''' <summary>
  ''' Last SQL handed to BindGridFromCode; rebuilt from _queryTemplate on every LoadData, so the
  ''' template itself is never changed.
  ''' </summary>
  Private _sqlText As String
  ''' <summary>
  ''' Scalar read in LoadData when a page size is set; the query's bound is this value minus the
  ''' page size.
  ''' </summary>
  Private _maxValue As Long
  ''' <summary>
  ''' Must contain the token that LoadData replaces; a template without it runs unchanged whatever
  ''' the page size.
  ''' </summary>
  Private _queryTemplate As String
  ''' <summary>
  ''' Passed to GridHelper.ApplyColumnWidths on each load, after binding, so widths apply to the
  ''' freshly created columns.
  ''' </summary>
  Private _widthLayout As String
  ''' <summary>
  ''' Passed to GridHelper.FixColumns after each bind.
  ''' </summary>
  Private _fixedColumns As String
  ''' <summary>
  ''' Maps stored values onto the check box: -1 shows checked, 0 unchecked, 1 the grayed state, so a
  ''' column holding -1/0 flags displays as ticks.
  ''' </summary>
  Private _checkEditRepository As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = -1, .ValueUnchecked = 0, .ValueGrayed = 1}
  ''' <summary>
  ''' Shared memo editor with a vertical scroll bar for one long-text column, assigned in LoadData.
  ''' </summary>
  Private _memoRepository As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit With {.ScrollBars = ScrollBars.Vertical}

  ''' <summary>
  ''' Every show/hide flag is passed through GridHelper.BoolToIndex and cast to BarItemVisibility,
  ''' so the bar items follow the flags before the form loads. width and height go through CShort,
  ''' which throws OverflowException for values above 32767.
  ''' </summary>
  Public Sub New(queryTemplate As String, caption As String, Optional width As Integer = 1024, Optional height As Integer = 728, Optional widthLayout As String = "", Optional fixedColumns As String = "", Optional showFileMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True, Optional showSelectionMode As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelectMode As Boolean = True)
    InitializeComponent()
    _queryTemplate = queryTemplate
    Text = caption
    _widthLayout = widthLayout
    _fixedColumns = fixedColumns
    FileMenuItem.Visibility = CType(GridHelper.BoolToIndex(showFileMenu), BarItemVisibility)
    FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
    GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
    AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
    FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
    MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
    SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(showSelectionMode), BarItemVisibility)
    GridView.OptionsSelection.MultiSelect = multiSelect
    ' Sets the initial selection mode; Form_Load later calls SelectionModeItem_CheckedChanged,
    ' which sets the mode again from the bar item's checked state.
    If rowSelectMode Then GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect Else GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
    FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))
  End Sub

  ''' <summary>
  ''' Saves the window bounds through FormLauncher before the registry slot is released.
  ''' </summary>
  Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    FormLauncher.SaveFormBounds(Me)
    ServiceRegistry.SetRecordGridForm41(Nothing)
  End Sub

  Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      ' The form registers itself in the RecordGridForm41 slot before the permission check. Form_Closed clears the
      ' slot again.
      ServiceRegistry.SetRecordGridForm41(Me)
      ' Feature 224 must be allowed. On denial the splash is closed first so the error box is not
      ' hidden behind it, and the message joins the translated text, the number 224, more text and
      ' AppHelper.AppInfo.
      If Not MainMenuHelper.IsFeatureAllowed(224, CallerVerifier.GetString2(-1144247508)) Then
        SplashScreenManager.CloseForm(False)
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 224 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Close()
      End If
      GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
      ComboEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
      ' The grid is read-only; changes go through the menu actions and their scripts, not cell
      ' editing.
      GridView.OptionsBehavior.Editable = False
      GridView.OptionsFind.HighlightFindResults = True
      ' Checked is set and then the handlers are called directly, because CheckedChanged fires
      ' only when the value changes; the direct calls make the grid options match the bar items
      ' even when they were already checked.
      FindPanelItem.Checked = True
      AutoFilterItem.Checked = True
      FindPanelItem_CheckedChanged(Nothing, Nothing)
      GroupPanelItem_CheckedChanged(Nothing, Nothing)
      AutoFilterItem_CheckedChanged(Nothing, Nothing)
      SelectionModeItem_CheckedChanged(Nothing, Nothing)
      MultiSelectItem_CheckedChanged(Nothing, Nothing)
      ' Assigning EditValue raises PageSizeItem_EditValueChanged when the value changes, and that
      ' handler calls LoadData; the saved layout is then applied over the bound columns.
      PageSizeItem.EditValue = FormLauncher.ElapsedTicks
      GridHelper.LoadGridLayoutForForm(Me, GridView)
    Catch ex As Exception
      ' Load errors show as a timed alert with 10000 as the duration argument instead of stopping
      ' the form.
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      ' Runs in Finally so the captions are translated even when loading failed.
      TranslationModule.TranslateForm(Me, BarManager, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the SQL, binds it and sets up columns. Called from the page-size handler and from
  ''' RefreshGrid.
  ''' </summary>
  Private Sub LoadData()
    Try
      ' The last argument False stops ShowForm from throwing when a wait form is already open, as
      ' it is when RefreshGrid calls in.
      SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
      ' A positive page size limits the query: with a scalar of 5000 and a page size of 200, the
      ' token becomes 4800. Zero or less fills the token with a fixed value instead and skips the
      ' scalar query.
      If PageSizeItem.EditValue > 0 Then
        _maxValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142625043))
        _sqlText = _queryTemplate.Replace(CallerVerifier.GetString2(-1142669149), (_maxValue - PageSizeItem.EditValue).ToString())
      Else
        _sqlText = _queryTemplate.Replace(CallerVerifier.GetString2(-1142669149), CallerVerifier.GetString2(-1144099316))
      End If
      ' Binding recreates the grid's data, so the footer summary, widths, fixed columns and
      ' editors below must be set after it.
      DataAccess2.BindGridFromCode(GridControl, _sqlText)
      GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099987), String.Empty, 2)
      GridHelper.ApplyColumnWidths(GridControl, GridView, Me, _widthLayout, False, False)
      GridHelper.FixColumns(GridControl, GridView, _fixedColumns)
      GridControl.RepositoryItems.Add(_checkEditRepository)
      ' The named columns must exist in the query result; a missing name gives Nothing here and
      ' the next member access throws into the Catch.
      GridView.Columns(CallerVerifier.GetString2(-1144259238)).ColumnEdit = _checkEditRepository
      GridControl.RepositoryItems.Add(_memoRepository)
      GridView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = _memoRepository
      ' Far alignment right-aligns this column's cells.
      GridView.Columns(CallerVerifier.GetString2(-1144102885)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Catch ex As Exception
      ' CloseForm(False) does not throw when no wait form is open, so the extra close in Finally
      ' is harmless.
      SplashScreenManager.CloseForm(False)
      XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
    ' The find panel is both allowed and pinned open, or both disallowed and hidden, so the two
    ' options never disagree.
    If FindPanelItem.Checked Then
      GridView.OptionsFind.AllowFindPanel = True
      GridView.OptionsFind.AlwaysVisible = True
      GridView.ShowFindPanel()
    Else
      GridView.OptionsFind.AllowFindPanel = False
      GridView.OptionsFind.AlwaysVisible = False
      GridView.HideFindPanel()
    End If
  End Sub

  Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
    GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
  End Sub

  Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
    GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
  End Sub

  Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
    GridView.ShowPrintPreview()
  End Sub

  Private Sub ExportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
    Try
      Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
      If view Is Nothing Then Return
      GridHelper.ExportGridView(GridControl, view, CStr(ComboEditItem.EditValue), False, True)
    Catch ex As Exception
      XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
    Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
    ' Writes a 1-based number into each data row's indicator: row handle 0 shows 1. Negative
    ' handles, used for group and special rows, keep their default text.
    If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
  End Sub

  Private Sub ColumnsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ColumnsItem.ItemClick
    GridHelper.SetCustomizationVisible(GridView, True)
  End Sub

  Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
    ' Index 1 is the second column; with fewer than two columns the editor opens on none.
    GridHelper.ShowFilterEditorOnSecondColumn(GridView)
  End Sub

  Private Sub ClearFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
    GridHelper.SetColumnsVisibility(GridView, False, False, False)
  End Sub

  Private Sub ShowFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFilterItem.ItemClick
    GridHelper.SetColumnsVisibility(GridView, True, False, False)
  End Sub

  Private Sub SelectionModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged
    ' Switches the caption and the mode together, so the item's text always names the mode in
    ' effect.
    If SelectionModeItem.Checked Then
      SelectionModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
      GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
    Else
      SelectionModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
      GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
    End If
  End Sub

  Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
    GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
  End Sub

  ''' <summary>
  ''' Public and also wired to ReloadItem. Captures search text, filter and focus before LoadData,
  ''' because rebinding and reapplying the layout can reset them.
  ''' </summary>
  Public Sub RefreshGrid(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
    Try
      SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
      Dim findText As String = GridView.FindFilterText
      Dim filterCriteria As DevExpress.Data.Filtering.CriteriaOperator = GridView.ActiveFilterCriteria
      Dim filterString As String = GridView.ActiveFilterString
      Dim focusedRow As Integer = GridView.FocusedRowHandle
      LoadData()
      GridHelper.LoadGridLayoutForForm(Me, GridView)
      GridView.FindFilterText = findText
      ' Clearing the find filter first makes the following call apply the saved text afresh
      ' instead of seeing it as unchanged.
      GridView.ApplyFindFilter(Nothing)
      GridView.ApplyFindFilter(findText)
      ' Both forms of the same filter are restored; the string is assigned last, so it is the one
      ' that stays in effect.
      GridView.ActiveFilterCriteria = filterCriteria
      GridView.ActiveFilterString = filterString
      ' Fills the auto-filter row editors from the restored filter so they show what the grid is
      ' filtering on.
      GridView.GuessAutoFilterRowValuesFromFilter()
      ' The focus returns by handle, that is by position, so after rows were added or removed it
      ' can land on a different record.
      GridView.FocusedRowHandle = focusedRow
    Catch ex As Exception
    Finally
      ' Exceptions are dropped here; the Finally still closes the wait form.
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
    GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
  End Sub

  Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
    ' GetDataRow gives Nothing when the focused handle is not a data row, such as a group row, so
    ' the method simply returns.
    Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
    If row Is Nothing Then Return
    ' The key column's value goes through CInt; a DBNull there throws, and this handler has no
    ' Catch.
    FormLauncher.OpenGridWindow(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), GridControl, String.Empty, Nothing, False, GridView)
  End Sub

  Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
    GridView.OptionsView.ShowFooter = FooterItem.Checked
  End Sub

  Private Sub SettingsMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsMenuItem.Click
    FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
  End Sub

  Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
    GridView_DoubleClick(Nothing, Nothing)
  End Sub

  Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
    Try
      ' Deletion needs feature 7, checked separately from the 224 check in Form_Load.
      If Not MainMenuHelper.IsFeatureAllowed(7, CallerVerifier.GetString2(-1144254003)) Then
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 7 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return
      End If
      ' The No button is the default and only Yes proceeds, so Enter or Cancel leaves the data
      ' untouched.
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142662200)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        Dim row As DataRow
        Dim scripts As New List(Of String)
        Dim i As Integer
        Dim ids As New List(Of Integer)
        ' Each selected row adds its own statements: 6 in local mode or 8 otherwise, plus 3 shared
        ' ones, so two rows in non-local mode give 22 scripts, all run together below.
        For i = 0 To GridView.SelectedRowsCount - 1
          row = GridView.GetDataRow(GridView.GetSelectedRows()(i))
          ' The Contains check keeps ids distinct, so several selected rows sharing one value pass
          ' it to ProcessIdList once.
          If Not ids.Contains(CInt(row(CallerVerifier.GetString2(-1144118778)))) Then ids.Add(CInt(row(CallerVerifier.GetString2(-1144118778))))
          If DataAccess.IsLocalMode Then
            scripts.Add(CallerVerifier.GetString2(-1142625064) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1142624947) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1142624962) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142624527) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142624587) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142624321) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
          Else
            scripts.Add(CallerVerifier.GetString2(-1142624386) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1142623774) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1142623503) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144153456))
            scripts.Add(CallerVerifier.GetString2(-1142624947) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1142624962) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142623276) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142623377) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1142624321) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144100262))
          End If
          scripts.Add(CallerVerifier.GetString2(-1142623095) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
          scripts.Add(CallerVerifier.GetString2(-1142623162) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
          scripts.Add(CallerVerifier.GetString2(-1142623209) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
        Next
        ' Post-processing, session logging and the refresh happen only when the whole script list
        ' reports success.
        If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, SizeEditItem, String.Empty, ProgressRepository, True, String.Empty) Then
          ReportExporter.ProcessIdList(ids, Nothing)
          If DataAccess.IsLocalMode Then
            ExportHelper.LogSessionFlag(False)
            ExportHelper.LogSessionState(False)
          End If
          RefreshGrid(Nothing, Nothing)
        End If
      End If
    Catch ex As Exception
      XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub DeactivateMenuItem_Click(sender As Object, e As EventArgs) Handles DeactivateMenuItem.Click
    SetActiveState(False)
  End Sub

  ''' <summary>
  ''' Every selected row must pass its boolean check before anything changes. The first failing row
  ''' stops the loop with an error, and SetActiveState is never reached.
  ''' </summary>
  Private Sub ActivateMenuItem_Click(sender As Object, e As EventArgs) Handles ActivateMenuItem.Click
    Try
      Dim row As DataRow
      Dim sql As String
      For i As Integer = 0 To GridView.SelectedRowsCount - 1
        row = GridView.GetDataRow(GridView.GetSelectedRows()(i))
        sql = CallerVerifier.GetString2(-1142622756) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144153456)
        If Not DataAccess2.ExecuteScalarBool(sql) Then
          ' Builds a follow-up query with DataAccess.DefaultBackgroundPath spliced in six times
          ' and the failing row's key; its string result fills the placeholder of the translated
          ' error message.
          sql = CallerVerifier.GetString2(-1143943933) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142622964) & row(CallerVerifier.GetString2(-1144101327)).ToString() & CallerVerifier.GetString2(-1144153456)
          sql = DataAccess2.ExecuteScalarString(sql)
          XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684779)), sql), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
          Return
        End If
      Next
      SetActiveState(True)
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Shared by the activate and deactivate items. It asks for confirmation, then updates every
  ''' selected key in one script, plus a second script that differs between local and server mode.
  ''' </summary>
  Private Sub SetActiveState(active As Boolean)
    Try
      Dim scripts As List(Of String)
      Dim ids As String, stateText As String
      If active Then stateText = TranslationModule.Translate(CallerVerifier.GetString2(-1142684574)) Else stateText = TranslationModule.Translate(CallerVerifier.GetString2(-1142684597))
      If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684586)), stateText), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        ' Selected key values are joined and quoted by GridHelper, so both scripts act on the
        ' whole selection at once.
        ids = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
        scripts = New List(Of String)
        ' Active rows get DataAccess.Yes2; inactive rows get the same fixed value that LoadData
        ' uses for an unlimited page size.
        scripts.Add(CallerVerifier.GetString2(-1142622233) & IIf(active, DataAccess.Yes2, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142622289) & ids & CallerVerifier.GetString2(-1144100262))
        If DataAccess.IsLocalMode Then scripts.Add(CallerVerifier.GetString2(-1142622309) & ids & CallerVerifier.GetString2(-1144051193)) Else scripts.Add(CallerVerifier.GetString2(-1142622028) & ids & CallerVerifier.GetString2(-1144100262))
        ' The grid reloads only after the scripts report success.
        If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, Nothing)
      End If
    Catch ex As Exception
      XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub DeactivateItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeactivateItem.ItemClick
    SetActiveState(False)
  End Sub

  Private Sub ActivateItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ActivateItem.ItemClick
    ActivateMenuItem_Click(Nothing, Nothing)
  End Sub

  Private Sub PageSizeItem_EditValueChanged(sender As Object, e As EventArgs) Handles PageSizeItem.EditValueChanged
    ' An emptied box counts as 0, which sends LoadData down the unlimited branch.
    If PageSizeItem.EditValue.ToString().Length = 0 Then PageSizeItem.EditValue = 0
    LoadData()
  End Sub

  Private Sub DetailsMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsMenuItem.Click
    Try
      ' Reads the key from the focused row and passes the same column name on, so the lookup
      ' editor opens on that field. Any failure, such as no focused row, is dropped silently.
      FormLauncher.OpenLookUpEditGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144496568)))), Nothing, String.Empty, Nothing, False, Nothing, GridView, Nothing, CallerVerifier.GetString2(-1144496568))
    Catch ex As Exception
    End Try
  End Sub

  Private Sub GridView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
    Try
      ' Enter behaves like a double-click and opens the focused record.
      If e.KeyCode = Keys.Return Then GridView_DoubleClick(Nothing, Nothing)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
    DeleteMenuItem_Click(Nothing, Nothing)
  End Sub

  Private Sub ViewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ViewItem.ItemClick
    GridView_DoubleClick(Nothing, Nothing)
  End Sub

  Private Sub InfoItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles InfoItem.ItemClick
    FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
  End Sub

  Private Sub DetailsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsItem.ItemClick
    DetailsMenuItem_Click(Nothing, Nothing)
  End Sub

  Private Sub RemoveMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveMenuItem.Click
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142621699)), TranslationModule.Translate(CallerVerifier.GetString2(-1142621868)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        Dim row As DataRow
        ' Each selected row is handled separately through ExportHelper.ProcessRecordsById. The key
        ' goes through ToString and then CInt, so a non-numeric value throws into the Catch and
        ' stops the rest.
        For i As Integer = 0 To GridView.SelectedRowsCount - 1
          row = GridView.GetDataRow(GridView.GetSelectedRows()(i))
          ExportHelper.ProcessRecordsById(CInt(row(CallerVerifier.GetString2(-1144101327)).ToString()))
        Next
        ' The alert is shown after the loop, and the grid is not reloaded.
        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142621925), 5000)
      End If
    Catch ex As Exception
      XtraMessageBox.Show(ex.Message.ToString(), CallerVerifier.GetString2(-1144101147))
    End Try
  End Sub

  Private Sub RemoveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RemoveItem.ItemClick
    RemoveMenuItem_Click(Nothing, Nothing)
  End Sub

  Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    GridHelper.ToggleFindPanel(GridView)
  End Sub

  Private Sub DetailFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailFormItem.ItemClick
    ' As an owned form, the layout window stays above this form and closes with it.
    Dim layoutForm As New GridLayoutForm(Me, GridView)
    AddOwnedForm(layoutForm)
    layoutForm.Show()
  End Sub

  Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
    GridView.SelectAll()
  End Sub

  Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
    GridView.ClearSelection()
  End Sub

  Private Sub RemoveSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveSelectedMenuItem.Click
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142683171)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
        Dim scripts As New List(Of String)
        ' One statement covers all selected keys; the grid reloads only when it succeeds.
        scripts.Add(CallerVerifier.GetString2(-1142621534) & ids & CallerVerifier.GetString2(-1144100262))
        If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, Nothing)
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub ArchiveMenuItem_Click(sender As Object, e As EventArgs) Handles ArchiveMenuItem.Click
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682886)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
        Dim scripts As New List(Of String)
        ' Same pattern as RemoveSelectedMenuItem_Click with a different statement.
        scripts.Add(CallerVerifier.GetString2(-1142621587) & ids & CallerVerifier.GetString2(-1144100262))
        If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, Nothing)
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    ' A form-level KeyDown sees keys pressed in child controls only when KeyPreview is on; F9
    ' shows the feature number 224.
    If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 224, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
    Try
      Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
      ' With no selected keys nothing opens. The Finally still calls CloseForm(False), which does
      ' not throw when no wait form was shown.
      If ids.Length > 0 Then
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        ' An already open owned form is only activated, so it keeps the ids it was created with,
        ' not the current selection.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143473438)) Then
          Dim priceForm As New PriceListForm(ids)
          AddOwnedForm(priceForm)
          priceForm.Show()
        End If
      End If
    Catch ex As Exception
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  Private Sub HelpMenuItem_Click(sender As Object, e As EventArgs) Handles HelpMenuItem.Click
    DataImporter.ShowReportPreview(Me)
  End Sub

  ''' <summary>
  ''' Walks all data rows, not only selected ones, and keeps a row's key when one column is null or
  ''' empty and another is not DBNull. Values are joined with the separator, the trailing one is cut
  ''' off and the result is wrapped in a fixed prefix and suffix.
  ''' </summary>
  Public Function BuildIdList(view As DevExpress.XtraGrid.Views.Grid.GridView, separator As String) As String
    Dim result As String
    Dim i As Integer
    Try
      Dim idColumn As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
      If idColumn Is Nothing Then Return String.Empty
      result = String.Empty
      ' Row handles 0 to DataRowCount-1 are the data rows in their current sorted and filtered
      ' order, so rows hidden by a filter are skipped.
      For i = 0 To GridView.DataRowCount - 1
        If view.GetRowCellValue(i, idColumn) IsNot Nothing Then
          If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(i, CallerVerifier.GetString2(-1144102554))) And view.GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then result += view.GetRowCellValue(i, idColumn) & separator
        End If
      Next
      If result.Length > 0 Then
        ' Only one trailing character is removed, so the result is only clean with a one-character
        ' separator: keys 5 and 9 with separator s give 5s9s, trimmed to 5s9 and then wrapped.
        result = CallerVerifier.GetString2(-1144074022) & result.Remove(Len(result) - 1, 1) & CallerVerifier.GetString2(-1144100262)
        Return result
      End If
      Return String.Empty
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
      Return String.Empty
    End Try
  End Function

  Private Sub ViewMenuItem_Click(sender As Object, e As EventArgs) Handles ViewMenuItem.Click
    Try
      ' Chooses rows by content, not selection: all rows whose checked column is empty. An empty
      ' result shows a warning instead of opening the list.
      Dim ids As String = BuildIdList(GridView, CallerVerifier.GetString2(-1144066343))
      If ids.Length > 0 Then
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
          Dim listForm As New MainForm(ids, False)
          AddOwnedForm(listForm)
          listForm.Show()
        End If
      Else
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  ''' <summary>
  ''' Like BuildIdList over all data rows, but without the emptiness test; it only needs the second
  ''' column to be non-DBNull.
  ''' </summary>
  Public Function BuildValueList(view As DevExpress.XtraGrid.Views.Grid.GridView, separator As String) As String
    Dim result As String
    Dim i As Integer
    Try
      Dim idColumn As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
      If idColumn Is Nothing Then Return String.Empty
      result = String.Empty
      For i = 0 To GridView.DataRowCount - 1
        If view.GetRowCellValue(i, idColumn) IsNot Nothing Then
          If view.GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then result += view.GetRowCellValue(i, idColumn) & separator
        End If
      Next
      If result.Length > 0 Then
        result = CallerVerifier.GetString2(-1144074022) & result.Remove(Len(result) - 1, 1) & CallerVerifier.GetString2(-1144100262)
        Return result
      End If
      Return String.Empty
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
      Return String.Empty
    End Try
  End Function

  Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
    Try
      ' Passes every row with a non-DBNull value, whatever the state column holds, to the same
      ' MainForm as the other list actions.
      Dim ids As String = BuildValueList(GridView, CallerVerifier.GetString2(-1144066343))
      If ids.Length > 0 Then
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
          Dim listForm As New MainForm(ids, False)
          AddOwnedForm(listForm)
          listForm.Show()
        End If
      Else
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
    ' Order matters: the matching rows are selected first, so the export that follows works on
    ' that fresh selection.
    SelectMatchesMenuItem_Click(Nothing, Nothing)
    ExportAllMenuItem_Click(Nothing, Nothing)
  End Sub

  Private Sub ExportAllMenuItem_Click(sender As Object, e As EventArgs) Handles ExportAllMenuItem.Click
    Try
      ' Uses only the currently selected rows, unlike the view and print actions, which scan all
      ' rows.
      Dim ids As String = JoinSelectedColumnValues(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
      If ids.Length > 0 Then
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
          Dim listForm As New MainForm(ids, False)
          AddOwnedForm(listForm)
          listForm.Show()
        End If
      Else
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  ''' <summary>
  ''' Removes two fixed tokens from columnName before looking up the column, then joins the values
  ''' of selected rows whose second column is not DBNull. It trims and wraps the result like
  ''' BuildIdList, and any error gives an empty string without an alert.
  ''' </summary>
  Private Function JoinSelectedColumnValues(view As DevExpress.XtraGrid.Views.Grid.GridView, columnName As String, separator As String) As String
    Dim result As String
    Try
      Dim fieldName As String = columnName
      fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
      fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
      Dim column As GridColumn = view.Columns(fieldName)
      If column Is Nothing Then Return String.Empty
      result = String.Empty
      If view.GetSelectedRows().Length = 0 Then Return String.Empty
      For Each rowHandle As Integer In view.GetSelectedRows()
        ' The DBNull test reads from the form's GridView while the value comes from the view
        ' parameter; the two are the same grid for every caller here.
        If view.GetRowCellValue(rowHandle, column) IsNot Nothing And GridView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then result += view.GetRowCellValue(rowHandle, column) & separator
      Next
      If result.Length > 0 Then
        result = CallerVerifier.GetString2(-1144074022) & result.Remove(Len(result) - 1, 1) & CallerVerifier.GetString2(-1144100262)
        Return result
      End If
      Return String.Empty
    Catch ex As Exception
      Return String.Empty
    End Try
  End Function

  Private Sub ExportCheckedMenuItem_Click(sender As Object, e As EventArgs) Handles ExportCheckedMenuItem.Click
    Try
      ' Uses selected rows that also meet BuildIdList's test, so a selection of non-matching rows
      ' gives the empty-result warning.
      Dim ids As String = BuildCheckedValues(GridView, CallerVerifier.GetString2(-1144066343))
      If ids.Length > 0 Then
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
          Dim listForm As New MainForm(ids, False)
          AddOwnedForm(listForm)
          listForm.Show()
        End If
      Else
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  ''' <summary>
  ''' The selected-rows form of BuildIdList, with the same two-column test and the same trimming and
  ''' wrapping of the joined keys.
  ''' </summary>
  Public Function BuildCheckedValues(view As DevExpress.XtraGrid.Views.Grid.GridView, separator As String) As String
    Dim result As String
    Try
      Dim idColumn As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
      If idColumn Is Nothing Then Return String.Empty
      result = String.Empty
      If view.GetSelectedRows().Length = 0 Then Return String.Empty
      For Each rowHandle As Integer In view.GetSelectedRows()
        If view.GetRowCellValue(rowHandle, idColumn) IsNot Nothing Then
          If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144102554))) And view.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then result += view.GetRowCellValue(rowHandle, idColumn) & separator
        End If
      Next
      If result.Length > 0 Then
        result = CallerVerifier.GetString2(-1144074022) & result.Remove(Len(result) - 1, 1) & CallerVerifier.GetString2(-1144100262)
        Return result
      End If
      Return String.Empty
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
      Return String.Empty
    End Try
  End Function

  Private Sub SelectMatchesMenuItem_Click(sender As Object, e As EventArgs) Handles SelectMatchesMenuItem.Click
    SelectRowsByState(True)
  End Sub

  Private Sub DeselectMatchesMenuItem_Click(sender As Object, e As EventArgs) Handles DeselectMatchesMenuItem.Click
    SelectRowsByState(False)
  End Sub

  ''' <summary>
  ''' Rebuilds the selection from scratch: clears it, then selects each row whose emptiness test
  ''' equals state and whose second column is not DBNull. With state True the empty rows are
  ''' selected; with False the filled ones are.
  ''' </summary>
  Private Sub SelectRowsByState(state As Boolean)
    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
    Try
      GridView.ClearSelection()
      ' BeginUpdate stops the grid redrawing on each SelectRow; the Finally calls EndUpdate so the
      ' pair stays balanced even when the loop throws.
      GridControl.BeginUpdate()
      For i As Integer = 0 To GridView.RowCount - 1
        If AppHelper.IsNullOrEmptyValue(GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144102554))) = state And GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then GridView.SelectRow(i)
      Next
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      GridControl.EndUpdate()
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  Private Sub PurgeMenuItem_Click(sender As Object, e As EventArgs) Handles PurgeMenuItem.Click
    Try
      ' The confirmation text goes through String.Format without arguments and without
      ' translation, unlike the other prompts.
      If XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142621656)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
        Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
        ' Runs one statement for all selected keys, then reloads without checking the call's
        ' result.
        DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1142621343) & ids & CallerVerifier.GetString2(-1144100262), 30, True, True, True)
        RefreshGrid(Nothing, Nothing)
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub EditMenuItem_Click(sender As Object, e As EventArgs) Handles EditMenuItem.Click
    Try
      ' With no focused data row, row is Nothing and the indexer throws; the Catch turns that into
      ' a timed alert.
      Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
      If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return
      End If
      ' Opens a new date form for the focused key only when no such owned form is open already;
      ' otherwise the open one is activated and keeps its earlier key and dates.
      If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then
        Dim dateForm As New DateRangeForm4(2, CInt(row(CallerVerifier.GetString2(-1144101327))))
        AddOwnedForm(dateForm)
        dateForm.Show()
        ' It reads the DateRangeForm4 slot right after Show, relying on the new form having filled that slot by
        ' the time Show returns.
        ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

End Class
