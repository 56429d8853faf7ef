' Shows the rows of a DataSet, a DataTable or a SQL query in a read-only grid and lets the user
' change the grid's view options from bar items. The constructor stores the data source and option
' lists and sets each item's visibility and checked state, and Load then binds the data, applies
' captions and widths, and calls each CheckedChanged handler once so that the view matches those
' items. After that, each handler changes one view option whenever the user toggles its item. The
' form's bounds are restored on construction and saved when it closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataGridForm23
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These New lists are replaced in the constructor by the matching arguments, so they are
    ''' Nothing unless the caller passes lists, and Nothing makes Load skip the caption or column
    ''' step.
    ''' </summary>
    Private List_fields As New List(Of String)
    Private List_fields_width As New List(Of String)
    Private List_groups As New List(Of String)
    Private sql_statement As String
    Private GridControlname As String
    ''' <summary>
    ''' Passed unchanged to GridHelper.FixColumns at the end of Load.
    ''' </summary>
    Private Use_User_Config As String
    ''' <summary>
    ''' When both ds and dt are set, Load binds ds and ignores dt.
    ''' </summary>
    Private ds As DataSet
    Private dt As DataTable

    Public Sub New(sql_page As String, form_text As String, Optional autoSize_width As Integer = 1024, Optional autoSize_heigth As Integer = 728, Optional Layout_name As String = "", Optional Usecofiguser As String = "", Optional _printmenu As Boolean = True, Optional _find As Boolean = True,
                   Optional _grouppanel As Boolean = True, Optional _filterrow As Boolean = True,
                   Optional _filtermenueditor As Boolean = True, Optional _rowmultiselect As Boolean = True,
                   Optional _multiselectmode As Boolean = True, Optional _multiselect As Boolean = True, Optional _oneclickedit As Boolean = True, Optional _footer As Boolean = True, Optional list_field As List(Of String) = Nothing, Optional List_fields_width As List(Of String) = Nothing, Optional List_groups As List(Of String) = Nothing, Optional ds As DataSet = Nothing, Optional dt As DataTable = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        sql_statement = sql_page
        Me.Text = form_text
        GridControlname = Layout_name
        Me.ds = ds
        Me.dt = dt
        Use_User_Config = Usecofiguser
        Me.List_fields = list_field
        Me.List_fields_width = List_fields_width
        Me.List_groups = List_groups
        ' Each item's visibility comes from its Boolean argument through GridHelper.BoolToIndex;
        ' this only hides or shows the menu item and does not set the matching view option.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(_printmenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(_find), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(_grouppanel), BarItemVisibility)
        FilterRowItem.Visibility = CType(GridHelper.BoolToIndex(_filterrow), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(_filtermenueditor), BarItemVisibility)
        MultiSelectToggleItem.Visibility = CType(GridHelper.BoolToIndex(_rowmultiselect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(_multiselectmode), BarItemVisibility)

        ' Load later calls MultiSelectModeItem_CheckedChanged and
        ' MultiSelectToggleItem_CheckedChanged, which set these two options again from the check
        ' items' Checked values, so the items are set from the arguments first.
        MultiSelectToggleItem.Checked = _multiselect
        ' A True _oneclickedit checks the mode item, which Load turns into RowSelect; False gives
        ' CellSelect.
        MultiSelectModeItem.Checked = _oneclickedit
        GridView.OptionsSelection.MultiSelect = _multiselect
        If _oneclickedit = True Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        FooterItem.Checked = _footer
        ' CShort needs both sizes within -32768 to 32767; a larger argument such as 40000 raises
        ' an overflow error here, before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(autoSize_width), CShort(autoSize_heigth))
    End Sub

    Private Sub form_patch_det_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub form_patch_det_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("Default")
            ' Binding priority is ds, then dt, and only when both are Nothing is the SQL text run.
            If Me.ds IsNot Nothing Then
                Me.DataGrid.DataSource = ds
            Else
                If Me.dt IsNot Nothing Then
                    Me.DataGrid.DataSource = dt
                Else
                    DataAccess2.BindGridFromCode(DataGrid, sql_statement)
                End If
            End If
            ' Captions and widths are set from parallel lists; List_fields_width can still be
            ' Nothing here when only the caption list was passed.
            If List_fields IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(GridView, List_fields, List_fields_width)
            End If
            ' Despite its name, List_groups lists the columns that are removed from the view.
            If List_groups IsNot Nothing Then
                GridHelper.RemoveGridColumns(GridView, List_groups)
            End If
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            ' CheckedChanged fires only when Checked changes, so each handler is called directly
            ' once with Nothing arguments to apply the current checked state; the handlers read
            ' only their item's Checked value, so the Nothing arguments are not used.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            FilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectToggleItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)
            ' With no layout name the columns are best-fitted to their content; otherwise the
            ' widths saved under that name are applied.
            If GridControlname.Length = 0 Then
                GridView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(DataGrid, GridView, Me, GridControlname, False, False)
            End If
            GridHelper.FixColumns(DataGrid, GridView, Use_User_Config)
        Catch ex As Exception
            ' Any failure in loading or layout is shown as an alert for 10000 ms and leaves the
            ' form open with whatever was bound so far.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after a failure, so the captions of the form and the bar items are always
            ' translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible is set together with AllowFindPanel so that the panel stays visible while
        ' the item is checked and stays closed when it is unchecked.
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub FilterRowItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = FilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
        ' The log text uses the caption of the grid's parent control.
        MainMenuHelper.WriteLog(10, "geöffneten Form" + Me.DataGrid.Parent.Text)
    End Sub

    Private Sub BarButtonItem_grouping_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem_grouping.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ' Exports using the combo's current text, which Load sets to the translated "Default";
            ' any error is ignored without a message.
            GridHelper.ExportGridView(Me.DataGrid, view, CStr(ComboEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, _
        ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) _
        Handles GridView.CustomDrawRowIndicator
        ' Only data rows (handle 0 and above) are numbered, starting at 1, so handle 4 shows "5";
        ' rows with negative handles keep their default indicator.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    Private Sub ExportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the editor on the second column, or on none when the view has fewer than two
        ' columns.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' Checked gives RowSelect with the "multiselectmode" caption; unchecked gives CellSelect with
    ''' "cellselectmode".
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("multiselectmode")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("cellselectmode")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectToggleItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    ''' <summary>
    ''' Always queries sql_statement again, even when the form was opened with ds or dt.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form is shown before the query, and Finally closes it whether or not
            ' binding succeeds; errors are not reported.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, sql_statement)
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub CopyCellMenuItem_Click(sender As Object, e As EventArgs) Handles CopyCellMenuItem.Click
        Try
            ' Copies the "Nr" value of the focused row, whichever cell is focused; a null or empty
            ' value leaves the clipboard unchanged.
            Dim value As String = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns.Item("Nr")))
            If Not String.IsNullOrEmpty(value) Then
                Clipboard.SetText(value)
            End If
        Catch ex As Exception
            ' Any open splash form is closed first so that it does not cover the alert.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert("Error when copy value" + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
