''' <summary>
''' Shows all rows of one table or view, whose name the constructor receives as Caption_SQL, in a
''' read-only grid with toolbar items for the find panel, group panel, auto-filter row, selection
''' mode, print preview and column layout. The constructor hides toolbar items and sets the starting
''' selection behaviour from its optional arguments. Load then binds the grid, pushes each check
''' item's state into the grid by calling its CheckedChanged handler directly, and translates the
''' form. Load keeps its query in Db_SQl so that BtnClass can rebind with the same statement. Form
''' bounds are restored at load and saved on close through FormLauncher.
''' </summary>
Public Class MainForm7
#Region "Definition"
    ''' <summary>
    ''' Caption_SQL is put straight after FROM in the load query, and Db_SQl keeps that query for
    ''' later rebinding.
    ''' </summary>
    Dim Caption_SQL, File_Manager_SQL, Db_SQl As String

    ''' <summary>
    ''' Each Show flag only sets the visibility of one toolbar item. The two selection arguments set
    ''' both the grid and the matching check items, so that the handler calls in Load apply the same
    ''' choice again.
    ''' </summary>
    Public Sub New(Optional Width As Integer = 1024, Optional Height As Integer = 728, _
                   Optional ByVal Caption_SQL As String = "", Optional File_Manager_SQL As String = "",
                   Optional ShowViewMenu As Boolean = True, Optional ShowSearchPanelItem As Boolean = True,
                   Optional ShowGroupPanelItem As Boolean = True,
                   Optional ShowAutoFilterItem As Boolean = True, Optional ShowFilterEditorItem As Boolean = True,
                   Optional ShowMultiSelectItem As Boolean = True, Optional ShowSelectModeItem As Boolean = True,
                   Optional GridSelectionMultiSelect As Boolean = True, Optional MultiSelectMode As Boolean = True)
        InitializeComponent()
        Me.Caption_SQL = Caption_SQL
        Me.File_Manager_SQL = File_Manager_SQL
        Me.mnuCaires.Visibility = GridHelper.BoolToIndex(ShowViewMenu)
        Me.BarCheckItem_Search_Panel.Visibility = GridHelper.BoolToIndex(ShowSearchPanelItem)
        Me.BarCheckItem_Group_Panel.Visibility = GridHelper.BoolToIndex(ShowGroupPanelItem)
        Me.BarCheckItem4.Visibility = GridHelper.BoolToIndex(ShowAutoFilterItem)
        Me.BarButtonSerachAs.Visibility = GridHelper.BoolToIndex(ShowFilterEditorItem)
        Me.BarCheckItem3.Visibility = GridHelper.BoolToIndex(ShowMultiSelectItem)
        Me.BarCheckItem5.Visibility = GridHelper.BoolToIndex(ShowSelectModeItem)
        Me.SchedulerGridView1.OptionsSelection.MultiSelect = GridSelectionMultiSelect
        ' True gives whole-row selection and False gives single-cell selection;
        ' BarCheckItem5_CheckedChanged makes the same mapping later.
        If MultiSelectMode Then Me.SchedulerGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect Else Me.SchedulerGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        ' The check states mirror the grid options so the toolbar shows what the grid is actually
        ' doing.
        Me.BarCheckItem3.Checked = GridSelectionMultiSelect
        Me.BarCheckItem5.Checked = MultiSelectMode
    End Sub
