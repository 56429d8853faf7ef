' Shows the result of an SQL query in a DevExpress grid, with bar and context-menu commands for
' the find panel, grouping, auto filter, selection mode, export, print preview, layout and row
' deletion. The constructor stores the query and sets item visibility and the initial selection
' options. Load then binds the grid and calls the CheckedChanged handlers directly, so grid
' options match the bar items' checked states, before applying column widths, fixed columns and
' the saved layout. Reload rebinds the stored query, and the delete path builds one script per
' selected row, runs them after confirmation, then reloads. The form registers itself with
' ServiceRegistry on load and clears that entry on close.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class GridBrowserForm4

    ''' <summary>
    ''' strSQL is the query bound on load and on every reload, and frmName keys the column widths.
    ''' The frmTitle field holds the frmParams argument, not the window title, and is passed to
    ''' FixColumns.
    ''' </summary>
    Private strSQL, frmName, frmTitle As String
    Private BaseView As BaseView
    Private xcol As GridColumn


    ''' <summary>
    ''' Width and height default to 1024 by 728 and are converted with CShort for RestoreFormBounds,
    ''' so a value above 32767 raises an OverflowException in this constructor.
    ''' </summary>
    Public Sub New(ByVal sqlSource As String, ByVal frmTitle As String, Optional ByVal frmWidth As Integer = 1024, Optional ByVal frmHeight As Integer = 728, Optional ByVal frmName As String = "", Optional ByVal frmParams As String = "", Optional printing As Boolean = True, Optional excel As Boolean = True, Optional xml As Boolean = True, Optional findpanel As Boolean = True, Optional autofilterrow As Boolean = True, Optional grouppanel As Boolean = True, Optional filterpanel As Boolean = True, Optional copypaste As Boolean = True, Optional checkboxselection As Boolean = True)
        InitializeComponent()
        strSQL = sqlSource
        Me.Text = frmTitle
        Me.frmName = frmName
        Me.frmTitle = frmParams

        ' Each of these seven items takes its visibility from the flag passed beside it, converted
        ' by GridHelper.BoolToIndex and cast to BarItemVisibility.
        FileMenuItem.Visibility = CType(GridHelper.BoolToIndex(printing), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(excel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(xml), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(findpanel), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(autofilterrow), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(grouppanel), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(filterpanel), BarItemVisibility)
        ' frm_Load later applies MultiSelectItem and MultiSelectModeItem, so the items take the
        ' copypaste and checkboxselection choices made here.
        Me.GridView.OptionsSelection.MultiSelect = copypaste
        ' A True checkboxselection selects whole rows and a False one selects single cells, the
        ' same mapping MultiSelectModeItem_CheckedChanged uses.
        If checkboxselection = True Then Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        Me.MultiSelectItem.Checked = copypaste
        Me.MultiSelectModeItem.Checked = checkboxselection

        ' The given width and height go to RestoreFormBounds, and frm_FormClosed stores the bounds
        ' again with SaveFormBounds.
        FormLauncher.RestoreFormBounds(Me, CShort(frmWidth), CShort(frmHeight))
    End Sub

    ''' <summary>
    ''' Saves the bounds, then clears the registry reference so it no longer points at this closed
    ''' form.
    ''' </summary>
    Private Sub frm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetGridBrowserForm4(Nothing)
    End Sub

    Private Sub frm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Load time is measured from here and written in the Finally block, so it is reported even
        ' when loading fails. For example, 1.23456 seconds shows as 1.235.
        Dim starttime As DateTime = Now
        Dim ltm As TimeSpan

        Try

            ' Checks feature 1 before loading. When it is not allowed, the splash screen closes
            ' and an error message with the feature number and AppHelper.AppInfo appears before
            ' Close is called.
            If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(1) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ServiceRegistry.SetGridBrowserForm4(Me)
            ' The search combo gets its default items and starts on the translated
            ' "Filter_Selected" entry, whose value DeleteItem_ItemClick later passes to
            ' ExportGridView.
            GridHelper.AddDefaultComboItems(CType(Me.SearchEditItem.Edit, RepositoryItemComboBox))

            SearchEditItem.EditValue = TranslationModule.Translate("Filter_Selected")

            ' OnReloadClick rebinds with this same call and query.
            DataAccess2.BindGridFromCode(GridControl, strSQL)

            GridView.OptionsFind.HighlightFindResults = True
            ' Checking FindPanelItem here makes the handler below open the find panel at startup,
            ' whatever the designer state.
            FindPanelItem.Checked = True

            ' These handlers read only their bar items and ignore sender and e, so calling them
            ' with Nothing copies each item's current Checked state into the grid options.
            FindPanelItem_CheckedChanged(Nothing, Nothing) ' definiert die Werte beim Starten
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' Column widths keyed by frmName are applied first, then fixed columns, and the saved
            ' layout is loaded last.
            GridHelper.ApplyColumnWidths(Me.GridControl, Me.GridView, Me, frmName, False, False)
            GridHelper.FixColumns(Me.GridControl, Me.GridView, frmTitle)

            GridHelper.LoadGridLayoutForForm(Me, Me.GridView)

        Catch ex As Exception
            ' Any load failure shows as a timed alert for 10000 ms instead of propagating.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Translation runs in Finally, so the form's captions are translated even after an
            ' error.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            ltm = Now.Subtract(starttime)
            AppHost.BarStaticItem1.Caption = Math.Round(ltm.TotalSeconds, 3).ToString

        End Try

    End Sub

#Region "Bar Function Events"
    ''' <summary>
    ''' Turning the item off both hides the panel and sets it not allowed and not always visible, so
    ''' all three settings follow the checked state.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.GridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the main grid view through GridHelper.ExportGridView, passing the search combo's
    ''' text. It returns quietly if the main view is not a GridView, and any error is swallowed.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return

            GridHelper.ExportGridView(Me.GridControl, view, CStr(SearchEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Data rows are numbered from 1, so RowHandle 0 shows "1". Negative handles, such as group
    ''' rows, keep their default indicator text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub CustomizationItem_ItemClick(sender As Object, ByVal e As ItemClickEventArgs) Handles CustomizationItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the filter editor on the second column, or on none when the grid has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView)
    End Sub

    ''' <summary>
    ''' Clear and Show differ only in the first argument passed to SetColumnsVisibility: False here
    ''' and True below.
    ''' </summary>
    Private Sub ClearFiltersItem_ItemClick(sender As Object, ByVal e As ItemClickEventArgs) Handles ClearFiltersItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView, False, False, False)
    End Sub

    Private Sub ShowFiltersItem_ItemClick(sender As Object, ByVal e As ItemClickEventArgs) Handles ShowFiltersItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' When checked, the caption is the "Auswahl_check" translation and rows are selected. When
    ''' unchecked, the caption is "Auswahl_Multirow" and cells are selected.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Auswahl_check")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Auswahl_Multirow")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' The focused row handle is a position, so after rebinding, focus goes to whatever row now has
    ''' that handle. Errors are swallowed, and the wait form closes in Finally.
    ''' </summary>
    Public Sub OnReloadClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim SavedFocusedRowHandle As Integer = GridView.FocusedRowHandle

            DataAccess2.BindGridFromCode(GridControl, strSQL)

            GridView.FocusedRowHandle = SavedFocusedRowHandle
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            ' Opens the focused row by its "ID" value converted to Integer. With no focused row,
            ' or a null ID, the exception is caught and nothing opens.
            Dim drvData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            FormLauncher.OpenLookUpEditGrid(Me, CInt(drvData("ID")), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, CallerVerifier.GetString2(-1144101327))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        FormLauncher.OpenLookUpEdit(Me, Nothing)
    End Sub

    Private Sub PrintPreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewMenuItem.Click
        ' This menu item opens the focused row exactly as a double-click does, like the Return key
        ' and DetailsItem.
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            ' Builds one script per selected row from that row's value in a fixed column, placed
            ' between two fixed strings. With no rows selected, the list stays empty and the
            ' prompt shows 0.
            Dim scripts As New List(Of String)
            Dim selectedRows As Integer() = GridView.GetSelectedRows()
            For Each rowHandle As Integer In selectedRows
                scripts.Add(CStr(CallerVerifier.GetString2(-1142663192) & GridView.GetRowCellValue(rowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144253922)))
            Next
            ' The prompt defaults to No. Only Yes followed by a successful script run reloads the
            ' grid, and errors anywhere are swallowed.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143201958)), selectedRows.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    OnReloadClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' The Delete key starts the same confirmation as the context menu and the bar button.
        If e.KeyCode = Keys.Delete Then DeleteMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub GridView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        Try
            ' Return opens the focused row, just like a double-click.
            If e.KeyCode = Keys.Return Then GridView_DoubleClick(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LookUpItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LookUpItem.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub DetailsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsItem.ItemClick
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButtonItem.ItemClick
        DeleteMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFormItem.ItemClick
        ' The layout window is owned by this form, so it closes when this form closes, and it
        ' works on this form's GridView.
        Dim layoutWindow As New GridLayoutForm(Me, GridView)
        Me.AddOwnedForm(layoutWindow)
        layoutWindow.Show()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

#End Region

End Class
