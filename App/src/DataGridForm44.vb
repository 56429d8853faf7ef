' A read-only DevExpress grid window that shows the result of an SQL query, or a DataSet passed
' in, with ribbon check items that switch grid features on and off. The constructor only stores
' the settings and sets the check items. Load then binds the data, adjusts the columns and pushes
' each check item's state into MainGridView by calling its CheckedChanged handler directly. After
' that, the same handlers react to user clicks. Double-clicking a row, or using either context
' menu item, opens a further form keyed by a value read from the focused row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataGridForm44
    Dim _sdoSQLQuery As String
    Dim _sdoDataSource As DataSet
    Dim _mvarMikrotime As String
    ''' <summary>
    ''' These initial empty lists are always replaced in the constructor, whose matching parameters
    ''' default to Nothing. That is why Load checks them for Nothing instead of for emptiness.
    ''' </summary>
    Dim _sdoFiltr As List(Of String) = New List(Of String)
    Dim _sdoPolIsNotNull As List(Of String) = New List(Of String)
    Dim _PolIsNotNullWhere As List(Of String) = New List(Of String)

    Dim _param1 As String


#Region "Inicializace"
    ''' <summary>
    ''' Each show* flag goes through GridHelper.BoolToIndex and is cast to BarItemVisibility, so a
    ''' flag only hides or shows its bar item. The flag does not turn the feature itself on or off.
    ''' </summary>
    Public Sub New(ByVal sdoSQLQuery As String, ByVal sdoTitulek As String, Optional ByVal intWidth As Integer = 1024, Optional ByVal intHeight As Integer = 728, Optional ByVal sdoMikrotime As String = "", Optional ByVal param1 As String = "", Optional ByVal showVisibilityMenu As Boolean = True, Optional ByVal showFindDetail As Boolean = True, Optional ByVal showGroupRow As Boolean = True, Optional ByVal showFindRow As Boolean = True, Optional ByVal showChangeSignFiltr As Boolean = True, Optional ByVal showRestoreLayout As Boolean = True, Optional ByVal showMultiSelect As Boolean = True, Optional ByVal showSelectMultiSelect As Boolean = True, Optional ByVal showAutoWidth As Boolean = True, Optional ByVal showFooter As Boolean = True, Optional ByVal sdoFiltr As List(Of String) = Nothing, Optional ByVal sdoPolIsNotNull As List(Of String) = Nothing, Optional ByVal PolIsNotNullWhere As List(Of String) = Nothing, Optional ByVal sdoDataSource As DataSet = Nothing)
        InitializeComponent()

        Me._sdoSQLQuery = sdoSQLQuery
        Me.Text = sdoTitulek
        Me._mvarMikrotime = sdoMikrotime
        Me._sdoDataSource = sdoDataSource
        Me._param1 = param1
        Me._sdoFiltr = sdoFiltr
        Me._sdoPolIsNotNull = sdoPolIsNotNull
        Me._PolIsNotNullWhere = PolIsNotNullWhere
        Me.ViewMenu.Visibility = CType(GridHelper.BoolToIndex(showVisibilityMenu), BarItemVisibility)
        Me.FindPanelCheckItem.Visibility = CType(GridHelper.BoolToIndex(showFindDetail), BarItemVisibility)
        Me.GroupPanelCheckItem.Visibility = CType(GridHelper.BoolToIndex(showGroupRow), BarItemVisibility)
        Me.AutoFilterRowCheckItem.Visibility = CType(GridHelper.BoolToIndex(showFindRow), BarItemVisibility)
        Me.FilterEditorButton.Visibility = CType(GridHelper.BoolToIndex(showChangeSignFiltr), BarItemVisibility)
        Me.MultiSelectToggleCheckItem.Visibility = CType(GridHelper.BoolToIndex(showRestoreLayout), BarItemVisibility)
        Me.SelectionModeCheckItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        ' Load sets MultiSelect from MultiSelectToggleCheckItem and MultiSelectMode from
        ' SelectionModeCheckItem, so showSelectMultiSelect and showAutoWidth (row select when True)
        ' are set on those items.
        Me.MultiSelectToggleCheckItem.Checked = showSelectMultiSelect
        Me.SelectionModeCheckItem.Checked = showAutoWidth
        Me.FooterCheckItem.Checked = showFooter
        ' intWidth and intHeight are narrowed with CShort, so values above 32767 throw an
        ' OverflowException here. The defaults of 1024 by 728 fit.
        FormLauncher.RestoreFormBounds(Me, CShort(intWidth), CShort(intHeight))
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' This is the counterpart of RestoreFormBounds in the constructor, so the next window
        ' opens with the size it was closed at.
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' The order matters: the grid needs its columns bound before captions, removals, widths and
    ''' FixColumns can act on them.
    ''' </summary>
    Private Sub OnFormOpened(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Call GridHelper.AddDefaultComboItems(CType(ComboBoxEditItem.Edit, RepositoryItemComboBox))
            ComboBoxEditItem.EditValue = TranslationModule.Translate("Pozadavcky.Vyhledat")

            ' A DataSet passed to the constructor takes the place of running _sdoSQLQuery, so the
            ' query is not run on open in that case.
            If _sdoDataSource Is Nothing Then
                DataAccess2.BindGridFromCode(Me.DataGrid, _sdoSQLQuery)
            Else
                DataGrid.DataSource = _sdoDataSource
            End If

            ' Captions come from _sdoFiltr, with _sdoPolIsNotNull passed alongside. Either list
            ' can be left Nothing, and that step is then skipped.
            If Not _sdoFiltr Is Nothing Then
                GridHelper.SetGridColumnCaptions(MainGridView, _sdoFiltr, _sdoPolIsNotNull)
            End If
            If Not _PolIsNotNullWhere Is Nothing Then
                GridHelper.RemoveGridColumns(MainGridView, _PolIsNotNullWhere)
            End If

            ' The grid is view-only, and find matches are highlighted in the cells.
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True

            ' The handlers are called with Nothing arguments. This applies the Checked states set
            ' in the constructor, which the grid has not yet received.
            MiVis_Vyhledat_SetValue(Nothing, Nothing)
            MiGrp_Radek_SetValue(Nothing, Nothing)
            MiVis_Radky_SetValue(Nothing, Nothing)
            SelectMultiSelectModeClick(Nothing, Nothing)
            SelectMultiModeClick(Nothing, Nothing)
            OnbiMiVis_FooterClick(Nothing, Nothing)

            ' An empty _mvarMikrotime means no stored widths, so the columns are best-fitted to
            ' their content. Otherwise GridHelper.ApplyColumnWidths applies widths keyed by that
            ' value.
            If _mvarMikrotime.Length = 0 Then
                MainGridView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, _mvarMikrotime, False, False)
            End If
            GridHelper.FixColumns(DataGrid, MainGridView, _param1)
        Catch ex As Exception
            ' Any failure above is shown as a timed alert with 10000 as its second argument, and
            ' the form stays open with whatever was set up before the error.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading failed, so the captions are still localised.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