#End Region
#Region "Load"
    ''' <summary>
    ''' Pairs with RestoreFormBounds in Load, so the next opening of this form reuses the size and
    ''' position it had when closed.
    ''' </summary>
    Private Sub MainForm7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub MainForm7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Bounds are restored before the grid is bound; CenterToScreen in Finally then moves
            ' the form to the screen centre.
            FormLauncher.RestoreFormBounds(Me, 800, 700)
            GridHelper.AddDefaultComboItems(BarCheckItem1.Edit)
            Me.BarCheckItem1.EditValue = TranslationModule.Translate("כל השורות")
            ' The query reads every column and row of the named source, so the grid's columns come
            ' from that source's schema.
            Db_SQl = "SELECT * FROM " & Caption_SQL
            DataAccess2.BindGridFromCode(GridControl, Db_SQl)
            SchedulerGridView1.OptionsBehavior.Editable = False
            SchedulerGridView1.OptionsFind.HighlightFindResults = True
            ' Checked is set and the handler is then called directly, so the grid follows the item
            ' even if the value did not change and no event fired.
            BarCheckItem_Search_Panel.Checked = True
            BarCheckItem_Search_Panel_CheckedChanged(Nothing, Nothing)
            ' The group panel has no Checked assignment here, so it follows whatever state the
            ' item already holds.
            BarCheckItem_Group_Panel_CheckedChanged(Nothing, Nothing)
            BarCheckItem4.Checked = True
            BarCheckItem4_CheckedChanged(Nothing, Nothing)
            ' This and the next call reapply selection from BarCheckItem5 and BarCheckItem3,
            ' which the constructor set from its MultiSelect and MultiSelectMode arguments.
            BarCheckItem5_CheckedChanged(Nothing, Nothing)
            BarCheckItem3_CheckedChanged(Nothing, Nothing)
            ' The first column is hidden after binding; the filter editor button relies on this by
            ' opening on the second column.
            SchedulerGridView1.Columns(0).Visible = False
            SchedulerGridView1.BestFitColumns()
        Catch exx As Exception
            ' Any failure during load shows a timed alert, and the Finally steps still run, so the
            ' form is translated, centred and the cursor reset even when binding fails.
            GridHelper.ShowTimedAlert(exx.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.SchedulerBarManager1, Nothing)
            Me.CenterToScreen()
            AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' AlwaysVisible is switched together with AllowFindPanel because the designer sets it True,
    ''' which keeps the panel shown.
    ''' </summary>
    Private Sub BarCheckItem_Search_Panel_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem_Search_Panel.CheckedChanged
        ' Turning the item off clears both options and hides the panel; with only AllowFindPanel
        ' cleared, AlwaysVisible would keep it shown.
        If BarCheckItem_Search_Panel.Checked Then
            Me.SchedulerGridView1.OptionsFind.AllowFindPanel = True
            Me.SchedulerGridView1.OptionsFind.AlwaysVisible = True
            Me.SchedulerGridView1.ShowFindPanel()
        Else
            Me.SchedulerGridView1.OptionsFind.AllowFindPanel = False
            Me.SchedulerGridView1.OptionsFind.AlwaysVisible = False
            Me.SchedulerGridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem_Group_Panel_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem_Group_Panel.CheckedChanged
        SchedulerGridView1.OptionsView.ShowGroupPanel = BarCheckItem_Group_Panel.Checked
    End Sub

    Private Sub BarCheckItem4_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        SchedulerGridView1.OptionsView.ShowAutoFilterRow = BarCheckItem4.Checked
    End Sub
    Private Sub BtnUnmergeCells_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUnmergeCells.ItemClick
        ' Opens the library's print preview for the current grid view, including its filters and
        ' grouping.
        SchedulerGridView1.ShowPrintPreview()
    End Sub

    Private Sub btnCustomFilter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCustomFilter.ItemClick
        Try
            ' The export helper is only called when the main view is a GridView; any exception is
            ' swallowed without a message.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ' BarCheckItem1.EditValue is the combo value filled with default items at load, so the
            ' user's current pick is passed to the helper.
            GridHelper.ExportGridView(GridControl, view, BarCheckItem1.EditValue, False, True)
        Catch
        End Try
    End Sub

    Private Sub SchedulerGridView1_CustomDrawRowIndicator(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles SchedulerGridView1.CustomDrawRowIndicator
        ' Only data rows get a number, shown 1-based: row handle 0 shows "1" and handle 4 shows
        ' "5". Group rows and other special rows have negative handles and keep their default
        ' text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
    End Sub

    Private Sub btnCustomization_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCustomization.ItemClick
        GridHelper.SetCustomizationVisible(SchedulerGridView1, True)
    End Sub

    Private Sub BarButtonSerachAs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSerachAs.ItemClick
        ' The editor opens on the second column, or on none with fewer than two; column 0 is hidden at load.
        GridHelper.ShowFilterEditorOnSecondColumn(SchedulerGridView1)
    End Sub

    Private Sub btnExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcel.ItemClick
        ' btnExcel and btnSeperator differ only in the first flag passed to SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(SchedulerGridView1, False, False, False)
    End Sub

    Private Sub btnSeperator_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeperator.ItemClick
        GridHelper.SetColumnsVisibility(SchedulerGridView1, True, False, False)
    End Sub
    Private Sub BarCheckItem5_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged
        ' The caption changes along with the mode, so the item's text always names the current
        ' selection style.
        If BarCheckItem5.Checked Then
            BarCheckItem5.Caption = TranslationModule.Translate("כל השורות")
            SchedulerGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            BarCheckItem5.Caption = TranslationModule.Translate("תא זה בלבד")
            SchedulerGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If

    End Sub
    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        SchedulerGridView1.OptionsSelection.MultiSelect = BarCheckItem3.Checked
    End Sub

    Private Sub BtnClass_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnClass.ItemClick
        Try
            ' The wait form is closed in Finally, so it never stays open. A failed rebind is
            ' ignored and leaves the previous data in place.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl, Db_SQl)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItemAutoWidth_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemAutoWidth.CheckedChanged
        SchedulerGridView1.OptionsView.ColumnAutoWidth = BarCheckItemAutoWidth.Checked
    End Sub
    Private Sub SchedulerGridView1_DoubleClick(sender As Object, e As EventArgs) Handles SchedulerGridView1.DoubleClick
        CompleteAction(False)
    End Sub
    Private Sub ButPdf_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButPdf.ItemClick
        CompleteAction(True)
    End Sub
    ''' <summary>
    ''' The form closes only when CloseForm is True; with False the call returns and the form stays
    ''' open.
    ''' </summary>
    Private Sub CompleteAction(ByVal CloseForm As Boolean)
        Try

        Catch
        Finally
            If CloseForm Then Me.Close()
        End Try
    End Sub
    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        Me.Close()
    End Sub
    Private Sub GridControl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles GridControl.KeyPress
        ' Enter goes through CompleteAction without closing, while Escape closes the form
        ' directly.
        If e.KeyChar = Chr(Keys.Enter) Then
            CompleteAction(False)
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub
    Private Sub HideFindPanel_Click(sender As Object, e As EventArgs) Handles HideFindPanel.Click
        CompleteAction(False)
    End Sub

    Private Sub ALTPRINT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ALTPRINT.ItemClick
        CompleteAction(False)
    End Sub

    Private Sub ShowFindPanel_Click(sender As Object, e As EventArgs) Handles ShowFindPanel.Click
        ' Like ButPdf, this passes True, so the form closes afterwards.
        CompleteAction(True)
    End Sub
End Class
