' Shows tabular data in a DevExpress grid form whose toolbar, find panel, filter row, footer and
' selection behaviour are set by constructor flags. The constructor only stores the data sources
' and options and sets the bar items' visibility and checked state. The Load handler then binds
' data, relabels or removes columns, and calls the CheckedChanged handlers directly so the view
' matches the bar items' initial states. Bar item handlers keep working on the same MainView
' afterwards. Form bounds are restored in the constructor and saved on close through FormLauncher.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridViewerForm3

    ''' <summary>
    ''' These initial empty lists are replaced in the constructor by the optional arguments, so an
    ''' omitted argument leaves the field Nothing, and Load checks for that.
    ''' </summary>
    Private _helpText As List(Of String) = New List(Of String)
    Private _helpTextAlign As List(Of String) = New List(Of String)
    Private _helpTextAlignField As List(Of String) = New List(Of String)
    Private _dataSource As String
    Private _storedLayouts As String
    Private _filterInfo As String
    Private _ds As DataSet
    Private _dt As DataTable
    ''' <summary>
    ''' One shared date editor with a dd/MM/yyyy mask, attached to both date columns in
    ''' AddTimeToColumn.
    ''' </summary>
    Private _riDate As RepositoryItemDateEdit =
            New RepositoryItemDateEdit With {.EditMask = "dd/MM/yyyy", .VistaEditTime = DevExpress.Utils.DefaultBoolean.True, .VistaDisplayMode = DevExpress.Utils.DefaultBoolean.True}
    Private _ri As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit

    Public Sub New(ByVal dataSource As String, _
                   ByVal caption As String _
                   , Optional ByVal width As Integer = 1024 _
                   , Optional ByVal height As Integer = 728 _
                   , Optional ByVal storedLayouts As String = "" _
                   , Optional ByVal filterInfo As String = "" _
                   , Optional ByVal isMenuVisible As Boolean = True _
                   , Optional ByVal isToolbar As Boolean = True _
                   , Optional ByVal isStatusBar As Boolean = True _
                   , Optional ByVal isPrear As Boolean = True _
                   , Optional ByVal isAddNew As Boolean = True _
                   , Optional ByVal isFocusRow As Boolean = True _
                   , Optional ByVal isFilterRow As Boolean = True _
                   , Optional ByVal isGroupVisible As Boolean = True _
                   , Optional ByVal isMultiSelection As Boolean = True _
                   , Optional ByVal isFullReadOnly As Boolean = True _
                   , Optional ByVal helpText As List(Of String) = Nothing _
                   , Optional ByVal helpTextAlign As List(Of String) = Nothing _
                   , Optional ByVal helpTextAlignField As List(Of String) = Nothing _
                   , Optional ByVal ds As DataSet = Nothing _
                   , Optional ByVal dt As DataTable = Nothing
            )

        InitializeComponent()
        ' Only stores values here; nothing is bound until Load, so the order in which the caller
        ' sets sources does not matter.
        _dataSource = dataSource
        Text = caption
        _storedLayouts = storedLayouts
        _ds = ds
        _dt = dt
        _filterInfo = filterInfo
        _helpText = helpText
        _helpTextAlign = helpTextAlign
        _helpTextAlignField = helpTextAlignField

        ' Each flag goes through GridHelper.BoolToIndex and is cast to BarItemVisibility. The flag
        ' names do not match the items they control: for example, isToolbar drives FindPanelItem
        ' and isAddNew drives FilterEditorItem.
        ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(isMenuVisible), DevExpress.XtraBars.BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(isToolbar), DevExpress.XtraBars.BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(isStatusBar), DevExpress.XtraBars.BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(isPrear), DevExpress.XtraBars.BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(isAddNew), DevExpress.XtraBars.BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(isFocusRow), DevExpress.XtraBars.BarItemVisibility)
        SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(isFilterRow), DevExpress.XtraBars.BarItemVisibility)
        ' Load later calls MultiSelectItem_CheckedChanged, which reassigns MultiSelect from
        ' MultiSelectItem.Checked, so this value lasts only until then.
        MainView.OptionsSelection.MultiSelect = isGroupVisible

        ' In the same way, SelectionModeItem_CheckedChanged in Load reassigns MultiSelectMode from
        ' SelectionModeItem.Checked.
        If isMultiSelection Then
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' Setting Checked here lets FooterItem_CheckedChanged, called from Load, turn the footer
        ' on or off.
        FooterItem.Checked = isFullReadOnly
        ' CShort throws an OverflowException for a width or height above 32767.
        FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))
    End Sub

    Private Sub GridViewerForm3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub AddComboLayout()

        Try
            _ri.Tag = "layoutCbo"
            ' The Tag string is passed as a name to the binding helper, which fills the lookup
            ' from the ct_layouts source using its layout_caption field.
            GridHelper.BindRepositoryLookUpFromFile(_ri, CStr(_ri.Tag), "ct_layouts", "layout_caption", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_ri)
            ' Throws if the bound data has no layout_caption column, and the catch below reports
            ' it with the method name as a prefix.
            MainView.Columns("layout_caption").ColumnEdit = _ri
        Catch ex As Exception

            GridHelper.ShowTimedAlert("AddComboLayout - " & ex.Message.ToString, 10000)

        End Try


    End Sub

    Private Sub AddTimeToColumn()
        Try
            ' The mask also formats the displayed value, so dates read dd/MM/yyyy even when not in
            ' edit mode.
            _riDate.Mask.UseMaskAsDisplayFormat = True
            DataGrid.RepositoryItems.Add(_riDate)

            ' Every column named in this block must exist in the bound data. The first missing one
            ' throws and leaves the remaining captions unchanged.
            MainView.Columns("created_date").ColumnEdit = _riDate
            MainView.Columns("modified_date").ColumnEdit = _riDate

            MainView.Columns("layout_caption").Caption = "Options"
            MainView.Columns("created_date").Caption = "Created Date"
            MainView.Columns("id_layout").Caption = "Layout"
            MainView.Columns("system_name").Caption = "Table Name"
            MainView.Columns("table_layout").Caption = "Select Query"
            MainView.Columns("grid_height").Caption = "Grid Height"
            MainView.Columns("form_height").Caption = "Form Height"
            MainView.Columns("group_by").Caption = "Group By"
            MainView.Columns("having").Caption = "Having Condition"
            MainView.Columns("order_by").Caption = "Order by"
            MainView.Columns("where_filter").Caption = "Filter"
            MainView.Columns("grid_filter").Caption = "Grid Filter"
            MainView.Columns("link_query").Caption = "Extra Query"
            MainView.Columns("query_criteria").Caption = "Criteria"
            MainView.Columns("quadetro_query").Caption = "Quadetro"
            MainView.Columns("order_desc").Caption = "Order ASC/DESC"
            MainView.Columns("order_colname").Caption = "Order By Column Name"
            MainView.Columns("created_id_user").Caption = "Created By"
            MainView.Columns("modified_date").Caption = "Modified Date"
            MainView.Columns("modified_id_user").Caption = "Modified By"
            MainView.Columns("form_width").Caption = "Form Width"
            MainView.Columns("grid_width").Caption = "Grid Width"
            MainView.Columns("is_default").Caption = "Default"
            MainView.Columns("notes").Caption = "Notes"
        Catch ex As Exception

            GridHelper.ShowTimedAlert("AddTimeToColumn - " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub GridViewerForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("ExportFormat")

            ' Source precedence is DataSet first, then DataTable, and only when both are Nothing a
            ' bind from the _dataSource string.
            If _ds Is Nothing Then
                If _dt Is Nothing Then
                    DataAccess2.BindGridFromCode(DataGrid, _dataSource)
                Else
                    DataGrid.DataSource = _dt
                End If

            Else
                DataGrid.DataSource = _ds
            End If

            ' Captions and alignments come from two parallel lists, but only the presence of the
            ' caption list is checked here.
            If _helpText IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(MainView, _helpText, _helpTextAlign)
            End If

            ' The columns listed in _helpTextAlignField are removed from the view.
            If _helpTextAlignField IsNot Nothing Then
                GridHelper.RemoveGridColumns(MainView, _helpTextAlignField)
            End If

            'do not work without this
            MainView.OptionsBehavior.Editable = False
            MainView.OptionsFind.HighlightFindResults = True

            ' Each handler is called with Nothing arguments and reads only its own bar item's
            ' Checked state, so these calls copy the constructor's settings onto the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SelectionModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)

            ' With the default empty layout string, columns are best-fitted to their content.
            ' Otherwise the stored widths are applied.
            If _storedLayouts.Length = 0 Then
                MainView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(DataGrid, MainView, Me, _storedLayouts, False, False)
            End If

            GridHelper.FixColumns(DataGrid, MainView, _filterInfo)

            ' Both calls expect the layout table's column names. Each catches its own errors, so a
            ' grid with other columns still loads and only an alert is shown.
            AddComboLayout()
            AddTimeToColumn()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after a failure, so bar captions are always translated.
            TranslationModule.TranslateForm(Me, Manager, Nothing)
        End Try

    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is both allowed and pinned when checked, and disallowed and hidden when
        ' unchecked.
        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        MainView.ShowPrintPreview()
        ' Logs after the preview is shown, using the caption of the grid's parent control.
        MainMenuHelper.WriteLog(10, "Print table data into " & DataGrid.Parent.Text)
    End Sub
    Private Sub ApplyFilterItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            Dim view As GridView = TryCast(DataGrid.MainView, GridView)
            If view Is Nothing Then Return
            ' The export format is whatever text is in ComboEditItem, which Load sets to the
            ' translated "ExportFormat" entry. Any exception during export is discarded.
            GridHelper.ExportGridView(DataGrid, view, CStr(ComboEditItem.EditValue), False, True)
        Catch

        End Try
    End Sub
    Private Sub MainView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainView.CustomDrawRowIndicator
        ' Row handles are zero-based, so handle 0 shows "1". Negative handles, which DevExpress
        ' uses for group rows and special rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub CustomizeItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CustomizeItem.ItemClick
        GridHelper.SetCustomizationVisible(MainView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub
    Private Sub ClearSelectionItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearSelectionItem.ItemClick
        ' ClearSelectionItem and SelectAllItem differ only in the first flag passed to
        ' SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(MainView, False, False, False)
    End Sub
    Private Sub SelectAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, True, False, False)
    End Sub

    Private Sub SelectionModeItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged
        ' Besides the selection mode, the item's caption changes to the translated "ExpandAll" or
        ' "CollapseAll" text to match the state.
        If SelectionModeItem.Checked Then
            SelectionModeItem.Caption = TranslationModule.Translate("ExpandAll")
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            SelectionModeItem.Caption = TranslationModule.Translate("CollapseAll")
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect

        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Always rebinds from the _dataSource string, even if the form was first shown with a
            ' DataSet or DataTable. Errors are discarded, and the Finally block still closes the
            ' wait form.
            DataAccess2.BindGridFromCode(DataGrid, _dataSource)
        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        ' This item is not synced in Load, so the view keeps its designer setting until the item
        ' is toggled.
        MainView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked

    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        MainView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

End Class
