' Shows a DataSet as a three-level master-detail DevExpress grid and lets the user switch grid
' options from bar items. The constructor stores the DataSet, the three table names and the
' caption and column lists, and sets each bar item's visibility and check state. Load then fills
' the grid through LoadData and calls the toggle handlers once, so the grid options match those
' check states. The Reload item rebuilds the grid with the same LoadData, and form bounds are
' restored in the constructor and saved on close.
#Region "USINGS"
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
#End Region

Public NotInheritable Class TableBrowserForm

    ''' <summary>
    ''' These three lists start empty, but the constructor replaces them with heaList, bandNames and
    ''' hiddenColumns, which default to Nothing. That is why LoadData checks each one for Nothing
    ''' before using it.
    ''' </summary>
    Private headerList As List(Of String) = New List(Of String)()
    Private bandList As List(Of String) = New List(Of String)()
    Private engeliSutunlarList As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Only stores arguments and sets up bar items and selection options; no data is bound until
    ''' Load runs LoadData.
    ''' </summary>
    Public Sub New(bandDs As DataSet,
                   bandDisplayMember As String,
                   bandNoDisplayMember As String,
                   bandDetailsDisplayMember As String,
                   id As String,
                         Optional width As Integer = 1024,
                         Optional height As Integer = 728,
                         Optional grdPath As String = "", Optional userName As String = "",
                         Optional viewMenuVisible As Boolean = True,
                         Optional findPanelVisible As Boolean = True,
                         Optional groupPanelVisible As Boolean = True,
                         Optional autoFilterVisible As Boolean = True,
                         Optional filterEditorVisible As Boolean = True,
                         Optional multiSelectVisible As Boolean = True,
                         Optional selectionModeVisible As Boolean = True,
                         Optional multiselect As Boolean = True,
                         Optional rowSelect As Boolean = True,
                         Optional showFooter As Boolean = True,
                         Optional heaList As List(Of String) = Nothing,
                         Optional bandNames As List(Of String) = Nothing,
                         Optional hiddenColumns As List(Of String) = Nothing)
        InitializeComponent()

        Me.Text = id
        grdPtah = grdPath
        mBandDs = bandDs
        mBandDisplayMEmber = bandDisplayMember
        mBandNoDisplayMEmeber = bandNoDisplayMember
        mBandDetailsDisplayMEmeber = bandDetailsDisplayMember
        usrnaame = userName

        ' These are the caller's list objects, not copies made here. LoadData passes headerList
        ' together with bandList, so a caller giving heaList should give matching bandNames.
        headerList = heaList
        bandList = bandNames
        engeliSutunlarList = hiddenColumns
        ' Each flag becomes a bar item visibility through GridHelper.BoolToIndex, so hiding an
        ' item only removes its menu entry. The grid option it controls keeps whatever state Load
        ' applies.
        ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(viewMenuVisible), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(findPanelVisible), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(groupPanelVisible), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(autoFilterVisible), BarItemVisibility)
        ShowFilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(filterEditorVisible), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(multiSelectVisible), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(selectionModeVisible), BarItemVisibility)
        ' Selection is set both on the grid and on the bar item's check state. Load later
        ' re-applies it from the check state through the CheckedChanged handlers, so both must
        ' agree.
        MainGridView.OptionsSelection.MultiSelect = multiselect
        MultiSelectItem.Checked = multiselect
        If rowSelect Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        MultiSelectModeItem.Checked = rowSelect

        FooterItem.Checked = showFooter
        ' CShort requires width and height to fit in a Short, so a value above 32767 raises
        ' OverflowException here.
        FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))
    End Sub


    Private grdPtah As String
    Private usrnaame As String
    ''' <summary>
    ''' The initializer runs before the constructor body, which always overwrites this field with
    ''' bandDs.
    ''' </summary>
    Private mBandDs As DataSet = New DataSet()
    Private mBandDisplayMEmber As String
    Private mBandNoDisplayMEmeber As String
    Private mBandDetailsDisplayMEmeber As String

    Private Sub TableBrowserForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the constructor, so the next instance opens with this
        ' size and position.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Binds the main table, then rebuilds the level tree with a "Messages" level and a nested
    ''' "Details" level. It then applies captions and removes columns on all three views. Any
    ''' exception stops the remaining steps without a message, because the Catch block is empty.
    ''' </summary>
    Private Sub LoadData()

        Try

            ' The main level's rows come from the table named by mBandDisplayMEmber.
            DataGrid.DataSource = mBandDs.Tables(mBandDisplayMEmber)

            Dim view As New GridView(DataGrid)
            ' Clearing first means a second call from the Reload item replaces the levels instead
            ' of adding another "Messages" node.
            DataGrid.LevelTree.Nodes.Clear()
            ' The node name is used as the relation name, so the main table needs a relation named
            ' "Messages" for detail rows to appear under each master row.
            Dim levelNodeS As GridLevelNode = DataGrid.LevelTree.Nodes.Add("Messages", view)
            view.ViewCaption = TranslationModule.Translate("Tanıtım Adı:")
            ' VisibleIndex -1 hides GridRowId but keeps it in the view. If the table has no such
            ' column, Columns returns Nothing and the following steps are skipped through the
            ' Catch.
            MainGridView.Columns("GridRowId").VisibleIndex = -1
            view.PopulateColumns(mBandDs.Tables(mBandNoDisplayMEmeber))
            view.Columns("GridRowId").VisibleIndex = -1

            Dim grid2 As New GridView(DataGrid)
            ' Nested under "Messages", so each "Messages" row expands into rows found through a
            ' relation named "Details".
            levelNodeS.Nodes.Add("Details", grid2)

            grid2.ViewCaption = TranslationModule.Translate("Fiyatlar")
            grid2.PopulateColumns(mBandDs.Tables(mBandDetailsDisplayMEmeber))

            ' Captions are set before any column is removed, so the helper still sees every
            ' populated column.
            If headerList IsNot Nothing Then GridHelper.SetGridColumnCaptions(MainGridView, headerList, bandList)
            If headerList IsNot Nothing Then GridHelper.SetGridColumnCaptions(view, headerList, bandList)
            If headerList IsNot Nothing Then GridHelper.SetGridColumnCaptions(grid2, headerList, bandList)
            If engeliSutunlarList IsNot Nothing Then GridHelper.RemoveGridColumns(MainGridView, engeliSutunlarList)
            If engeliSutunlarList IsNot Nothing Then GridHelper.RemoveGridColumns(view, engeliSutunlarList)
            ' The first populated column of the details level is always dropped, even when
            ' engeliSutunlarList is Nothing.
            grid2.Columns.Remove(grid2.Columns(0))
            If engeliSutunlarList IsNot Nothing Then GridHelper.RemoveGridColumns(grid2, engeliSutunlarList)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TableBrowserForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' The combo's items and its default value are set before LoadData. The SearchItem
            ' export later reads that value.
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("Fiyat")
            LoadData()
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' The handlers ignore sender and e, so calling them with Nothing just pushes each
            ' item's current Checked state into MainGridView.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' This runs after the constructor and applies MultiSelectModeItem.Checked, which the
            ' constructor set from rowSelect. The next line does the same for multiselect with
            ' MultiSelectItem.Checked.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)

            ' An empty grdPtah means no saved layout is given, so columns are sized to their
            ' content instead of loaded widths. If userName was passed as Nothing, this line
            ' throws and the error goes to the alert.
            If grdPtah.Length = 0 Then

                MainGridView.BestFitColumns()

            Else
                GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, grdPtah, False, False)
            End If
            ' Runs on both branches, after the widths are set.
            GridHelper.FixColumns(DataGrid, MainGridView, usrnaame)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading failed, so the captions set above are translated
            ' every time.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets both AllowFindPanel and AlwaysVisible before showing or hiding, so the panel state
    ''' follows the check box rather than the grid's own shortcut.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()

    End Sub
    Private Sub SearchItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SearchItem.ItemClick
        Try
            ' MainView may be a view of another type; the export is skipped then, and any error
            ' during export is dropped by the empty Catch.
            Dim view As GridView = TryCast(Me.DataGrid.MainView, GridView)
            If view Is Nothing Then
                Exit Sub
            End If
            ' The export takes the combo's current text as its third argument, so it changes with
            ' the user's combo choice.
            GridHelper.ExportGridView(DataGrid, view, CStr(ComboEditItem.EditValue), False, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim grid As GridView = CType(sender, GridView)
        ' Only data rows have handles of 0 or more; group and special rows keep their default
        ' text. For example, handle 0 shows "1" and handle 9 shows "10".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ToggleGridOptionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToggleGridOptionItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub ShowFilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFilterEditorItem.ItemClick
        ' Index 1 is the second column; with fewer than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub

    Private Sub CollapseGroupsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ShowColumnsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowColumnsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    ''' <summary>
    ''' Checked means RowSelect. The caption is switched to the other translated text each time, so
    ''' it follows the current mode.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Hücre Seçimi")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Satır Seçimi")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' Rebuilds the levels and columns from the same DataSet; it does not fetch new data.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadData()
        Catch ex As Exception
        Finally
            ' Closing in Finally removes the wait form even when LoadData throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Load does not call this handler, unlike the other toggles, so ColumnAutoWidth keeps the
    ''' grid's initial value until the item is changed.
    ''' </summary>
    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.MainGridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    ''' <summary>
    ''' Acts only on master rows of MainGridView, which open their "Messages" details.
    ''' </summary>
    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetAllMasterRowsExpanded(MainGridView, True)
    End Sub
    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetAllMasterRowsExpanded(MainGridView, False)
    End Sub
End Class
