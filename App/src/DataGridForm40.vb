' Shows a read-only DevExpress grid filled from a data code, with bar items that toggle the find
' panel, group panel, auto-filter row, footer, selection mode and column auto-width, plus export,
' print preview and column customization. The constructor stores the codes and sets item
' visibility and checked states. Load then binds the data, replays the toggle handlers so the grid
' matches those states, and adds footer summaries and an unbound running-total column. Running
' totals are cached in dictSums, which refresh, sorting and filtering clear. Double-click, Enter
' and the context menu all open a further window for the focused row, chosen by a value in that
' row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm40
    Inherits XtraForm
    ''' <summary>
    ''' Data code passed to DataAccess2.BindGridFromCode both on Load and on refresh, so both load
    ''' the same query.
    ''' </summary>
    Dim CreerTable_Operations As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths during Load.
    ''' </summary>
    Dim CreerTable_tb As String
    ''' <summary>
    ''' Passed to GridHelper.FixColumns during Load.
    ''' </summary>
    Dim CreerTable_Sprav As String
    ''' <summary>
    ''' Cache of running totals keyed by list-source row index. An entry holds only while the sort
    ''' order, filter and data are unchanged, which is why refresh, EndSorting and
    ''' ColumnFilterChanged clear it.
    ''' </summary>
    Dim dictSums As New Dictionary(Of Int32, Object)

    Public Sub New(ByVal CreerTable_Operations As String,
                   ByVal title As String,
                   Optional ByVal Width As Integer = 1024,
                   Optional ByVal Height As Integer = 728,
                   Optional CreerTable_tb As String = "",
                   Optional ByVal CreerTable_Sprav As String = "",
                   Optional ByVal ShowFindPanel As Boolean = True,
                   Optional ByVal bShowFindStringYeasOrNo As Boolean = True,
                   Optional ByVal bShowGroupBypanelYesOrNo As Boolean = True,
                   Optional ByVal bShowSoldersYesOrNo As Boolean = True,
                   Optional ByVal bShowAddRowOrNo As Boolean = True,
                   Optional ByVal bShowEditRowOrNo As Boolean = True,
                   Optional ByVal bShowDocsOrNo As Boolean = True,
                   Optional ByVal bMultiSelectOrNo As Boolean = True,
                   Optional ByVal SelectCellOrRow As Boolean = True)
        InitializeComponent()
        Me.CreerTable_Operations = CreerTable_Operations
        Me.Text = title
        Me.CreerTable_tb = CreerTable_tb
        Me.CreerTable_Sprav = CreerTable_Sprav
        ' GridHelper.BoolToIndex converts each flag to a visibility. These settings only show or
        ' hide items, while the checked states that drive the grid are applied in Load.
        viewMenu.Visibility = GridHelper.BoolToIndex(ShowFindPanel)
        findPanelItem.Visibility = GridHelper.BoolToIndex(bShowFindStringYeasOrNo)
        groupPanelItem.Visibility = GridHelper.BoolToIndex(bShowGroupBypanelYesOrNo)
        autoFilterItem.Visibility = GridHelper.BoolToIndex(bShowSoldersYesOrNo)
        filterEditorItem.Visibility = GridHelper.BoolToIndex(bShowAddRowOrNo)
        multiSelectItem.Visibility = GridHelper.BoolToIndex(bShowEditRowOrNo)
        selectionModeItem.Visibility = GridHelper.BoolToIndex(bShowDocsOrNo)
        ' Load reapplies both selection settings from these two items, so they are set from the
        ' arguments. For SelectCellOrRow, False means cell selection and True means row selection.
        multiSelectItem.Checked = bMultiSelectOrNo
        selectionModeItem.Checked = SelectCellOrRow
        ' Width and Height are narrowed with CShort, so values above 32767 throw OverflowException
        ' here; FormLauncher restores the bounds saved on close.
        FormLauncher.RestoreFormBounds(Me, CShort(Width), CShort(Height))
    End Sub

    Private Sub DataGridForm40_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the bounds that the constructor's RestoreFormBounds reads back the next time the
        ' form opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub DataGridForm40_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The outer Finally translates the form even when loading fails, and the inner Catch
        ' reports the error as a ten-second alert. Steps after a failing one are skipped, so a
        ' failed bind leaves no summaries or total column.
        Try
            Try
                GridHelper.AddDefaultComboItems(comboEditItem.Edit)
                ' Default export choice, read later by applyItem_ItemClick.
                comboEditItem.EditValue = TranslationModule.Translate("Остальные")
                DataAccess2.BindGridFromCode(dataGrid, CreerTable_Operations)
                ' The grid is read-only; rows are opened rather than edited.
                gridView.OptionsBehavior.Editable = False
                gridView.OptionsFind.HighlightFindResults = True
                ' The handlers are called directly with Nothing because they only read their
                ' items' Checked state, so these calls apply the states set in the constructor to
                ' the freshly bound view.
                findPanelItem_CheckedChanged(Nothing, Nothing)
                groupPanelItem_CheckedChanged(Nothing, Nothing)
                autoFilterItem_CheckedChanged(Nothing, Nothing)
                selectionModeItem_CheckedChanged(Nothing, Nothing)
                multiSelectItem_CheckedChanged(Nothing, Nothing)
                ' Footer summaries are added for three columns; the third is also the column
                ' summed by the running total in gridView_CustomUnboundColumnData.
                GridHelper.AddFooterSummary(gridView, CallerVerifier.GetString2(-1144149300), String.Empty, 2)
                GridHelper.AddFooterSummary(gridView, CallerVerifier.GetString2(-1144149295), String.Empty, 2)
                GridHelper.AddFooterSummary(gridView, CallerVerifier.GetString2(-1144026164), String.Empty, 2)
                ' These columns stay in the data but cannot be picked in the customization form;
                ' two of them are read by gridView_DoubleClick to choose and open the row's
                ' window.
                gridView.Columns(CallerVerifier.GetString2(-1144789137)).OptionsColumn.ShowInCustomizationForm = False
                gridView.Columns(CallerVerifier.GetString2(-1144113049)).OptionsColumn.ShowInCustomizationForm = False
                gridView.Columns(CallerVerifier.GetString2(-1144212385)).OptionsColumn.ShowInCustomizationForm = False
                gridView.Columns(CallerVerifier.GetString2(-1144496568)).OptionsColumn.ShowInCustomizationForm = False
                GridHelper.ApplyColumnWidths(dataGrid, gridView, Me, CreerTable_tb, False, False)
                GridHelper.FixColumns(dataGrid, gridView, CreerTable_Sprav)
                ' The saved layout is loaded before the total column exists, so that column is
                ' added afterwards at its fixed position.
                GridHelper.LoadGridLayoutForForm(Me, gridView)

                Dim sumcolumn As New GridColumn
                ' This field name is the one gridView_CustomUnboundColumnData checks, which is how
                ' the view asks this form for the column's values.
                sumcolumn.FieldName = CallerVerifier.GetString2(-1143533903)
                sumcolumn.Caption = CallerVerifier.GetString2(-1143533946)
                sumcolumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                sumcolumn.OptionsColumn.AllowEdit = False
                sumcolumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                sumcolumn.DisplayFormat.FormatString = CallerVerifier.GetString2(-1142987509)
                sumcolumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                ' Placed as the eighth visible column (index 7).
                sumcolumn.VisibleIndex = 7
                gridView.Columns.Add(sumcolumn)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try
    End Sub

    Private Sub findPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles findPanelItem.CheckedChanged
        If findPanelItem.Checked = True Then
            gridView.OptionsFind.AllowFindPanel = True
            gridView.OptionsFind.AlwaysVisible = True
            gridView.ShowFindPanel()
        Else
            gridView.OptionsFind.AllowFindPanel = False
            gridView.OptionsFind.AlwaysVisible = False
            gridView.HideFindPanel()
        End If
    End Sub

    '**********************************************************************************************************************************************************
    Private Sub groupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles groupPanelItem.CheckedChanged
        gridView.OptionsView.ShowGroupPanel = groupPanelItem.Checked
    End Sub

    '**********************************************************************************************************************************************************
    Private Sub autoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles autoFilterItem.CheckedChanged
        gridView.OptionsView.ShowAutoFilterRow = autoFilterItem.Checked
    End Sub

    Private Sub printPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles printPreviewItem.ItemClick
        gridView.ShowPrintPreview()
    End Sub

    Private Sub applyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles applyItem.ItemClick
        Try
            ' Export needs a GridView; any other view type makes the click do nothing.
            Dim mainView As GridView = TryCast(dataGrid.MainView, GridView)
            If mainView Is Nothing Then
                Return
            End If
            ' The combo's text, defaulting to the value set in Load, selects the export option.
            ' Exceptions from the export end the click without a message.
            GridHelper.ExportGridView(dataGrid, mainView, CStr(comboEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub gridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles gridView.CustomDrawRowIndicator
        ' Only data rows (handle 0 and up) get a number, shown one-based, so handle 0 shows 1.
        ' Group rows and other negative handles keep the default indicator.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub toggleItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles toggleItem.ItemClick
        GridHelper.SetCustomizationVisible(gridView, True)
    End Sub

    Private Sub filterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles filterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(gridView)
    End Sub

    Private Sub clearSelectionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles clearSelectionItem.ItemClick
        ' Both column items call SetColumnsVisibility and differ only in its first flag.
        GridHelper.SetColumnsVisibility(gridView, False, False, False)
    End Sub

    Private Sub selectAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles selectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(gridView, True, False, False)
    End Sub

    Private Sub selectionModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles selectionModeItem.CheckedChanged
        ' Checked means whole-row selection and unchecked means cell selection; the caption is
        ' switched and translated to match.
        If selectionModeItem.Checked = True Then
            selectionModeItem.Caption = TranslationModule.Translate("Операции")
            gridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            selectionModeItem.Caption = TranslationModule.Translate("Документы")
            gridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub multiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles multiSelectItem.CheckedChanged
        gridView.OptionsSelection.MultiSelect = multiSelectItem.Checked
    End Sub

    Private Sub refreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles refreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it is removed even when rebinding fails.
            ' A failed query is alerted by FillDataTable, and the grid keeps its old rows.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(dataGrid, CreerTable_Operations)
            ' Totals computed for the old rows are dropped after rebinding so they are rebuilt
            ' from the new data.
            dictSums.Clear()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub columnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles columnAutoWidthItem.CheckedChanged
        gridView.OptionsView.ColumnAutoWidth = columnAutoWidthItem.Checked
    End Sub

    Private Sub gridView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gridView.CustomUnboundColumnData
        Dim theView As GridView
        Dim sum As Decimal
        Try
            theView = CType(sender, GridView)
            ' Runs only when the grid asks for the total column's value, not when it pushes a
            ' value back.
            If e.Column.FieldName = CallerVerifier.GetString2(-1143533903) And e.IsGetData = True Then
                ' The list-source index is mapped to the row's current visual handle, so the total
                ' follows the displayed order rather than the data order.
                Dim Hand As Integer = theView.GetRowHandle(e.ListSourceRowIndex)
                If (Not dictSums.ContainsKey(e.ListSourceRowIndex)) Then
                    Dim i As Integer
                    ' The loop adds the values at handles 0 through Hand, so the row's own value
                    ' is included. For Hand = 2 with values 5, 3 and 4 the total is 12; for Hand =
                    ' 0 it is just the first row's value.
                    For i = -1 To Hand - 1
                        ' Each value goes through AppHelper.ParseRoundedDecimal with 8 before
                        ' being added.
                        sum = sum + AppHelper.ParseRoundedDecimal(theView.GetRowCellValue(i + 1, CallerVerifier.GetString2(-1144026164)), 8)
                    Next
                    ' Storing the result means a row's total is scanned once until the cache is
                    ' cleared; without it, every repaint would rescan all rows above.
                    dictSums(e.ListSourceRowIndex) = sum
                End If
                e.Value = dictSums(e.ListSourceRowIndex)
            End If
        Catch ex As Exception
            ' An error is shown as a ten-second alert and leaves e.Value unset for that row.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A new sort order or column filter changes which rows come before each row, so every cached
    ''' total is dropped and then rebuilt on demand.
    ''' </summary>
    Private Sub gridView_EndSortingOrColumnFilterChanged(sender As Object, e As EventArgs) Handles gridView.EndSorting, gridView.ColumnFilterChanged
        dictSums.Clear()
    End Sub

    Private Sub gridView_DoubleClick(sender As Object, e As EventArgs) Handles gridView.DoubleClick
        ' Uses the focused row, so callers with no sender or event data (the Enter key, the
        ' context menu) work the same way.
        Dim tbRow As DataRow = gridView.GetDataRow(gridView.FocusedRowHandle)
        If tbRow Is Nothing Then
            Return
        End If
        ' The value in this column picks the action: 4 opens a report, 1 to 3 open a grid window,
        ' and any other value does nothing. Both calls pass the other hidden column's value as the
        ' key.
        If tbRow.Item(CallerVerifier.GetString2(-1144113049)) = 4 Then
            FormLauncher.ShowGridReport(Me, tbRow.Item(CallerVerifier.GetString2(-1144789137)), dataGrid, String.Empty, Nothing, False, Nothing, gridView)
        ElseIf tbRow.Item(CallerVerifier.GetString2(-1144113049)) >= 1 And tbRow.Item(CallerVerifier.GetString2(-1144113049)) <= 3 Then
            FormLauncher.OpenGridWindow(Me, tbRow.Item(CallerVerifier.GetString2(-1144789137)), dataGrid, String.Empty, Nothing, False, gridView)
        End If
    End Sub

    Private Sub footerItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles footerItem.CheckedChanged
        gridView.OptionsView.ShowFooter = footerItem.Checked
    End Sub

    Private Sub contextMenuItem_Click(sender As Object, e As EventArgs) Handles contextMenuItem.Click
        ' Same action as a double-click on the focused row.
        gridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub gridView_KeyDown(sender As Object, e As KeyEventArgs) Handles gridView.KeyDown
        Try
            ' Enter opens the focused row; errors from opening it are shown as a ten-second alert.
            If e.KeyCode = Keys.Enter Then
                gridView_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub openChildItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles openChildItem.ItemClick
        ' The layout form gets this form and its view, and AddOwnedForm makes it close and
        ' minimize along with this form.
        Dim uc As GridLayoutForm = New GridLayoutForm(Me, gridView)
        AddOwnedForm(uc)
        uc.Show()
    End Sub
End Class
