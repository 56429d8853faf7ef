' Shows a read-only DevExpress grid report and lets the user adjust its layout from a bar menu.
' The constructor stores the data source settings and the column lists, sets which menu items are
' visible, and restores the saved window size. Load then fills the grid, either by binding through
' DataAccess2 or from a DataSet the caller passed in. It applies captions, column removal and
' widths, and replays each toggle handler so the grid matches the menu. Closing the form saves its
' bounds, and Reload binds the grid again through the same source.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridReportForm

    ''' <summary>
    ''' The constructor replaces these three empty lists. If the matching argument is omitted, the
    ''' field ends up Nothing, and Load skips that step.
    ''' </summary>
    Dim addParameters As List(Of String) = New List(Of String)()
    Dim excludeParameters As List(Of String) = New List(Of String)()
    Dim includeParameters As List(Of String) = New List(Of String)()
    Dim _tablo, sp, tplAdi, tplKey As String
    Dim _ds As DataSet


    Public Sub New(ByVal _SPName As String, _TableName As String, _title_ As String, Optional ByVal menuHeigth As Int32 = 1024, Optional ByVal menuWidth As Int32 = 728, Optional ByVal tplName As String = "", Optional ByVal tplKey As String = "", Optional ByVal chbxBestFit As Boolean = True, Optional ByVal chbxColcount As Boolean = True, Optional ByVal chbxPrint As Boolean = True, Optional ByVal chbxAddword As Boolean = True, Optional ByVal chbxDeleteword As Boolean = True, Optional ByVal chbxTopluSecim As Boolean = True, Optional ByVal chbxCheckbox As Boolean = True, Optional ByVal chbxSearchPan As Boolean = True, Optional ByVal chbxRowselect As Boolean = True, Optional ByVal chbxCheckd As Boolean = True, Optional ByVal tablodakiKolonlar As List(Of String) = Nothing, Optional ByVal excludeParameters As List(Of String) = Nothing, Optional ByVal addParameters As List(Of String) = Nothing, Optional ByVal getDataSet As DataSet = Nothing)
        InitializeComponent()
        _tablo = _TableName
        sp = _SPName
        Me.Text = _title_
        tplAdi = tplName
        _ds = getDataSet
        Me.tplKey = tplKey
        ' The fields do not line up with the argument names. The addParameters field takes
        ' tablodakiKolonlar, and includeParameters takes the addParameters argument. Load uses
        ' them in that order.
        Me.addParameters = tablodakiKolonlar
        Me.excludeParameters = excludeParameters
        includeParameters = addParameters
        ' Each flag is converted by GridHelper.BoolToIndex and cast to BarItemVisibility. The
        ' position of the flag in the argument list, not its name, decides which menu item it
        ' governs.
        ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(chbxBestFit), DevExpress.XtraBars.BarItemVisibility)
        ShowFindPanelItem.Visibility = CType(GridHelper.BoolToIndex(chbxColcount), DevExpress.XtraBars.BarItemVisibility)
        ShowGroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(chbxPrint), DevExpress.XtraBars.BarItemVisibility)
        ShowAutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(chbxAddword), DevExpress.XtraBars.BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(chbxDeleteword), DevExpress.XtraBars.BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(chbxTopluSecim), DevExpress.XtraBars.BarItemVisibility)
        RowSelectionItem.Visibility = CType(GridHelper.BoolToIndex(chbxCheckbox), DevExpress.XtraBars.BarItemVisibility)
        ' Load later calls MultiSelectItem_CheckedChanged and RowSelectionItem_CheckedChanged,
        ' which reset MultiSelect and MultiSelectMode from the items' Checked state. So these two
        ' settings last only until the form loads.
        ReportGridView.OptionsSelection.MultiSelect = chbxSearchPan
        If chbxRowselect = True Then
            ReportGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            ReportGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ShowFooterItem.Checked = chbxCheckd

        ' CShort narrows the sizes to 16 bits. A value above 32767 throws OverflowException here,
        ' before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(menuHeigth), CShort(menuWidth))
    End Sub

    Private Sub GridReportForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the bounds that RestoreFormBounds reads back the next time the form is built.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridReportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(FilterComboItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            FilterComboItem.EditValue = TranslationModule.Translate("Filtre")
            ' With no DataSet supplied, the grid is bound from the table and stored procedure
            ' names with an empty extra argument. The constructor's DataSet is used only for this
            ' first fill.
            If _ds Is Nothing Then
                DataAccess2.BindGridView(ReportGrid, _tablo, sp, String.Empty)
            Else
                ReportGrid.DataSource = _ds
            End If

            ' Captions and column removal run after binding, because the columns exist only once
            ' the grid has data.
            If Not addParameters Is Nothing Then GridHelper.SetGridColumnCaptions(ReportGridView, Me.addParameters, excludeParameters)
            If Not includeParameters Is Nothing Then GridHelper.RemoveGridColumns(ReportGridView, Me.includeParameters)
            ReportGridView.OptionsBehavior.Editable = False

            ReportGridView.OptionsFind.HighlightFindResults = True 'Arama yaparken bulduğu kelimeye göre grid üzerinde sarı arkaplan yapar

            ' The handlers never read sender or e, so passing Nothing simply pushes each item's
            ' current Checked state into the grid options.
            ShowFindPanelItem_CheckedChanged(Nothing, Nothing)
            ShowGroupPanelItem_CheckedChanged(Nothing, Nothing)
            ShowAutoFilterItem_CheckedChanged(Nothing, Nothing)
            RowSelectionItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ShowFooterItem_CheckedChanged(Nothing, Nothing)

            ' An empty template name falls back to best-fitting the columns to their content. Any
            ' other name loads stored widths for that template.
            If tplAdi.Length = 0 Then ReportGridView.BestFitColumns() Else GridHelper.ApplyColumnWidths(ReportGrid, ReportGridView, Me, tplAdi, False, False)
            GridHelper.FixColumns(ReportGrid, ReportGridView, tplKey)
        Catch ex As Exception
            ' Any failure while loading is shown as a timed alert, and the remaining layout steps
            ' are skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form and bar captions are translated even when loading fails.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub ShowFindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowFindPanelItem.CheckedChanged
        ' The find panel is allowed and pinned visible together, so unchecking both hides the
        ' panel and stops it from being reopened.
        If ShowFindPanelItem.Checked Then
            ReportGridView.OptionsFind.AllowFindPanel = True
            ReportGridView.OptionsFind.AlwaysVisible = True
            ReportGridView.ShowFindPanel()
        Else
            ReportGridView.OptionsFind.AllowFindPanel = False
            ReportGridView.OptionsFind.AlwaysVisible = False
            ReportGridView.HideFindPanel()
        End If
    End Sub

    Private Sub ShowGroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowGroupPanelItem.CheckedChanged
        ReportGridView.OptionsView.ShowGroupPanel = ShowGroupPanelItem.Checked
    End Sub

    Private Sub ShowAutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowAutoFilterItem.CheckedChanged
        ReportGridView.OptionsView.ShowAutoFilterRow = ShowAutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        ReportGridView.ShowPrintPreview()
    End Sub

    Private Sub ExportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' Export needs a GridView. If MainView is some other view type, the click does
            ' nothing.
            Dim grupView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(ReportGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If grupView Is Nothing Then
                Exit Sub
            End If
            ' The current text of the filter combo is passed as a string. Errors from the export
            ' are swallowed by the empty Catch.
            GridHelper.ExportGridView(ReportGrid, grupView, CStr(FilterComboItem.EditValue), False, True)
        Catch
        End Try
    End Sub


    Private Sub GrdCustomerView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles ReportGridView.CustomDrawRowIndicator
        ' Row handles below zero belong to non-data rows and keep their default text. Data rows
        ' show a 1-based number, so handle 0 displays "1" and handle 9 displays "10".
        If (e.Info.IsRowIndicator) And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub


    Private Sub ShowCustomization(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(ReportGridView, True)
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(ReportGridView)
    End Sub

    Private Sub HideAllColumns(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ResetLayoutItem.ItemClick
        ' The same helper serves both menu items. A first argument of False hides every column,
        ' and True shows them all.
        GridHelper.SetColumnsVisibility(ReportGridView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SetLayoutItem.ItemClick
        GridHelper.SetColumnsVisibility(ReportGridView, True, False, False)
    End Sub


    Private Sub RowSelectionItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RowSelectionItem.CheckedChanged
        If RowSelectionItem.Checked Then
            ' The caption is translated on every toggle so it always names the current mode.
            RowSelectionItem.Caption = TranslationModule.Translate("Çoklu Seçim modu")
            ReportGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            RowSelectionItem.Caption = TranslationModule.Translate("Tekli Seçim Modu")
            ReportGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ReportGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form is closed in Finally even when the rebind fails; BindGridView reports
            ' the error itself.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reload always goes through BindGridView. A form opened with a caller-supplied
            ' DataSet therefore gets that data replaced by the stored procedure's result.
            DataAccess2.BindGridView(ReportGrid, _tablo, sp, String.Empty)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub Btn_AutoWidth(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        ' When checked, columns are stretched to fill the grid width. When unchecked, they keep
        ' their own widths and the grid can scroll horizontally.
        ReportGridView.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    Private Sub ShowFooterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowFooterItem.CheckedChanged
        ' Load also calls this handler directly, so the footer matches the item even though the
        ' constructor sets Checked before the grid has data.
        ReportGridView.OptionsView.ShowFooter = ShowFooterItem.Checked
    End Sub

End Class
