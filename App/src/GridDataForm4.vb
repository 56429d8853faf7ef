' Shows the rows returned by the query text given to the constructor in a read-only grid. Bar
' items switch the find panel, group panel, auto-filter row, selection mode and column auto-width
' on and off. The constructor sets which items are visible and their first checked states. Load
' binds the data and then calls the item handlers directly so the view matches those states; the
' same handlers run later when an item is toggled. Window bounds are restored on creation and
' saved on close, and Reload rebinds from the same query.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridDataForm4
    Dim FilterProp As String
    Dim _filterValue As String
    Dim _text As String
    ''' <summary>
    ''' Each of the first seven flags sets the visibility of the bar item on its own line, so the
    ''' mapping goes by position, not by name: fMultiSelect governs ViewMenu and fRowColumn governs
    ''' MultiSelectToggle. Each flag passes through GridHelper.BoolToIndex and is cast to
    ''' BarItemVisibility.
    ''' </summary>
    Sub New(Query As String, tx As String, Optional W As Integer = 1024, Optional H As Integer = 728, _
            Optional Filter As String = "", Optional FilterValue As String = "", _
            Optional fMultiSelect As Boolean = True, Optional fFilter As Boolean = True, Optional fViewColumn As Boolean = True, _
            Optional fFilterInLine As Boolean = True, Optional fAddColumn As Boolean = True, _
            Optional fRowColumn As Boolean = True, Optional fGroupColumn As Boolean = True, _
            Optional fGroupBy As Boolean = True, Optional fSelectionMode As Boolean = True)
        InitializeComponent()
        ' FilterProp holds the query text. It is bound again on every Reload.
        FilterProp = Query
        Me.Text = tx
        ' The parameter named Filter ends up in _filterValue, which goes to ApplyColumnWidths.
        ' FilterValue ends up in _text, which goes to FixColumns.
        _filterValue = Filter
        _text = FilterValue
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(fMultiSelect), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(fFilter), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(fViewColumn), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(fFilterInLine), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(fAddColumn), BarItemVisibility)
        MultiSelectToggle.Visibility = CType(GridHelper.BoolToIndex(fRowColumn), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(fGroupColumn), BarItemVisibility)
        ' Load later applies MultiSelectToggle.Checked and MultiSelectItem.Checked to the view, so
        ' the two items take these settings too.
        DataView.OptionsSelection.MultiSelect = fGroupBy
        If fSelectionMode Then
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else : DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        MultiSelectToggle.Checked = fGroupBy
        MultiSelectItem.Checked = fSelectionMode
        ' W and H are narrowed with CShort, so a value above 32767 raises an OverflowException
        ' here. The defaults are 1024 by 728.
        FormLauncher.RestoreFormBounds(Me, CShort(W), CShort(H))
    End Sub
    Private Sub Close_Form(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saves the bounds that RestoreFormBounds reads when the next instance is constructed.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub Lookup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ValueEditItem.Edit, RepositoryItemComboBox))
            ValueEditItem.EditValue = TranslationModule.Translate("Ctrl + F to Search")
            ' The grid is bound before the view options, column widths and column fixes are
            ' applied, so those steps act on columns that already exist.
            DataAccess2.BindGridFromCode(DataGrid, FilterProp)
            DataView.OptionsBehavior.Editable = False
            DataView.OptionsFind.HighlightFindResults = True
            ' These handlers use only the items' Checked values and ignore sender and e, so
            ' calling them with Nothing applies the constructor's settings.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            biShowGroupPanel_Click(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            biMultiSelect_Click(Nothing, Nothing)
            biMultiview_Click(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(DataGrid, DataView, Me, _filterValue, False, False)
            GridHelper.FixColumns(DataGrid, DataView, _text)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when binding failed.
            TranslationModule.TranslateForm(Me, Manager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are changed together with the show or hide call so the
        ' panel stays in step with the item.
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub biShowGroupPanel_Click(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        DataView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub bbiPrintPreview_Click(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub


    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGrid.DoubleClick
        ' GetDataRow gives Nothing for a handle with no data row behind it, such as a group row,
        ' and the method then returns without doing anything.
        Dim pr As DataRow = DataView.GetDataRow(DataView.FocusedRowHandle)
        If pr Is Nothing Then
            Exit Sub
        End If
        ' The first column of the focused row must convert with CInt. A DBNull or non-numeric
        ' value raises an exception here.
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(pr(0)), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
    End Sub

    Private Sub biExport_Click(sender As Object, e As ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            ' MainView must be a GridView for the export. Any other view type exits quietly.
            Dim gridView As GridView = TryCast(DataGrid.MainView, GridView)
            If gridView Is Nothing Then
                Exit Sub
            End If
            ' Exceptions from the export are swallowed, so a failed export shows no message.
            GridHelper.ExportGridView(DataGrid, gridView, CStr(ValueEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim gridView As GridView = CType(sender, GridView)
        ' Negative handles belong to group and special rows and keep their default indicator. Data
        ' rows show a 1-based number, so handle 0 shows "1".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub SettingsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SettingsItem.ItemClick
        GridHelper.SetCustomizationVisible(DataView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns.Item(1) is the second column; with fewer than two the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(DataView)
    End Sub

    Private Sub biHideColumns_Click(sender As Object, e As ItemClickEventArgs) Handles DeselectAllItem.ItemClick
        ' Passes False as the first argument, where SelectAllItem passes True. The other two flags
        ' are False in both.
        GridHelper.SetColumnsVisibility(DataView, False, False, False)
    End Sub

    Private Sub biMukaAsli_Click(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(DataView, True, False, False)
    End Sub

    Private Sub biMultiSelect_Click(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' The caption is translated on every toggle, so it follows the current language, and the
        ' selection mode changes with it.
        If MultiSelectItem.Checked = True Then
            MultiSelectItem.Caption = TranslationModule.Translate("MultiSelect")
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("Single Row")
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub biMultiview_Click(sender As Object, e As ItemClickEventArgs) Handles MultiSelectToggle.CheckedChanged
        DataView.OptionsSelection.MultiSelect = MultiSelectToggle.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form opens before the rebind and is closed in Finally, so it closes even
            ' when binding fails. The failure itself is swallowed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, FilterProp)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub biAutobest_Click(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        ' Toggling this item switches column auto-width directly; it is not one of the handlers
        ' that Load calls at startup.
        DataView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub
End Class
