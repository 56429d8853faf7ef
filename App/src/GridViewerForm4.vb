''' <summary>
''' Shows one table of a DataSet in a master grid with a single detail level bound to a second
''' table, and lets the user switch grid features on and off from toolbar items. The constructor
''' stores the table names, key columns, captions, hidden columns, widths and fixed columns, and
''' sets each item's visibility and checked state. Load then calls LoadGrid to bind the data and
''' replays the CheckedChanged handlers so the grid options follow those checked states. Refresh
''' reruns LoadGrid behind a wait form. Form bounds are restored in the constructor and saved on
''' close.
''' </summary>
Public NotInheritable Class GridViewerForm4

    ''' <summary>
    ''' Paired by position with columnCaptions. The constructor replaces both lists with the
    ''' caller's arguments, so they are Nothing when those arguments are omitted, and LoadGrid then
    ''' skips renaming.
    ''' </summary>
    Dim columnNames As New List(Of String)
    Dim columnCaptions As New List(Of String)
    ''' <summary>
    ''' Names of columns that LoadGrid removes from both views. When this is Nothing, the removal
    ''' step is skipped.
    ''' </summary>
    Dim removedColumns As New List(Of String)

    ''' <summary>
    ''' Width spec for GridHelper.ApplyColumnWidths. The default empty string makes Load best-fit
    ''' the columns instead.
    ''' </summary>
    Dim columnWidths As String
    Dim fixedColumns As String

    ''' <summary>
    ''' The constructor replaces this empty DataSet with the caller's instance. LoadGrid looks up
    ''' masterTable and detailTable in it by name, so both names must exist in it.
    ''' </summary>
    Dim gridData As New DataSet
    Dim masterTable As String
    Dim detailTable As String
    ''' <summary>
    ''' Column names that LoadGrid looks up in the master and detail views to hide them. Each must
    ''' be a column of its own table.
    ''' </summary>
    Dim masterKeyColumn As String
    Dim detailKeyColumn As String
    Dim detailCaption As String

    ''' <summary>
    ''' Form width and height go through CShort, so they must fit in a Short (at most 32767).
    ''' Multi-select settings are written both to MainGridView and to the items' Checked state. Load
    ''' reapplies them from the items, so the items' state is what finally counts.
    ''' </summary>
    Public Sub New(ByVal data As DataSet, ByVal masterTableName As String, ByVal detailTableName As String, ByVal masterKey As String, ByVal detailKey As String, ByVal title As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal widths As String = "", Optional ByVal fixedColumnNames As String = "", Optional ByVal showViewMenu As Boolean = True, Optional ByVal showFindPanel As Boolean = True, Optional ByVal showGroupPanel As Boolean = True, Optional ByVal showAutoFilterRow As Boolean = True, Optional ByVal showFilterEditor As Boolean = True, Optional ByVal showMultiSelect As Boolean = True, Optional ByVal showMultiSelectMode As Boolean = True, Optional ByVal allowMultiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True, Optional ByVal showFooter As Boolean = True, Optional ByVal captionColumnNames As List(Of String) = Nothing, Optional ByVal captionTexts As List(Of String) = Nothing, Optional ByVal hiddenColumnNames As List(Of String) = Nothing, Optional ByVal detailViewCaption As String = "")
        InitializeComponent()
        Me.Text = title
        detailCaption = detailViewCaption
        columnWidths = widths
        gridData = data
        masterTable = masterTableName
        detailTable = detailTableName
        masterKeyColumn = masterKey
        detailKeyColumn = detailKey
        fixedColumns = fixedColumnNames
        columnNames = captionColumnNames
        columnCaptions = captionTexts
        removedColumns = hiddenColumnNames
        ' The index from BoolToIndex is cast to BarItemVisibility, so each show flag decides
        ' whether its toolbar item appears.
        Me.ViewMenu.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), DevExpress.XtraBars.BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), DevExpress.XtraBars.BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), DevExpress.XtraBars.BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), DevExpress.XtraBars.BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), DevExpress.XtraBars.BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), DevExpress.XtraBars.BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), DevExpress.XtraBars.BarItemVisibility)
        Me.MainGridView.OptionsSelection.MultiSelect = allowMultiSelect
        Me.MultiSelectItem.Checked = allowMultiSelect
        Me.MultiSelectModeItem.Checked = rowSelect
        ' For example, rowSelect = False gives CellSelect, and MultiSelectModeItem starts
        ' unchecked to match.
        If rowSelect Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
        Me.FooterItem.Checked = showFooter
        ' Runs after all options are set. With the defaults, a size of 1024 by 728 is passed as
        ' Short values.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub

    Private Sub GridViewerForm4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the bounds that RestoreFormBounds in the constructor works with.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Binds the master table, builds a new detail GridView, hides both key columns, and then
    ''' applies captions and removals to both views. Any exception stops the remaining steps and is
    ''' shown in an alert with a 10000 ms timeout.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            Me.DataGrid.DataSource = Me.gridData.Tables(Me.masterTable)
            Dim detailView As New DevExpress.XtraGrid.Views.Grid.GridView(Me.DataGrid)
            ' Clearing first keeps exactly one level node, because Refresh calls LoadGrid again
            ' and would otherwise add another.
            Me.DataGrid.LevelTree.Nodes.Clear()
            Me.DataGrid.LevelTree.Nodes.Add(CallerVerifier.GetString2(-1144054754), detailView)
            detailView.ViewCaption = Me.detailCaption
            Me.MainGridView.Columns.Item(Me.masterKeyColumn).VisibleIndex = -1
            ' Creates the detail columns from the detail table's schema, so the key column can be
            ' found on the next line.
            detailView.PopulateColumns(Me.gridData.Tables(Me.detailTable))
            detailView.Columns.Item(Me.detailKeyColumn).VisibleIndex = -1

            ' The same name and caption lists are applied to both views, so one list can rename
            ' columns from either table.
            If Not Me.columnNames Is Nothing Then
                GridHelper.SetGridColumnCaptions(Me.MainGridView, Me.columnNames, Me.columnCaptions)
            End If
            If Not Me.columnNames Is Nothing Then
                GridHelper.SetGridColumnCaptions(detailView, Me.columnNames, Me.columnCaptions)
            End If

            ' Removal runs after renaming, so a name can appear in both lists.
            If Not Me.removedColumns Is Nothing Then
                GridHelper.RemoveGridColumns(Me.MainGridView, Me.removedColumns)
            End If
            If Not Me.removedColumns Is Nothing Then
                GridHelper.RemoveGridColumns(detailView, Me.removedColumns)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144505385) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridViewerForm4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Try
                ' The combo is filled before its default value is set, so the value is shown among
                ' the items.
                GridHelper.AddDefaultComboItems(CType(Me.SearchEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
                Me.SearchEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

                ' The grid must be bound before the handlers below run and before widths and fixed
                ' columns are applied, because those steps work on the populated columns.
                Call Me.LoadGrid()
                Me.MainGridView.OptionsBehavior.Editable = False       'jadikan read only
                Me.MainGridView.OptionsFind.HighlightFindResults = True 'warna biru kalo yg di cari ada

                ' The handlers only read the items' Checked state, so Nothing arguments are fine.
                ' Calling them makes the grid match the items even when no CheckedChanged event
                ' fired. They also reapply the MultiSelect and MultiSelectMode values from
                ' MultiSelectItem and MultiSelectModeItem, which the constructor sets.
                Call Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
                Call Me.GroupPanelItem_CheckedChanged(Nothing, Nothing)
                Call Me.AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
                Call Me.MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
                Call Me.MultiSelectItem_CheckedChanged(Nothing, Nothing)
                Call Me.FooterItem_CheckedChanged(Nothing, Nothing)

                ' An empty width string gives a best fit. Otherwise the stored spec sizes the
                ' columns.
                If Me.columnWidths.Length = 0 Then
                    Me.MainGridView.BestFitColumns()
                Else
                    GridHelper.ApplyColumnWidths(Me.DataGrid, Me.MainGridView, Me, Me.columnWidths, False, False)
                End If
                ' Runs after widths are set, so fixing columns uses their final sizes.
                GridHelper.FixColumns(Me.DataGrid, Me.MainGridView, Me.fixedColumns)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142659634) + ex.Message.ToString, 10000)
            End Try
        Finally
            ' In Finally so form texts are translated even when loading failed.
            TranslationModule.TranslateForm(Me, Me.ToolbarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' When the item is checked, the find panel is both allowed and always visible. When
        ' unchecked, it is disallowed and hidden, so the user cannot reopen it from the grid.
        If Me.FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
        ' Writes a log entry with code 10, a fixed prefix and the text of the grid's parent
        ' control.
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) & Me.DataGrid.Parent.Text)
    End Sub
    Private Sub ApplySearchItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplySearchItem.ItemClick
        Try
            ' Only runs when MainView is a GridView. The search combo's value is passed as text.
            ' Any exception is swallowed, so a failed click shows nothing.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view IsNot Nothing Then
                GridHelper.ExportGridView(Me.DataGrid, view, CStr(Me.SearchEditItem.EditValue), False, True)
            End If
        Catch
        End Try
    End Sub
    Private Sub MainGridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Writes 1-based numbers into the row indicator, so handle 0 shows "1". Negative handles,
        ' such as group rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    Private Sub RefreshLayoutItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshLayoutItem.ItemClick
        ' Opens the view's customization through GridHelper.
        GridHelper.SetCustomizationVisible(Me.MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns.Item(1) is the second column by index. When the main view has fewer than two
        ' columns, the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' Uses the same helper as ShowAllColumnsItem. The two calls differ only in the first flag.
        GridHelper.SetColumnsVisibility(Me.MainGridView, False, False, False)
    End Sub

    Private Sub ShowAllColumnsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowAllColumnsItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' Switches both the selection mode and the item's caption, which is taken from a
        ' translated string chosen for each mode.
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.MainGridView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it goes away even if reloading throws. Errors
            ' are swallowed here, and LoadGrid already reports its own.
            Call DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Call Me.LoadGrid()
        Catch
        Finally
            Call DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        ' Load does not replay this handler, so the view keeps its initial ColumnAutoWidth until
        ' the item is toggled.
        Me.MainGridView.OptionsView.ColumnAutoWidth = Me.ColumnAutoWidthItem.Checked
    End Sub
    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = Me.FooterItem.Checked
    End Sub
    Private Sub ExpandGroupsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        ' Expands every master row of the main view, which opens the detail level under each row.
        GridHelper.SetAllMasterRowsExpanded(Me.MainGridView, True)
    End Sub
    Private Sub CollapseGroupsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        ' Collapses every master row of the main view, which closes the detail rows opened by
        ' ExpandGroupsItem.
        GridHelper.SetAllMasterRowsExpanded(Me.MainGridView, False)
    End Sub


End Class
