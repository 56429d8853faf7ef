' Shows the rows returned by a SQL query in a DevExpress grid that Load makes non-editable, with
' bar items that toggle the find panel, group panel, auto-filter row, footer, column auto-width
' and selection behaviour. The constructor stores the query and the column keys, chooses which bar
' items are visible, and restores the saved window bounds. Load checks feature access, binds the
' grid, pushes each toggle's check state into the view, and adds footer summaries and column
' widths. The query is kept for the life of the form, so Reload can run it again while keeping the
' user's find text, filters and focused row. Double-clicking a row opens a detail view keyed by
' its first column, and closing the form saves its bounds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridBrowserForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set once in the constructor and read by both Load and Reload, so every bind runs the same
    ''' query.
    ''' </summary>
    Private SQL As String
    Private controlName As String
    ''' <summary>
    ''' Passed to ApplyColumnWidths in Load, while controlName goes to FixColumns; both default to
    ''' empty strings.
    ''' </summary>
    Private controlType As String

    ''' <summary>
    ''' Each bar flag drives the visibility of one menu item by position rather than by name:
    ''' BarbtnClosetab governs FindPanelItem, barbtnEdittab governs GroupPanelItem, and so on down
    ''' to barbtnglobalsearchtab for MultiSelectModeItem.
    ''' </summary>
    Public Sub New(ByVal TVSQL As String, ByVal TvTitle As String, Optional ByVal FormWidth As Integer = 1024, Optional ByVal FormHeight As Integer = 728, Optional ByVal controlType As String = "", Optional ByVal controlName As String = "", Optional ByVal BarManagger As Boolean = True, Optional ByVal BarbtnClosetab As Boolean = True, Optional ByVal barbtnEdittab As Boolean = True, Optional ByVal barbtnZoomtab As Boolean = True, Optional ByVal barbtnAddtab As Boolean = True, Optional ByVal barbtnDeltab As Boolean = True, Optional ByVal barbtnglobalsearchtab As Boolean = True, Optional ByVal MultiSelect As Boolean = True, Optional ByVal MultiSelectMode As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SQL = TVSQL
        Me.Text = TvTitle
        Me.controlType = controlType
        Me.controlName = controlName
        ' Each Boolean goes through GridHelper.BoolToIndex and is then cast to BarItemVisibility.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(BarManagger), DevExpress.XtraBars.BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(BarbtnClosetab), DevExpress.XtraBars.BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(barbtnEdittab), DevExpress.XtraBars.BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(barbtnZoomtab), DevExpress.XtraBars.BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(barbtnAddtab), DevExpress.XtraBars.BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(barbtnDeltab), DevExpress.XtraBars.BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(barbtnglobalsearchtab), DevExpress.XtraBars.BarItemVisibility)
        GridView.OptionsSelection.MultiSelect = MultiSelect
        ' True picks whole-row selection and False picks cell selection, the same mapping
        ' MultiSelectModeItem_CheckedChanged uses.
        If MultiSelectMode Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        MultiSelectItem.Checked = MultiSelect
        MultiSelectModeItem.Checked = MultiSelectMode
        ' The width and height are narrowed to Int16, so a value above 32767 raises an
        ' OverflowException here and the form is not constructed.
        FormLauncher.RestoreFormBounds(Me, CType(FormWidth, System.Int16), CType(FormHeight, System.Int16))
    End Sub

    Private Sub GridBrowserForm3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the constructor, so the next instance reopens at the
        ' size the user left.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridBrowserForm3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(228, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                ' SplashScreenManager.CloseForm runs first so the wait form cannot sit over the
                ' message box.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(228) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))
            SearchEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
            ' The grid must be bound before the view options, summaries and column widths below,
            ' because those work on the columns that binding creates.
            DataAccess2.BindGridFromCode(Grid, SQL)
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' The handlers are called directly with Nothing arguments to apply the current check
            ' states to the view; they read only their item's Checked value, never sender or e.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' The constructor sets this item's check state from its MultiSelectMode value, so
            ' this call keeps the selection mode given to the constructor.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            ' The constructor sets this item's check state from its MultiSelect value, so this
            ' call keeps the multi-select value the constructor received.
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' Four footer summaries are added, each with an empty second argument and 2 as the
            ' last argument; only the first argument differs.
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144234618), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099913), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099950), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099987), String.Empty, 2)
            ' Widths are applied before FixColumns, and both receive the keys given to the
            ' constructor.
            GridHelper.ApplyColumnWidths(Grid, GridView, Me, controlType, False, False)
            GridHelper.FixColumns(Grid, GridView, controlName)
        Catch ex As Exception
            ' Any failure in the steps above is shown as an alert with a 10000 argument, and the
            ' remaining steps are skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs whether or not loading succeeded, so the bar and form captions are translated
            ' even after an error.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub SearchButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SearchButtonItem.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ' The export takes its extra text from SearchEditItem's current value, which Load
            ' seeds with a translated default; any exception is discarded, so a failed export
            ' gives no message.
            GridHelper.ExportGridView(Grid, view, CStr(SearchEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Negative handles, such as group rows and the auto-filter row, keep their default
        ' indicator. Data row handle 0 is shown as 1, handle 9 as 10.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ColumnChooserItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnChooserItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second one; with fewer than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' CollapseAllItem and ExpandAllItem differ only in the first argument to
        ' SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            ' The checked caption is translated from a literal, while the unchecked one comes from
            ' a looked-up string.
            MultiSelectModeItem.Caption = TranslationModule.Translate("Search on Columns")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it disappears even if rebinding throws;
            ' errors are otherwise swallowed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Find text, filter criteria, filter string and focused row are captured before
            ' rebinding, because the new data and the reloaded layout can replace them.
            Dim findText As String = GridView.FindFilterText
            Dim filterCriteria As CriteriaOperator = GridView.ActiveFilterCriteria
            Dim filterString As String = GridView.ActiveFilterString
            Dim focusedRow As Integer = GridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(Grid, SQL)
            GridHelper.LoadGridLayoutForForm(Me, GridView)
            GridView.FindFilterText = findText
            ' Clearing and then reapplying the find filter makes the view search the new rows
            ' again.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(findText)
            GridView.ActiveFilterCriteria = filterCriteria
            ' Assigned after the criteria, so where the two differ, the string form is the filter
            ' that stays.
            GridView.ActiveFilterString = filterString
            ' Refills the auto-filter row cells so they match the restored filter.
            GridView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by handle, not by record, so if the new data is ordered
            ' differently the focus lands on whichever row now has that handle.
            GridView.FocusedRowHandle = focusedRow
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoColumnWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
        If row Is Nothing Then Return
        ' The first column of the focused row must convert with CInt. A DBNull value throws here,
        ' and 42.5 becomes 42 under banker's rounding.
        FormLauncher.OpenGridDetail(Me, CInt(row(0)), Grid, String.Empty, Nothing, False, GridView, False, False, True)
    End Sub

    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
End Class
