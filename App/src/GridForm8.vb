' Shows a query result, a DataSet or a DataTable in a read-only grid whose toolbar items switch
' the find panel, group panel, auto filter row, footer, column auto width and selection options.
' The constructor stores the data sources and options in fields and sets the initial checked state
' of the toolbar items. Load then binds the data, applies captions, column removal, widths and
' fixed columns, and replays the toolbar handlers so the view matches those items. Refresh reruns
' the stored query, and closing saves the form bounds that construction and Load restore.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.Spreadsheet

Public NotInheritable Class GridForm8
    ''' <summary>
    ''' Declared as empty lists, but the constructor replaces all three with its optional arguments,
    ''' which default to Nothing, so Load checks for Nothing before using them.
    ''' </summary>
    Private captionColumns, captionTexts, hiddenColumns As New List(Of String)
    Private queryText, layoutName, fixedColumnNames As String
    Private sourceDataSet As DataSet
    Private sourceTable As DataTable

    ''' <summary>
    ''' Only stores values and sets toolbar state; binding waits for Load. formWidth and formHeight
    ''' are converted to Short, so a value above 32767 throws an OverflowException here.
    ''' </summary>
    Public Sub New(ByVal query As String, ByVal title As String, Optional formWidth As Int32 = 1024, Optional formHeight As Int32 = 728, Optional layout As [String] = "", Optional fixedColumns As [String] = "", Optional showMainMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelectToggle As Boolean = True, Optional showMultiSelect As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelectMode As Boolean = True, Optional showFooter As Boolean = True, Optional columns As List(Of String) = Nothing, Optional captions As List(Of String) = Nothing, Optional removeColumns As List(Of String) = Nothing, Optional dataSource As DataSet = Nothing, Optional tableSource As DataTable = Nothing)
        InitializeComponent()
        queryText = query
        Me.Text = title
        layoutName = layout
        sourceDataSet = dataSource
        sourceTable = tableSource
        fixedColumnNames = fixedColumns
        captionColumns = columns
        captionTexts = captions
        hiddenColumns = removeColumns
        MainSubMenu.Visibility = GridHelper.BoolToIndex(showMainMenu)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(showFindPanel)
        ShowGroupPanelItem.Visibility = GridHelper.BoolToIndex(showGroupPanel)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(showAutoFilterRow)
        ShowFilterEditorItem.Visibility = GridHelper.BoolToIndex(showFilterEditor)
        MultiSelectToggleItem.Visibility = GridHelper.BoolToIndex(showMultiSelectToggle)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(showMultiSelect)
        GridView.OptionsSelection.MultiSelect = multiSelect
        If rowSelectMode Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' These Checked values are what Load later copies into the view, so the view follows the
        ' toolbar items rather than the raw arguments.
        FooterItem.Checked = showFooter
        MultiSelectToggleItem.Checked = multiSelect
        MultiSelectItem.Checked = rowSelectMode
        FormLauncher.RestoreFormBounds(Me, CType(formWidth, Short), CType(formHeight, Short))
    End Sub

    Private Sub GridForm8_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridForm8_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Restores bounds a second time using the size set in the constructor.
            FormLauncher.RestoreFormBounds(Me, CType(Me.Width, Short), CType(Me.Height, Short))
            GridHelper.AddDefaultComboItems(FilterEditItem.Edit)
            FilterEditItem.EditValue = TranslationModule.Translate("Şirket")

            ' A DataSet wins over a DataTable, and the query is run only when neither is given.
            If sourceDataSet Is Nothing Then
                If sourceTable Is Nothing Then
                    DataAccess2.BindGridFromCode(GridControl, queryText)
                Else
                    GridControl.DataSource = sourceTable
                End If
            Else
                GridControl.DataSource = sourceDataSet
            End If

            ' Runs after binding so the columns named in these lists already exist in the view.
            If captionColumns IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(GridView, captionColumns, captionTexts)
            End If
            If hiddenColumns IsNot Nothing Then
                GridHelper.RemoveGridColumns(GridView, hiddenColumns)
            End If
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True

            ' The handlers read only their item's Checked state, so calling them with Nothing
            ' applies each toolbar setting to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            ShowGroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' MultiSelect and MultiSelectMode are set again from the toolbar items here, which the
            ' constructor checks from its multiSelect and rowSelectMode values.
            MultiSelectToggleItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)

            ' With an empty layout name the columns are best-fitted; otherwise widths are applied
            ' under that name.
            If layoutName.Length = 0 Then
                GridView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(GridControl, GridView, Me, layoutName, False, False)
            End If
            GridHelper.FixColumns(GridControl, GridView, fixedColumnNames)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form and its bar items are translated even when loading
            ' fails.
            TranslationModule.TranslateForm(Me, GridBarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Both the permission and always-visible flags follow the item, so the panel cannot stay
        ' open or be opened once the item is unchecked.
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

    Private Sub ShowGroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowGroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = ShowGroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick
        GridView.ShowPrintPreview()
        ' Logs under code 10 with the caption of the control holding the grid.
        MainMenuHelper.WriteLog(10, "Yazdırma: " & GridControl.Parent.Text)
    End Sub

    Private Sub ExportItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' Export works only when the main view is a GridView; any other view type returns
            ' without exporting.
            Dim activeView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If activeView Is Nothing Then
                Return
            End If
            ' The current filter combo value is passed to the export as a string.
            GridHelper.ExportGridView(GridControl, activeView, CStr(FilterEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        ' Data rows have handles from 0, so handle 0 shows 1 and handle 4 shows 5; negative
        ' handles keep the default indicator text.
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ResetLayoutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ResetLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub ShowFilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowFilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' Switches the caption along with the mode, so the caption names the current selection
        ' mode, and translates it each time it changes.
        If MultiSelectItem.Checked Then
            MultiSelectItem.Caption = TranslationModule.Translate("Çoklu Seçim Yap")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("Aktif Hücre Seçimi")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectToggleItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it closes even when the query throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Rebinding always runs the stored query text, whatever source Load used.
            DataAccess2.BindGridFromCode(GridControl, queryText)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
End Class
