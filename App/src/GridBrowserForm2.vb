' Shows the result of a query in a read-only DevExpress grid, with bar items that toggle grid
' options, export, print, reload, open layout and lookup windows, open a detail browser for the
' focused row, and delete that row. The constructor stores the query, title, width and
' fixed-column settings and the initial selection state. Load registers the form in
' ServiceRegistry, checks feature 226, binds the grid and then replays the check handlers so the
' grid options match the bar items. ReloadGridData rebinds from the same query and restores the
' user's filters and focus. The double-click and delete paths find the record through its "Id_"
' column.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridBrowserForm2
    ''' <summary>
    ''' Load and ReloadGridData both bind with this query, so a reload always runs the same text the
    ''' form was created with.
    ''' </summary>
    Dim _queryText As String
    ''' <summary>
    ''' Both strings are passed unparsed to GridHelper during Load and default to empty.
    ''' </summary>
    Dim _columnWidths, _fixedColumns As String
    ''' <summary>
    ''' The Boolean show flags only change the visibility of bar items through
    ''' GridHelper.BoolToIndex. Load still checks FindPanelItem and AutoFilterRowItem and applies
    ''' them, so hiding an item does not switch its feature off.
    ''' </summary>
    Public Sub New(query As String, title As String, Optional formWidth As Int32 = 1024, Optional formHeight As Int32 = 728,
                   Optional columnWidths As String = "", Optional fixedColumns As String = "",
                   Optional showViewMenu As Boolean = True,
                   Optional showFindPanel As Boolean = True,
                   Optional showGroupPanel As Boolean = True,
                   Optional showAutoFilterRow As Boolean = True,
                   Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True,
                   Optional showMultiSelectMode As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelectMode As Boolean = True)
        InitializeComponent()
        _queryText = query
        Text = title
        _columnWidths = columnWidths
        _fixedColumns = fixedColumns

        ViewSubMenu.Visibility = GridHelper.BoolToIndex(showViewMenu)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(showFindPanel)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(showGroupPanel)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(showAutoFilterRow)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(showFilterEditor)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(showMultiSelect)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(showMultiSelectMode)
        ' The check handlers called during Load reapply MultiSelect and MultiSelectMode from
        ' MultiSelectItem and MultiSelectModeItem, so the items take multiSelect and rowSelectMode here.
        GridView.OptionsSelection.MultiSelect = multiSelect
        ' True gives RowSelect and False gives CellSelect, the same mapping
        ' MultiSelectModeItem_CheckedChanged uses.
        If rowSelectMode Then GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        MultiSelectItem.Checked = multiSelect
        MultiSelectModeItem.Checked = rowSelectMode
        ' CShort throws an OverflowException when formWidth or formHeight is above 32767.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub
    ''' <summary>
    ''' Saves the bounds before clearing the registry slot that Load filled.
    ''' </summary>
    Private Sub Anlashan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetGridBrowserForm2(Nothing)
    End Sub
    ''' <summary>
    ''' The order matters: the grid must be bound before options, summaries, widths and fixed
    ''' columns are applied. The saved layout is loaded last, so whatever it sets overrides the
    ''' earlier steps.
    ''' </summary>
    Private Sub Anlashan_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The GridBrowserForm2 slot points at this form while it is open and is cleared again in FormClosed.
            ServiceRegistry.SetGridBrowserForm2(Me)

            If Not MainMenuHelper.IsFeatureAllowed(226, "Tip comanda Link proceduri") Then
                ' CloseForm(False) closes any wait form still open so it does not cover the
                ' message box, and it does not throw if none is open.
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("Versiune client ") & 226 & " incompatibilă cu serverul. V. actuala " & AppHelper.AppInfo, TranslationModule.Translate("Informații"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
            End If
            ' The text chosen in this combo is what ApplyFilterItem passes to
            ' GridHelper.ExportGridView.
            GridHelper.AddDefaultComboItems(ComboEditItem.Edit)
            ComboEditItem.EditValue = TranslationModule.Translate("coloana cu Id_")
            DataAccess2.BindGridFromCode(GridControl, _queryText)

            ' Editing is off, so every cell change must go through the delete and reload paths,
            ' not through the grid.
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            ' Setting Checked raises no change event when the value is already True, so the
            ' handlers below are called directly. They ignore sender and e, which makes Nothing
            ' safe to pass.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' MultiSelectModeItem also sets its translated caption here. Both selection handlers
            ' read the Checked values that the constructor copied from multiSelect and
            ' rowSelectMode.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' Adds two footer summaries on columns whose names come from
            ' CallerVerifier.GetString2. They are visible only while the footer is shown.
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1143534515), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1143534552), String.Empty, 2)
            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, _columnWidths, False, False)
            GridHelper.FixColumns(GridControl, GridView, _fixedColumns)
            GridHelper.LoadGridLayoutForForm(Me, GridView)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed, so the menu captions are translated in both
            ' cases.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' AlwaysVisible is set together with AllowFindPanel, so the panel stays shown while the item
    ''' is checked. Clearing both hides it and blocks reopening it from the grid.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Despite the item's name, this exports the view using the combo's text. Any exception from
    ''' the export is caught here and produces no message.
    ''' </summary>
    Private Sub ApplyFilterItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            ' TryCast yields Nothing when MainView is not a GridView, and the method then returns
            ' without exporting.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(GridControl, view, CStr(ComboEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes 1-based numbers into the row indicator. RowHandle 0 shows "1" and RowHandle 9 shows
    ''' "10". Negative handles, such as group rows, keep their default text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub ApplyLayoutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ApplyLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Index 1 is the second column; with fewer than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub
    ''' <summary>
    ''' Collapse and expand differ only in the first flag passed to GridHelper.SetColumnsVisibility.
    ''' </summary>
    Private Sub CollapseGroupsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
    Private Sub ExpandGroupsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption and the grid's selection mode change together. Checked means RowSelect, and
    ''' unchecked means CellSelect.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Single row select")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("M-ple rows select")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged

        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked

    End Sub

    ''' <summary>
    ''' Public, and called after a successful delete. The find text, filter criteria, filter string
    ''' and focused row are read before rebinding because binding and loading the layout reset them.
    ''' </summary>
    Public Sub ReloadGridData(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim cuv As String = GridView.FindFilterText
            Dim crit As CriteriaOperator = GridView.ActiveFilterCriteria
            Dim cuv2 As String = GridView.ActiveFilterString
            Dim pozInit As Integer = GridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl, _queryText)
            GridHelper.LoadGridLayoutForForm(Me, GridView)
            GridView.FindFilterText = cuv
            ' Clearing the find filter first forces the saved text to be applied again, even if it
            ' matches what the view already holds.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(cuv)
            GridView.ActiveFilterCriteria = crit
            ' The filter string is assigned after the criteria, so it is the value that finally
            ' takes effect.
            GridView.ActiveFilterString = cuv2
            ' Refills the auto filter row cells from the restored filter.
            GridView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by handle, not by record. If the row at handle 5 was deleted,
            ' handle 5 now points to the row that followed it.
            GridView.FocusedRowHandle = pozInit
        Catch ex As Exception
        Finally
            ' Closes the wait form even when rebinding throws. Such exceptions are caught and
            ' produce no message.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = (ColumnAutoWidthItem.Checked)
    End Sub
    ''' <summary>
    ''' GetDataRow returns Nothing for a group row or an empty grid, and the method then returns.
    ''' CInt throws if "Id_" is missing or DBNull.
    ''' </summary>
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        Dim linrgrid As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
        If linrgrid Is Nothing Then Return
        FormLauncher.OpenGridBrowser(Me, CInt(linrgrid("Id_")), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
    End Sub
    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = (FooterItem.Checked)
    End Sub
    Private Sub AutoFilterMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AutoFilterMenuItem.Click
        FormLauncher.OpenLookUpBrowser(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' PrintMenuItem and GroupByItem both reuse the double-click path, so they open the browser for
    ''' the focused row.
    ''' </summary>
    Private Sub PrintMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        Try
            ' The dialog defaults to its second button, and only Yes goes on to delete. If no row
            ' is focused, reading linrgrid throws, and the Catch below shows the alert.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim linrgrid As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
                Dim scripts As New List(Of String)
                ' Each of the two scripts puts the integer Id between a prefix and a suffix string
                ' from CallerVerifier.GetString2. The grid reloads only when
                ' RunScriptsWithProgressAndSql returns True.
                scripts.Add(CallerVerifier.GetString2(-1142663137) & CInt(linrgrid("Id_")) & CallerVerifier.GetString2(-1144253922))
                scripts.Add(CallerVerifier.GetString2(-1142662668) & CInt(linrgrid("Id_")) & CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadGridData(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GroupByItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupByItem.ItemClick
        GridView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        DeleteMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub LookupItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles LookupItem.ItemClick
        FormLauncher.OpenLookUpBrowser(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Runs after Load, once the form is on screen.
    ''' </summary>
    Private Sub Anlashan_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(GridView)
    End Sub
    ''' <summary>
    ''' Each click opens a new modeless GridLayoutForm on this grid. Because it is an owned form, it
    ''' closes and minimizes with this form.
    ''' </summary>
    Private Sub OpenChildFormItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenChildFormItem.ItemClick
        Dim m As New GridLayoutForm(Me, GridView)
        Me.AddOwnedForm(m)
        m.Show()
    End Sub
    ''' <summary>
    ''' F9 shows only the client feature number, without the compatibility check that Load performs.
    ''' </summary>
    Private Sub Anlashan_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Versiune client ") & 226, TranslationModule.Translate("Informații"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
