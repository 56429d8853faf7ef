' Shows a report in a read-only DevExpress grid, bound either by report name through DataAccess2
' or to a DataSet handed to the constructor. The constructor stores the options, sets each toolbar
' item's visibility and checked state, and restores the saved window bounds. Load then binds the
' data and shapes the columns. It calls each toggle handler with Nothing so the grid's options
' match the items' checked states. After that, toolbar items drive the view options and open tools
' such as export and the filter editor, row actions open further windows keyed by the focused row,
' and FormClosed saves the bounds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm26

    Dim _ReportName As String
    Dim _LayoutId As String
    Dim _FilterText As String
    ''' <summary>
    ''' The constructor always overwrites these three lists with its optional arguments, which
    ''' default to Nothing, so Load tests each one for Nothing before using it.
    ''' </summary>
    Dim _FocusColumns As List(Of String) = New List(Of String)
    Dim _AutoFilterColoumns As List(Of String) = New List(Of String)
    Dim _ColumnsExcept As List(Of String) = New List(Of String)
    Dim ReportDataSet As DataSet

    Public Sub New(ByVal _Report As String, ByVal _FormCaption As String, Optional ByVal Width As Integer = 1024, Optional ByVal Height As Integer = 728, Optional ByVal LayoutId As String = "", Optional ByVal FilterCol As String = "", Optional ByVal ShowPrintPreviewBtn As Boolean = True, Optional ByVal ShowPrintBtn As Boolean = True, Optional ByVal ShowRefreshBtn As Boolean = True, Optional ByVal ShowFilterBarBtn As Boolean = True, Optional ByVal ShowAdjustableFilterItem As Boolean = True, Optional ByVal ShowShowFilterBarOptions As Boolean = True, Optional ByVal ShowMultiSelect As Boolean = True, Optional ByVal MultiSelectDo As Boolean = True, Optional ByVal MultiSelect As Boolean = True, Optional ByVal ShowGroupByBox As Boolean = True, Optional ByVal FocusOnColumns As List(Of String) = Nothing, Optional ByVal AutoFilterColoumns As List(Of String) = Nothing, Optional ByVal ColumnsExcept As List(Of String) = Nothing, Optional ByVal _DataSet As DataSet = Nothing)

        InitializeComponent()
        _ReportName = _Report
        Me.Text = _FormCaption
        _LayoutId = LayoutId
        ReportDataSet = _DataSet
        _FilterText = FilterCol
        _FocusColumns = FocusOnColumns
        _AutoFilterColoumns = AutoFilterColoumns
        _ColumnsExcept = ColumnsExcept
        ' Each Show flag goes through GridHelper.BoolToIndex and is cast to BarItemVisibility for
        ' the toolbar item on the same line, so flags and items pair by position here, not by
        ' their names.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(ShowPrintPreviewBtn), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowPrintBtn), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowRefreshBtn), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(ShowFilterBarBtn), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(ShowAdjustableFilterItem), BarItemVisibility)
        RowSelectItem.Visibility = CType(GridHelper.BoolToIndex(ShowShowFilterBarOptions), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(ShowMultiSelect), BarItemVisibility)
        ' Load calls ToggleMultiSelect, which resets MultiSelect from
        ' RowSelectItem.Checked, so the item is set from this value first.
        Me.RowSelectItem.Checked = MultiSelectDo
        ' This value does not last on its own, because Load reapplies it from
        ' RowSelectItem.Checked.
        Me.GridView.OptionsSelection.MultiSelect = MultiSelectDo
        ' Load also resets this mode from MultiSelectItem.Checked through
        ' ToggleMultiSelectMode, so that item is set first too.
        Me.MultiSelectItem.Checked = MultiSelect
        If MultiSelect = True Then Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        ' ShowGroupByBox sets the footer item, and Load copies it to ShowFooter through
        ' BarCheckItem3_chkitemCheckedChanged.
        Me.FooterItem.Checked = ShowGroupByBox

        ' CShort throws OverflowException for a width or height above 32767, so the form would
        ' fail to construct.
        FormLauncher.RestoreFormBounds(Me, CShort(Width), CShort(Height))

    End Sub
    Private Sub DataGridForm26_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This pairs with RestoreFormBounds in the constructor, so the next open of this form
        ' starts from the size and position it closed with.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub DataGridForm26_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The combo is filled before its EditValue is set, and ExportGrid later passes that
            ' EditValue as the export choice.
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            Me.ComboEditItem.EditValue = TranslationModule.Translate("ActiveView")
            ' With no DataSet given, the grid is bound from _ReportName; otherwise the supplied
            ' DataSet is used as is.
            If ReportDataSet Is Nothing Then
                DataAccess2.BindGridFromCode(DataGrid, _ReportName)
            Else
                Me.DataGrid.DataSource = ReportDataSet
            End If
            ' Captions are set only when focus columns were given, and the auto-filter list passed
            ' with them may still be Nothing.
            If Not _FocusColumns Is Nothing Then GridHelper.SetGridColumnCaptions(GridView, _FocusColumns, _AutoFilterColoumns)
            If Not _ColumnsExcept Is Nothing Then GridHelper.RemoveGridColumns(GridView, _ColumnsExcept)
            ' The grid is made read-only, so double-click reaches gridView_DoubleClick instead of
            ' starting a cell edit.
            Me.GridView.OptionsBehavior.Editable = False
            Me.GridView.OptionsFind.HighlightFindResults = True
            ' These handlers ignore sender and e and read only their item's Checked value, so
            ' calling them with Nothing applies the states set in the constructor.
            Mybar_EditValueCheckedChanged(Nothing, Nothing)
            ShowGroup_CheckCheckedChanged(Nothing, Nothing)
            ShowFilterRowAuto_CheckedChanged(Nothing, Nothing)
            Me.ToggleMultiSelectMode(Nothing, Nothing)
            Me.ToggleMultiSelect(Nothing, Nothing)
            Me.BarCheckItem3_chkitemCheckedChanged(Nothing, Nothing)
            ' An empty layout id gives best-fit widths; any other id restores widths through
            ' GridHelper.ApplyColumnWidths. FixColumns runs after the widths are set either way.
            If _LayoutId.Length = 0 Then GridView.BestFitColumns() Else GridHelper.ApplyColumnWidths(DataGrid, GridView, Me, _LayoutId, False, False)
            GridHelper.FixColumns(DataGrid, GridView, _FilterText)
        Catch ex As Exception
            ' Any failure above stops the remaining setup steps, and its message is shown through
            ' ShowTimedAlert with 10000 passed along.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together with the panel itself, so the find
    ''' panel cannot stay pinned open after the item is unchecked.
    ''' </summary>
    Private Sub Mybar_EditValueCheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub
    Private Sub ShowGroup_CheckCheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.GridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub
    Private Sub ShowFilterRowAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItems(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub
    Private Sub ExportGrid(sender As Object, e As ItemClickEventArgs) Handles SearchItem.ItemClick

        Try
            ' Export goes on only when the main view is a GridView; for any other view type it
            ' returns without doing anything.
            Dim sd As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If sd Is Nothing Then Return
            GridHelper.ExportGridView(Me.DataGrid, sd, CStr(Me.ComboEditItem.EditValue), False, True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row indicators show 1-based numbers: handle 0 displays "1". Negative handles, such as group
    ''' rows, keep their default text.
    ''' </summary>
    Private Sub gridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub ShowCustomization(sender As Object, e As ItemClickEventArgs) Handles ApplyOptionItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub ShowFilterEditor(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick

        ' This opens the editor on the second column, or on none when the grid has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)

    End Sub
    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub
    ''' <summary>
    ''' The caption is translated each time the item toggles, so it always names the current mode in
    ''' the current language.
    ''' </summary>
    Private Sub ToggleMultiSelectMode(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        If Me.MultiSelectItem.Checked = True Then
            Me.MultiSelectItem.Caption = TranslationModule.Translate("Multi-Select")
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect

        Else
            Me.MultiSelectItem.Caption = TranslationModule.Translate("No Multi-Select")
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect

        End If
    End Sub

    Private Sub ToggleMultiSelect(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RowSelectItem.CheckedChanged
        Me.GridView.OptionsSelection.MultiSelect = Me.RowSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Refresh always rebinds from _ReportName, even when the form was opened with a supplied
    ''' DataSet.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form closes in Finally, so it is dismissed even when binding throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, _ReportName)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Load does not call this handler, so ColumnAutoWidth keeps the grid's own setting until the
    ''' item is toggled.
    ''' </summary>
    Private Sub ToggleColumnAutoWidth(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub BarCheckItem3_chkitemCheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.GridView.OptionsView.ShowFooter = Me.FooterItem.Checked
    End Sub
    Private Sub gridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        ' GetDataRow returns Nothing when the focused handle is not a data row, for example a
        ' group row, and the method then does nothing.
        Dim row As DataRow = Me.GridView.GetDataRow(GridView.FocusedRowHandle)
        If row Is Nothing Then Return
        ' The data source must have a Row_Id column; a DBNull or non-numeric value makes CInt
        ' throw here, and nothing catches it.
        FormLauncher.OpenGridWindow(Me, CInt(row("Row_Id")), DataGrid, String.Empty, Nothing, False, GridView)
    End Sub
    Private Sub OpenFocusedRecord(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        ' This menu item reuses the double-click path, so both open the same window for the
        ' focused row.
        gridView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub OpenRowUserLookUp(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        Dim row As DataRow = Me.GridView.GetDataRow(GridView.FocusedRowHandle)
        If row Is Nothing Then Return
        ' This opens the lookup keyed by the row's Row_User value, with "Row_Id" passed as the key
        ' column name; a DBNull Row_User makes CInt throw.
        FormLauncher.OpenLookUpEditGrid(Me, CInt(row("Row_User")), DataGrid, String.Empty, Nothing, False, Nothing, GridView, Nothing, "Row_Id")
    End Sub

End Class
