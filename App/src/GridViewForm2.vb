' Shows the rows produced by a stored query code in a read-only DevExpress grid, with bar items
' that toggle the find panel, group panel, auto-filter row, footer, multi-selection and selection
' mode. The constructor stores the query code, layout name and fixed-column list and sets which
' bar items are visible. The Load handler then checks permission, binds the grid, pushes each
' item's check state into the view by calling its CheckedChanged handler directly, and applies
' column widths, fixed columns and the saved layout. Refreshing rebinds from the same query code
' while carrying over the find text, the filter and the focused row. Processing the selected rows
' turns their "Şifre" values into quoted script lines, runs them, and refreshes only when the run
' reports success.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridViewForm2
    ''' <summary>
    ''' Passed to DataAccess2.BindGridFromCode both in Load and on every refresh, so it is the
    ''' grid's only data source.
    ''' </summary>
    Private queryCode As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths during Load.
    ''' </summary>
    Private layoutName As String
    ''' <summary>
    ''' Handed unchanged to GridHelper.FixColumns during Load.
    ''' </summary>
    Private fixedColumns As String
    ''' <summary>
    ''' A single memo editor with a vertical scroll bar. Load adds it to the grid's repository and
    ''' assigns it to the "Temsilci Adı" column.
    ''' </summary>
    Private memoEditor As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit() With {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}
    ''' <summary>
    ''' Each show flag only sets whether its bar item is visible. allowMultiSelect and rowSelectMode
    ''' set the starting selection options, but a Load that completes sets both again from the
    ''' MultiSelectItem and MultiSelectModeItem check states.
    ''' </summary>
    Public Sub New(ByVal gridCode As String, ByVal formTitle As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal columnLayout As String = "", Optional ByVal fixedColumnList As String = "", Optional ByVal showActionsMenu As Boolean = True, Optional ByVal showFindPanelItem As Boolean = True, Optional ByVal showGroupPanelItem As Boolean = True, Optional ByVal showAutoFilterItem As Boolean = True, Optional ByVal showFilterEditorItem As Boolean = True, Optional ByVal showMultiSelectItem As Boolean = True, Optional ByVal showMultiSelectModeItem As Boolean = True, Optional ByVal allowMultiSelect As Boolean = True, Optional ByVal rowSelectMode As Boolean = True)
        InitializeComponent()
        Me.queryCode = gridCode
        Me.Text = formTitle
        Me.layoutName = columnLayout
        Me.fixedColumns = fixedColumnList
        ' Each flag goes through GridHelper.BoolToIndex, and the result is cast to
        ' BarItemVisibility.
        Me.ActionsMenu.Visibility = CType(GridHelper.BoolToIndex(showActionsMenu), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanelItem), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanelItem), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterItem), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditorItem), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectItem), BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectModeItem), BarItemVisibility)
        Me.MainGridView.OptionsSelection.MultiSelect = allowMultiSelect
        If rowSelectMode Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' CShort throws OverflowException for a width or height above 32767. The 1024 by 728
        ' defaults fit easily.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub

    Private Sub GridViewForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the constructor.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridViewForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 235 is checked before anything is bound. On refusal, the wait form is
            ' closed, the error is shown, and Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(235, "VH") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu Sayfa İçin Yetkiniz Bulunmuyor. Yetki No: ") & 235 & vbCrLf & "Yetki Kontrol Tarihi: " & AppHelper.AppInfo, TranslationModule.Translate("Atlas Bilgi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The combo's current value is later used as the name argument to
            ' GridHelper.ExportGridView.
            GridHelper.AddDefaultComboItems(CType(Me.ComboEditItem.Edit, RepositoryItemComboBox))
            Me.ComboEditItem.EditValue = TranslationModule.Translate("Tüm Şablonlar")
            DataAccess2.BindGridFromCode(Me.MainGrid, Me.queryCode)
            Me.MainGridView.OptionsBehavior.Editable = False
            Me.MainGridView.OptionsFind.HighlightFindResults = True
            ' The find panel and the auto-filter row are checked here so that the handler calls
            ' below switch them on.
            Me.FindPanelItem.Checked = True
            Me.AutoFilterRowItem.Checked = True
            ' These handlers read only their item's Checked property and ignore sender and e, so
            ' calling them with Nothing applies the current item states to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            GridHelper.AddFooterSummary(Me.MainGridView, "Bilgi", String.Empty, 2)
            ' Widths, fixed columns and the memo editor are applied first, and the saved layout is
            ' loaded last.
            GridHelper.ApplyColumnWidths(Me.MainGrid, Me.MainGridView, Me, Me.layoutName, False, False)
            GridHelper.FixColumns(Me.MainGrid, Me.MainGridView, Me.fixedColumns)
            Me.MainGrid.RepositoryItems.Add(Me.memoEditor)
            ' If the query returns no "Temsilci Adı" column, this lookup yields Nothing and the
            ' assignment throws. The Catch then skips the layout load.
            Me.MainGridView.Columns("Temsilci Adı").ColumnEdit = Me.memoEditor
            GridHelper.LoadGridLayoutForForm(Me, Me.MainGridView)
        Catch ex As Exception
            ' Any failure in Load is reported through a timed alert rather than a dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form and bar captions are translated even when loading
            ' failed.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are switched together, and the panel is then shown or
        ' hidden explicitly to match.
        If Me.FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
        ' Log entry code 10 records the caption of the grid's parent control.
        MainMenuHelper.WriteLog(10, "Listele " & Me.MainGrid.Parent.Text)
    End Sub
    Private Sub ExportGridItem_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles ExportGridItem.ItemClick
        Try
            ' TryCast yields Nothing when the main view is not a GridView, and the export is then
            ' skipped. Any exception during export is discarded.
            Dim View As GridView = TryCast(Me.MainGrid.MainView, GridView)
            If View IsNot Nothing Then
                GridHelper.ExportGridView(Me.MainGrid, View, CStr(Me.ComboEditItem.EditValue), False, True)
            End If
        Catch
        End Try
    End Sub
    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Only data rows get a number, and the number is the row handle plus one, so handle 41
        ' displays "42". Negative handles, such as group rows, keep their default indicator text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub LayoutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles LayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.MainGridView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the editor on the second column, or on none when the view has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub
    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, False, False, False)
    End Sub
    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, True, False, False)
    End Sub
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' Checked means row selection and unchecked means cell selection, and the caption is
        ' updated to match.
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Çoklu Satır Seçimine İzin Ver")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Seçim Hücre Sayısı")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.MainGridView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub
    Public Sub ReloadGridPreservingFilter(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it closes even if the rebind fails.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The find text, the filter in both object and string form, and the focused row are
            ' read before rebinding so they can be restored after the data and layout are
            ' reloaded.
            Dim findFilterText As String = Me.MainGridView.FindFilterText
            Dim customFilter As DevExpress.Data.Filtering.CriteriaOperator = Me.MainGridView.ActiveFilterCriteria
            Dim customFilterString As String = Me.MainGridView.ActiveFilterString
            Dim focusedRowHandle As Integer = Me.MainGridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(Me.MainGrid, Me.queryCode)
            GridHelper.LoadGridLayoutForForm(Me, Me.MainGridView)
            Me.MainGridView.FindFilterText = findFilterText
            ' Clearing the find filter and then applying it again makes the search run against the
            ' freshly bound rows.
            Me.MainGridView.ApplyFindFilter(Nothing)
            Me.MainGridView.ApplyFindFilter(findFilterText)
            Me.MainGridView.ActiveFilterCriteria = customFilter
            Me.MainGridView.ActiveFilterString = customFilterString
            ' Fills the auto-filter row cells from the restored filter so that they show the
            ' active conditions.
            Me.MainGridView.GuessAutoFilterRowValuesFromFilter()
            ' The handle is restored by number, so after a rebind it selects whichever row now has
            ' that handle.
            Me.MainGridView.FocusedRowHandle = focusedRowHandle
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Me.MainGridView.OptionsView.ColumnAutoWidth = Me.ColumnAutoWidthItem.Checked
    End Sub
    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
    End Sub
    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = Me.FooterItem.Checked
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        Try
            ' This uses permission 5, not the 235 checked in Load.
            If Not MainMenuHelper.IsFeatureAllowed(5, "VH Amele Tanımlama") Then
                XtraMessageBox.Show(TranslationModule.Translate("Bu Sayfa İçin Yetkiniz Bulunmuyor. Yetki No: ") & 5 & vbCrLf & "Yetki Kontrol Tarihi: " & AppHelper.AppInfo, TranslationModule.Translate("Atlas Bilgi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only Yes continues. No and Cancel both do nothing, and No is the default button.
            If XtraMessageBox.Show(TranslationModule.Translate("Seçili Source Cihazlarını Soru ve Kampanyaya Id Girerek Atamayı Başlatmak İstiyormusunuz?"), TranslationModule.Translate("Atlas Bilgi Soru"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim SDI As Integer
                Dim satirlar As New List(Of String)
                Dim RowDR As System.Data.DataRow
                ' GetSelectedRows is read again on each pass, and every selected row adds one
                ' entry to the list.
                For SDI = 0 To Me.MainGridView.SelectedRowsCount - 1
                    RowDR = Me.MainGridView.GetDataRow(Me.MainGridView.GetSelectedRows()(SDI))
                    ' Single quotes are doubled and a trailing comma is added, so the value ab'c
                    ' becomes the line 'ab''c',.
                    satirlar.Add("'" & RowDR("Şifre").ToString().Replace("'", "''") & "',")
                Next
                ' The log entry and the refresh happen only when the run returns True.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, satirlar, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                    MainMenuHelper.WriteLog(9, String.Empty)
                    ReloadGridPreservingFilter(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            ' Errors from the permission check, the row reading or the script run all end up in
            ' this dialog.
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Atlas Bilgi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub MainGridView_KeyDown(sender As Object, e As KeyEventArgs) Handles MainGridView.KeyDown
        Try
            ' Enter follows the same path as double-clicking and the row action bar item.
            If e.KeyCode = Keys.Enter Then
                MainGridView_DoubleClick(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        ' This item opens FormLauncher.ShowExportDialog for this form and does not close it.
        FormLauncher.ShowExportDialog(Me)
    End Sub

    Private Sub RowActionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RowActionItem.ItemClick
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ProcessSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ProcessSelectedItem.ItemClick
        ' Runs the full ExportMenuItem path, including its permission check and confirmation
        ' prompt.
        ExportMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub GridViewForm2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Called once after Load has already set the find panel from FindPanelItem.
        GridHelper.ToggleFindPanel(Me.MainGridView)
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub GridViewForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the permission-235 message as information without calling IsFeatureAllowed.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Bu Sayfa İçin Yetkiniz Bulunmuyor. Yetki No: ") & 235, TranslationModule.Translate("Atlas Bilgi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub ExitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExitItem.ItemClick
        ' Closing from here also raises FormClosed, which saves the form bounds.
        Me.Close()
    End Sub
End Class
