' Shows a read-only DevExpress grid of query results in its own window, with a bar of toggles for
' the find panel, group panel, auto-filter row, selection and footer. The constructor stores its
' arguments in fields and sets the starting state of the bar items. Load then binds the data and
' applies captions, hidden columns and widths, and replays each toggle handler so the grid options
' match those items. Later clicks rebind, print, export or open a detail window for the focused
' row. Window bounds are restored in the constructor and saved on close.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ResultGridForm
    ''' <summary>
    ''' vCaption holds key_save; a non-empty value makes Load call ApplyColumnWidths instead of
    ''' best-fitting.
    ''' </summary>
    Private vCaption, vKey As String
    ''' <summary>
    ''' These list fields are replaced in the constructor by the caller's lists, so each may be
    ''' Nothing when its argument is omitted; Load checks for that before use.
    ''' </summary>
    Private vTitleAr As New List(Of String)
    Private vSqlListHidden As New List(Of String)
    Private vWidthAr As New List(Of String)
    Dim w_where_ As String
    ''' <summary>
    ''' When set, this DataSet is bound directly and DataAccess2 is not queried on load.
    ''' </summary>
    Dim vDs As DataSet

    Public Sub New(Key As String, ByVal Title As String,
                   Optional ByVal Width As Integer = 1024,
                   Optional ByVal Height As Integer = 728,
                   Optional ByVal key_save As String = "",
                   Optional ByVal where_cust As String = "",
                   Optional ByVal enb_btn_refresh As Boolean = True,
                   Optional ByVal enb_btn_print As Boolean = True,
                   Optional ByVal enb_btn_filter As Boolean = True,
                   Optional ByVal enb_btn_search As Boolean = True,
                   Optional ByVal enb_btn_addrow As Boolean = True,
                   Optional ByVal enb_btn_deleterow As Boolean = True,
                   Optional ByVal enb_btn_columnchooser As Boolean = True,
                   Optional ByVal enb_btn_select_multi_row As Boolean = True,
                   Optional ByVal enb_btn_select_multi_mode_ctrl As Boolean = True,
                   Optional ByVal enb_btn_select_multi_mode_shift As Boolean = True,
                   Optional ByVal vSqlHead As List(Of String) = Nothing,
                   Optional ByVal vSqlListValue As List(Of String) = Nothing,
                   Optional ByVal vSqlHidden As List(Of String) = Nothing,
                   Optional vDs_ As DataSet = Nothing)

        InitializeComponent()
        ' vKey is the code DataAccess2 binds from on load without a DataSet and on every reload.
        vKey = Key
        Text = Title
        vCaption = key_save
        vDs = vDs_
        w_where_ = where_cust
        vTitleAr = vSqlHead
        vSqlListHidden = vSqlHidden
        vWidthAr = vSqlListValue

        ' Each enb_ flag is passed through GridHelper.BoolToIndex into one item's Visibility,
        ' paired exactly as written; for example enb_btn_print governs FindPanelItem and
        ' enb_btn_columnchooser governs MultiSelectModeItem.
        ViewMenu.Visibility = GridHelper.BoolToIndex(enb_btn_refresh)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(enb_btn_print)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(enb_btn_filter)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(enb_btn_search)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(enb_btn_addrow)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(enb_btn_deleterow)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(enb_btn_columnchooser)

        ' Load later replays the multi-select handlers, which set these two options again from
        ' MultiSelectItem and MultiSelectModeItem.
        GridView.OptionsSelection.MultiSelect = enb_btn_select_multi_row
        If enb_btn_select_multi_mode_ctrl Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' Load replays FooterItem_CheckedChanged, so this flag decides whether the footer shows.
        FooterItem.Checked = enb_btn_select_multi_mode_shift

        ' CShort throws OverflowException for a width or height above 32767.
        FormLauncher.RestoreFormBounds(Me, CShort(Width), CShort(Height))
    End Sub


    Private Sub ResultGridForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub ResultGridForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ' The combo gets its default items before a translated initial value is picked; export
            ' later passes that value to ExportGridView.
            GridHelper.AddDefaultComboItems(SearchEditItem.Edit)
            SearchEditItem.EditValue = TranslationModule.Translate("A4_L")


            ' Only one source is bound: the supplied DataSet, or else the grid bound from vKey.
            If vDs Is Nothing Then
                DataAccess2.BindGridFromCode(DataGrid, vKey)
            Else
                DataGrid.DataSource = vDs

            End If


            If Not vTitleAr Is Nothing Then
                GridHelper.SetGridColumnCaptions(GridView, vTitleAr, vWidthAr)
            End If

            ' Captions and widths are applied before listed columns are removed.
            If Not vSqlListHidden Is Nothing Then
                GridHelper.RemoveGridColumns(GridView, vSqlListHidden)
            End If

            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True


            ' Each handler reads only its bar item's Checked state, so passing Nothing for sender
            ' and e is enough to sync the grid options after binding.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)




            ' A Nothing key_save throws here and the exception goes to the Catch below. With an
            ' empty key, columns are sized to their content.
            If vCaption.Length = 0 Then
                GridView.BestFitColumns()
            Else

                GridHelper.ApplyColumnWidths(DataGrid, GridView, Me, vCaption, False, False)

            End If


            ' FixColumns runs last, after all width changes, and receives the where_cust text.
            GridHelper.FixColumns(DataGrid, GridView, w_where_)

        Catch ex As Exception
            ' Any load failure is shown as an alert for 10000 ms instead of closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when binding fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is allowed and kept visible while checked; unchecking disallows and hides
        ' it.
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

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub PaperSizeItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PaperSizeItem.ItemClick

        Try

            ' If MainView is not a GridView, the export is skipped without a message.
            Dim w_view = TryCast(DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

            If w_view Is Nothing Then
                Return
            End If


            GridHelper.ExportGridView(DataGrid, w_view, SearchEditItem.EditValue,
                    False, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Data rows have non-negative handles, so handle 0 shows "1"; group and other
        ' negative-handle rows keep their default indicator text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub


    Private Sub IndicatorItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles IndicatorItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens with the second column preselected, or with none when the grid has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' Same GridHelper call as ExpandAllItem, but with False as the first flag.
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)

    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("ยกเลิกเลือกหลายรายการ")
            ' The caption switches with the mode, so the item's text follows its checked state.
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("เลือกหลายรายการครั้งเดียว")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form is shown before the query, and Finally closes it on both success and
            ' failure.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Rebinds from vKey even when the form was built with a DataSet, replacing that
            ' DataSet as the source.
            DataAccess2.BindGridFromCode(DataGrid, vKey)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick

        Dim vKey_ As Integer

        ' GetDataRow returns Nothing when the focused handle is not a data row, such as a group
        ' row, so the click does nothing.
        Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

        If row Is Nothing Then
            Return
        End If

        ' The row needs an "id" value convertible to Integer; this handler has no Try, so a failed
        ' conversion is not caught here.
        vKey_ = CInt(row("id"))


        FormLauncher.OpenGridWindow(Me, vKey_, DataGrid, String.Empty, Nothing, False, GridView)


    End Sub

    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click

        Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

        If row Is Nothing Then
            Return
        End If

        ' Unlike the double-click path, the key comes from "run_no", and "id" is passed separately
        ' to OpenLookUpEditGrid.
        Dim vKey_ As Integer = CInt(row("run_no"))

        FormLauncher.OpenLookUpEditGrid(Me, vKey_, DataGrid, String.Empty, Nothing, False, Nothing, GridView, Nothing, "id")

    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        ' Runs the double-click handler, so this item opens the same window for the focused row's
        ' id.
        GridView_DoubleClick(Nothing, Nothing)

    End Sub


End Class
