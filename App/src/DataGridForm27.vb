' Shows the result of a SQL query, or a supplied DataSet, in a read-only DevExpress grid whose
' toolbar toggles the find panel, group panel, auto-filter row, selection modes, footer and column
' auto width. The constructor only records the query, captions and flags and sets toolbar check
' states. Load binds the data, renames and removes columns, then calls most toggle handlers once
' with Nothing arguments so the view matches those check states. Afterwards the same handlers run
' on each CheckedChanged. Refresh re-runs the stored query, and the form saves its bounds when
' closed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm27
    ''' <summary>
    ''' The show flags only change whether each toolbar entry is visible. For example, showFindPanel
    ''' = False hides the toggle, but Load still shows or hides the find panel from
    ''' FindPanelItem.Checked.
    ''' </summary>
    Sub New(sql As String, title As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional layoutKey As String = "", Optional focusColumn As String = "", Optional showViewMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelectRows As Boolean = True, Optional showMultiSelect As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelect As Boolean = True, Optional showFooter As Boolean = True, Optional ByVal captionKeys As List(Of String) = Nothing, Optional ByVal captionValues As List(Of String) = Nothing, Optional ByVal hiddenColumns As List(Of String) = Nothing, Optional dataSource As DataSet = Nothing, Optional ByVal WhereCode As String = "")
        InitializeComponent()
        _sql = sql
        Text = title
        sWhere = WhereCode
        _sIDMG = layoutKey
        ds_ = dataSource
        _sIDCol = focusColumn
        ' With the default Nothing arguments these three fields become Nothing, replacing their
        ' initial empty lists, which is why Load checks them before use.
        asKey = captionKeys
        asKeyItem = captionValues
        asKeyValue = hiddenColumns
        ViewSubItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectRowsItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectRows), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MainGridView.OptionsSelection.MultiSelect = multiSelect
        If rowSelect Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Load reapplies both from these two items, so they are set from the arguments first.
        MultiSelectRowsItem.Checked = multiSelect
        MultiSelectItem.Checked = rowSelect
        FooterItem.Checked = showFooter
        ' CShort throws an OverflowException for a width or height above 32767, so such values
        ' fail here, before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub
    ''' <summary>
    ''' Column captions in asKey are paired by position with the new captions in asKeyItem.
    ''' asKeyValue lists columns to remove.
    ''' </summary>
    Dim asKey As New List(Of String)
    Dim asKeyItem As New List(Of String)
    Dim asKeyValue As New List(Of String)
    Private _sql As String
    Private _sIDMG As String
    Private _sIDCol As String
    Private ds_ As DataSet
    Private sWhere As String = String.Empty
    Private Sub FormClose(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub LoadLoad(sender As Object, e As EventArgs) Handles Me.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("Văn bản")
            ' A supplied DataSet takes priority, and in that case the query is not run during
            ' Load.
            If ds_ Is Nothing Then
                DatabaseHelper.BindGrid(DataGrid, _sql, sWhere)
            Else
                DataGrid.DataSource = ds_
            End If
            If asKey IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(MainGridView, asKey, asKeyItem)
            End If
            If asKeyValue IsNot Nothing Then
                GridHelper.RemoveGridColumns(MainGridView, asKeyValue)
            End If
            ' The view is made read-only after captions and columns are changed, so no option set
            ' by those helpers can leave cells editable.
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' FindPanelItem, GroupPanelItem and AutoFilterItem are not set by the constructor, so
            ' these calls apply whatever check state each item already holds.
            FindClick(Nothing, Nothing)
            showGroupClick(Nothing, Nothing)
            showAutoFilterClick(Nothing, Nothing)
            ' This and the next call apply the MultiSelectItem and MultiSelectRowsItem check
            ' states, which the constructor sets from the rowSelect and multiSelect arguments.
            show_MultiSelect_Click(Nothing, Nothing)
            changeSetting(Nothing, Nothing)
            showFooterClick(Nothing, Nothing)
            ' The default layoutKey of "" takes the BestFitColumns path. Any other key is handed
            ' to ApplyColumnWidths instead.
            If _sIDMG.Length = 0 Then
                MainGridView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, _sIDMG, False, False)
            End If
            ' Runs after the widths are settled, using the focusColumn name passed to the
            ' constructor.
            GridHelper.FixColumns(DataGrid, MainGridView, _sIDCol)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed, so the toolbar is translated even when only the
            ' alert is shown.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    ' FindClick
    Private Sub FindClick(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible is cleared together with AllowFindPanel when hiding, since the grid
        ' otherwise keeps an always-visible find panel on screen.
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
    ' Xử lí sự kiện show group
    Private Sub showGroupClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    ' Xử lí sự kiện show AutoFilter
    Private Sub showAutoFilterClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ' PrintView
    Private Sub showPrintPreviewClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    Private Sub exportGridClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' Export only works on a GridView main view. Any other view type ends the click
            ' silently, and the format comes from the combo filled in Load.
            Dim view = TryCast(DataGrid.MainView, GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(DataGrid, view, CStr(ComboEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub
    ' Đánh số thay cho STT
    Private Sub CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Only data rows have non-negative handles, so group and other special rows keep their
        ' default indicator. For example, handle 4 is drawn as "5".
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub showCustomizationClick(sender As Object, e As ItemClickEventArgs) Handles ApplyOptionsItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub
    ' Tạo 1 Filter cho Col
    Private Sub showFilterEditorClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' 1 thuộc gridcolumn
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub
    ''' <summary>
    ''' This handler and the next differ only in the first flag passed to SetColumnsVisibility.
    ''' </summary>
    Private Sub hideColumnsClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub
    Private Sub showColumnsClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub
    ' thay đổi multiselect
    Private Sub show_MultiSelect_Click(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' Load runs this branch from the rowSelect argument. Afterwards the caption names the
        ' action the next click will take.
        If MultiSelectItem.Checked Then
            MultiSelectItem.Caption = TranslationModule.Translate("Hủy chọn nhiều dòng")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("Thực hiện chọn nhiều")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    ' Setting
    Private Sub changeSetting(sender As Object, e As ItemClickEventArgs) Handles MultiSelectRowsItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectRowsItem.Checked
    End Sub
    ' Tải lại dữ liệu
    Private Sub resets_(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' Finally closes the wait form even when the query throws. BindGrid reports its own
            ' errors, and the grid keeps its old data. The reload uses the connection Load used.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The stored query always runs here, so a form opened with a DataSet has it replaced
            ' by the query result on refresh.
            DatabaseHelper.BindGrid(DataGrid, _sql, sWhere)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Load does not call this handler, so ColumnAutoWidth keeps the grid's initial setting until
    ''' the item is first toggled.
    ''' </summary>
    Private Sub showAutoWidth_Click(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub
    Private Sub showFooterClick(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        ' FooterItem.Checked comes from the showFooter argument, and Load calls this handler once
        ' to apply it.
        MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
End Class
