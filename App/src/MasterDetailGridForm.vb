' Shows three related tables of one DataSet as a master grid with two nested detail levels, and
' lets the user switch grid options from bar items. The constructor only stores the data, table
' names and column lists and sets the bar items' visibility and checked states. The grid itself is
' built in LoadData, which runs on Load and again on each refresh. Load then calls each
' CheckedChanged handler directly so the grid matches those checked states, and applies column
' widths, fixed columns and translation. Window bounds are restored at construction and saved when
' the form closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class MasterDetailGridForm
    ''' <summary>
    ''' Caption fields and texts are handed to GridHelper together for every level; the constructor
    ''' overwrites these initial empty lists, so they are Nothing when the optional arguments are
    ''' omitted, and LoadData then skips captions or removals.
    ''' </summary>
    Private gridCaptionFields As New List(Of String)
    Private gridCaptionTexts As New List(Of String)
    Private gridRemovedColumns As New List(Of String)
    ''' <summary>
    ''' An empty name makes Load best-fit the master columns instead of applying stored widths.
    ''' </summary>
    Private gridLayoutName As String
    Private gridFixedColumns As String
    ''' <summary>
    ''' LoadData reads tables from this DataSet by name each time it runs, so a refresh shows
    ''' whatever the tables hold at that moment.
    ''' </summary>
    Private gridData As New DataSet
    Private masterTableName As String
    Private detailTableName As String
    Private subDetailTableName As String

    Public Sub New(sourceData As DataSet, masterTable As String, detailTable As String, subDetailTable As String, caption As String, Optional formWidth As Integer = 1024, Optional formHeight As Integer = 728, Optional layoutName As String = "", Optional fixedColumns As String = "", Optional showViewMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True, Optional showMultiSelectMode As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelectMode As Boolean = True, Optional showFooter As Boolean = True, Optional captionFields As List(Of String) = Nothing, Optional captionTexts As List(Of String) = Nothing, Optional removedColumns As List(Of String) = Nothing)
        InitializeComponent()
        Me.Text = caption
        gridLayoutName = layoutName
        gridData = sourceData
        masterTableName = masterTable
        detailTableName = detailTable
        subDetailTableName = subDetailTable
        gridFixedColumns = fixedColumns
        gridCaptionFields = captionFields
        gridCaptionTexts = captionTexts
        gridRemovedColumns = removedColumns
        ' Each flag goes through GridHelper.BoolToIndex and is cast to BarItemVisibility, so the
        ' bar item is shown or hidden at construction; the user cannot change this later.
        ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        ' The selection options are set here and mirrored in the checked states; Load later
        ' reapplies them through the handlers, so the checked states decide the result.
        MainGridView.OptionsSelection.MultiSelect = multiSelect
        MultiSelectItem.Checked = multiSelect
        MultiSelectModeItem.Checked = rowSelectMode
        If rowSelectMode Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        FooterItem.Checked = showFooter
        ' CShort accepts only -32768 to 32767, so larger width or height arguments throw
        ' OverflowException here.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub

    Private Sub MasterDetailGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Walks the level tree depth first, so a sub-detail view is removed and disposed before its
    ''' parent. For master, detail and sub-detail, the recursion reaches the sub-detail node first,
    ''' clears its empty child list, then returns and clears the detail's list. Each collection is
    ''' cleared only after its loop because removing nodes inside For Each would invalidate the
    ''' enumeration.
    ''' </summary>
    Private Sub ClearDetailLevels(nodes As GridLevelNodeCollection)
        For Each node As GridLevelNode In nodes
            ClearDetailLevels(node.Nodes)
            GridControl.ViewCollection.Remove(node.LevelTemplate)
            node.LevelTemplate.Dispose()
        Next
        nodes.Clear()
    End Sub

    ''' <summary>
    ''' Builds master, detail and sub-detail views from scratch. Earlier level views are disposed
    ''' first so repeated refreshes do not pile up views in the grid's ViewCollection.
    ''' </summary>
    Private Sub LoadData()
        Try
            ClearDetailLevels(GridControl.LevelTree.Nodes)
            GridControl.DataSource = gridData.Tables(masterTableName)
            Dim detailView As New GridView(GridControl)
            GridControl.LevelTree.Nodes.Clear()
            ' The level name passed to Nodes.Add is the relation name the grid matches to pick
            ' this view for child rows, so it must name a relation in the DataSet.
            Dim detailNode As GridLevelNode = GridControl.LevelTree.Nodes.Add(CallerVerifier.GetString2(-1142660083), detailView)
            detailView.ViewCaption = CallerVerifier.GetString2(-1144328448)
            ' Columns are created from the table schema now, before any row is expanded, so
            ' captions and removals below have columns to act on.
            detailView.PopulateColumns(gridData.Tables(detailTableName))
            Dim subDetailView As New GridView(GridControl)
            detailNode.Nodes.Add(CallerVerifier.GetString2(-1142660067), subDetailView)
            subDetailView.ViewCaption = CallerVerifier.GetString2(-1142660020)
            subDetailView.PopulateColumns(gridData.Tables(subDetailTableName))

            ' Captions are set before removals on each view, so a field in both lists is captioned
            ' and then removed.
            If gridCaptionFields IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(Me.MainGridView, gridCaptionFields, gridCaptionTexts)
            End If
            If gridCaptionFields IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(detailView, gridCaptionFields, gridCaptionTexts)
            End If

            If gridCaptionFields IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(subDetailView, gridCaptionFields, gridCaptionTexts)
            End If

            If gridRemovedColumns IsNot Nothing Then
                GridHelper.RemoveGridColumns(Me.MainGridView, gridRemovedColumns)
            End If

            If gridRemovedColumns IsNot Nothing Then
                GridHelper.RemoveGridColumns(detailView, gridRemovedColumns)
            End If

            ' The sub-detail view always loses its first populated column, in addition to any
            ' column named in the removal list.
            subDetailView.Columns.Remove(subDetailView.Columns(0))

            If gridRemovedColumns IsNot Nothing Then
                GridHelper.RemoveGridColumns(subDetailView, gridRemovedColumns)
            End If
        Catch ex As Exception
            ' Any failure while building levels is reported in a timed alert, and the form stays
            ' open with whatever levels were built.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MasterDetailGridForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Try
                GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))
                ' The search box starts with a translated default entry after the combo list is
                ' filled.
                SearchEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
                LoadData()

                Me.MainGridView.OptionsBehavior.Editable = False
                Me.MainGridView.OptionsFind.HighlightFindResults = True

                ' The handlers ignore sender and e, so passing Nothing just copies each bar item's
                ' checked state onto the master view.
                FindPanelItem_CheckedChanged(Nothing, Nothing)
                GroupPanelItem_CheckedChanged(Nothing, Nothing)
                AutoFilterItem_CheckedChanged(Nothing, Nothing)
                MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
                MultiSelectItem_CheckedChanged(Nothing, Nothing)
                FooterItem_CheckedChanged(Nothing, Nothing)

                ' Stored widths are used only when a layout name was given; otherwise columns are
                ' sized to their content.
                If gridLayoutName.Length = 0 Then
                    Me.MainGridView.BestFitColumns()
                Else
                    GridHelper.ApplyColumnWidths(GridControl, MainGridView, Me, gridLayoutName, False, False)
                End If

                GridHelper.FixColumns(GridControl, MainGridView, gridFixedColumns)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible keeps the find panel open rather than letting the user close it, and
        ' unchecking turns both options off before hiding it.
        If Me.FindPanelItem.Checked = True Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
    End Sub

    Private Sub SearchButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SearchButtonItem.ItemClick
        Try
            ' Export runs only when the main view is a GridView; the search box value is passed as
            ' text, and failures are silently ignored.
            Dim view As GridView = TryCast(Me.GridControl.MainView, GridView)
            If view Is Nothing Then Exit Sub
            GridHelper.ExportGridView(Me.GridControl, view, CStr(Me.SearchEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Data rows get 1-based numbers (handle 0 shows "1"); negative handles, such as group
        ' rows, keep their default indicator text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ApplyToggleItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyToggleItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the editor on the second column, or on none when the master view has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The caption shows the translated name of the current mode, so it changes each time the
        ' item is toggled.
        If Me.MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.MainGridView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally so it cannot stay on screen if loading throws;
            ' LoadData reports its own errors.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadData()
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoColumnWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        Me.MainGridView.OptionsView.ColumnAutoWidth = Me.AutoColumnWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub ShowHeadersItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowHeadersItem.ItemClick
        ' Passes True so GridHelper expands master rows, while the Hide handler below passes
        ' False.
        GridHelper.SetAllMasterRowsExpanded(Me.MainGridView, True)
    End Sub

    Private Sub HideHeadersItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HideHeadersItem.ItemClick
        GridHelper.SetAllMasterRowsExpanded(Me.MainGridView, False)
    End Sub
End Class