#End Region

#Region "Visibility"
    Private Sub MiVis_Vyhledat_SetValue(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        ' AlwaysVisible is set together with AllowFindPanel. This keeps the find panel open while
        ' the item is checked, instead of letting the user close it on their own.
        If FindPanelCheckItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub MiGrp_Radek_SetValue(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelCheckItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelCheckItem.Checked
    End Sub

    Private Sub MiVis_Radky_SetValue(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowCheckItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowCheckItem.Checked
    End Sub

    Private Sub ShowPrintPreviewClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewButton.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub ExportGridClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyFilterButton.ItemClick
        ' ExportGridView shows its own alert on export errors.
        Try
            ' If the main view is not a GridView, the export is skipped without a message.
            Dim intView As GridView = TryCast(DataGrid.MainView, GridView)
            If intView Is Nothing Then Exit Sub
            GridHelper.ExportGridView(DataGrid, intView, CStr(ComboBoxEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub
#End Region

    Private Sub MainGridView_CustomDrawRowIndicator(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Pokud se kreslí indikátor řádku
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ShowCustomizationClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SecondaryCommandButton.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub ShowFilterEditorClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorButton.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub HideAllColumnsClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllButton.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ShowAllColumnsClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllButton.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub SelectMultiSelectModeClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SelectionModeCheckItem.CheckedChanged
        ' The caption names the mode the item currently stands for. When checked, the grid uses
        ' RowSelect; when unchecked, it uses CellSelect.
        If SelectionModeCheckItem.Checked Then
            SelectionModeCheckItem.Caption = TranslationModule.Translate("Pozadavcky.BiMiGrp_Select_jednoradek")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            SelectionModeCheckItem.Caption = TranslationModule.Translate("Pozadavcky.BiMiGrp_Select_vice")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub SelectMultiModeClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectToggleCheckItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectToggleCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Refresh always re-runs _sdoQLQuery through DataAccess2.BindGridFromCode, even when the form
    ''' was opened with a DataSet.
    ''' </summary>
    Private Sub RefreshGridClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        Try
            ' The wait form is closed in Finally, even if the query fails. A failed query is
            ' alerted by FillDataTable, and the grid keeps its old rows.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, _sdoSQLQuery)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthCheckItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthCheckItem.Checked
    End Sub

    Private Sub OnbiMiVis_FooterClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterCheckItem.CheckedChanged
        MainGridView.OptionsView.ShowFooter = FooterCheckItem.Checked
    End Sub

    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        ' The focused row handle can belong to a group row or to no row, and then GetDataRow gives
        ' Nothing and nothing is opened.
        Dim _row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
        If _row Is Nothing Then Exit Sub
        ' The value in the column named by CallerVerifier.GetString2 is converted with CInt. A
        ' DBNull or non-numeric value there throws, and this handler has no Try.
        FormLauncher.OpenGridDetail(Me, CInt(_row(CallerVerifier.GetString2(-1144101327))), DataGrid, String.Empty, Nothing, False, MainGridView, False, False, True)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        ' This menu item reuses the double-click path, so it opens the same detail form for the
        ' focused row.
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub OpenRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRecordMenuItem.Click
        Dim _row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
        If _row Is Nothing Then Exit Sub
        ' This opens a lookup grid instead of the detail form. It reads its key from a different
        ' column of the row, and it passes the double-click key column's name as an extra
        ' argument.
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(_row(CallerVerifier.GetString2(-1143849530))), DataGrid, String.Empty, Nothing, False, Nothing, MainGridView, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
    End Sub
End Class
