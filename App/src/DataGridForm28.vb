' Shows a read-only DevExpress grid, bound from a grid code, with bar items that toggle the find
' panel, group panel, auto-filter row and selection modes, plus commands to add, edit, delete,
' mark, sync, print and export rows. The constructor stores the table, key and option arguments
' and sets each bar item's visibility and checked state. Load then checks permission, binds the
' grid and replays the toggle handlers so the view matches those items. Add and edit open an owned
' RecordEditForm that is given this grid and grid code. Delete and save build SQL from tableName
' and key values, then rebind. On close, bounds are saved and any caller-supplied combo box or
' lookup editor is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm28
    ''' <summary>
    ''' Table name placed directly into the DELETE and UPDATE statements built by the delete and
    ''' save commands.
    ''' </summary>
    Private tableName As String
    Private upperCode As String
    ''' <summary>
    ''' Passed, together with keyField, to JoinSelectedValuesWithPrefix to build the delete
    ''' condition.
    ''' </summary>
    Private idField As String
    ''' <summary>
    ''' Column whose value identifies a row: it is read from the focused row for edit and save, and
    ''' searched in Load when searchColumn is set.
    ''' </summary>
    Private keyField As String
    Private screenId As Integer
    Private columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Passed to every BindGridFromCode call (load, refresh, delete) and handed to RecordEditForm.
    ''' </summary>
    Private gridCode As String
    Private consName As String
    ''' <summary>
    ''' Column-fixing parameter given to GridHelper.FixColumns after the layout is applied.
    ''' </summary>
    Private fixParam As String
    Private activeView As DevExpress.XtraGrid.Views.Base.BaseView
    Private activeColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Optional caller combo box, reloaded on close so it reflects changes made here; Nothing skips
    ''' the reload.
    ''' </summary>
    Private consCombo As System.Windows.Forms.ComboBox
    Private reportLookUpEdit As LookUpEdit
    ''' <summary>
    ''' -1 means no row is focused on load; any other value is turned into a string and looked up in
    ''' the keyField column.
    ''' </summary>
    Private searchColumn As Integer

    Public Sub New(ByVal tableName As String, ByVal gridCode As String, ByVal upperCode As String, ByVal screenId As Integer,
                   ByVal idField As String, ByVal keyField As String, ByVal caption As String, Optional ByVal width As Integer = 1024,
                   Optional ByVal height As Integer = 728, Optional ByVal consName As String = "",
                   Optional ByVal consCombo As System.Windows.Forms.ComboBox = Nothing, Optional ByVal searchColumn As Integer = -1,
                   Optional ByVal reportLookUpEdit As LookUpEdit = Nothing, Optional ByVal fixParam As String = "",
                   Optional ByVal showViewMenu As Boolean = True,
                   Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showGroupPanel As Boolean = True,
                   Optional ByVal showAutoFilterRow As Boolean = True,
                   Optional ByVal showFilterEditor As Boolean = True,
                   Optional ByVal showMultiSelect As Boolean = True,
                   Optional ByVal showMultiSelectMode As Boolean = True,
                   Optional ByVal multiSelect As Boolean = True,
                   Optional ByVal rowSelect As Boolean = True
            )

        InitializeComponent()
        Me.tableName = tableName : Me.idField = idField : Me.keyField = keyField
        Me.upperCode = upperCode : Me.screenId = screenId
        Me.consCombo = consCombo
        Me.reportLookUpEdit = reportLookUpEdit
        Me.searchColumn = searchColumn
        Me.gridCode = gridCode : Me.Text = caption
        Me.consName = consName : Me.fixParam = fixParam
        ' BoolToIndex turns each show flag into an integer that is cast to BarItemVisibility;
        ' GridHelper decides which index is used for each flag.
        ViewSubItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        ' Load reapplies both from these two items, so they are set from the arguments first.
        MultiSelectItem.Checked = multiSelect
        MultiSelectModeItem.Checked = rowSelect

    End Sub

    Private Sub DataGridForm28_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the current bounds, which RestoreFormBounds reads back on the next Load.
        FormLauncher.SaveFormBounds(Me)
        If consCombo IsNot Nothing Then
            DataAccess.ReloadComboBoxBinding(consCombo)
        End If
        ' Like consCombo, the lookup editor is optional and is refreshed only when it was
        ' supplied.
        If reportLookUpEdit IsNot Nothing Then
            GridHelper.RefreshLookUpValue(reportLookUpEdit)
        End If
    End Sub

    Private Sub DataGridForm28_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' When feature 68 is not allowed, any open splash form is closed before the error box
            ' is shown, and then the form is closed.
            If MainMenuHelper.IsFeatureAllowed(68, "SOLBETOR_Gridform") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Yetkiniz bulunmamaktadır. Lütfen ") & 68 & " yetki kodu ile sistem yetkilisine başvurunuz. " &
                                    AppHelper.AppInfo, TranslationModule.Translate("Dikkat"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Applies the bounds saved by SaveFormBounds; 790 and 520 are passed to
            ' RestoreFormBounds as well.
            FormLauncher.RestoreFormBounds(Me, 790, 520)
            ' Fills the layout combo and selects the translated default entry; LayoutItem later
            ' passes this combo's value to ExportGridView.
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("Varsayılan")
            DataAccess2.BindGridFromCode(GridControl, gridCode)
            ' The grid stays read-only; rows are changed only through RecordEditForm or the SQL
            ' commands below.
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            ' The handlers are called with Nothing because they read only their item's Checked
            ' state, so the view takes the states set in the constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            ' Widths and fixed columns are applied after binding, so they act on the columns that
            ' binding produced.
            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, consName, False, False)
            GridHelper.FixColumns(GridControl, GridView, fixParam)

            If searchColumn <> -1 Then
                GridHelper.FocusRowByValue(GridView, CStr(searchColumn), keyField)
            End If


        Catch ex As Exception

            ' Any failure during setup is shown as a timed alert with 10000 passed as its
            ' duration, instead of stopping the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so captions are translated even when setup failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' When checked, the panel is allowed and set always visible; when unchecked, it is
        ' disallowed and hidden, so the user cannot reopen it from the grid.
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
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged

        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked

    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub GridControl_DoubleClick(sender As Object, e As EventArgs) Handles GridControl.DoubleClick
        EditItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub LayoutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles LayoutItem.ItemClick
        Try
            ' TryCast returns Nothing if the main view is not a GridView, and the method then does
            ' nothing; export errors are swallowed by the empty Catch.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(GridControl, view, CStr(ComboEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only data rows have handles of 0 or more, so group and special rows keep their default
        ' indicator; handle 0 is shown as "1".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub ColumnHeaderItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnHeaderItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub
    Private Sub HideAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles HideAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
    Private Sub ShowAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' Checked selects whole rows and the caption offers to turn it off; unchecked falls back
        ' to cell selection and the caption offers to turn it on.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("&Çoklu Seçimi Kapat")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("&Çoklu Seçimi Aç")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it disappears even when rebinding fails; the
            ' failure itself is swallowed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl, gridCode)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub NewWindowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewWindowItem.ItemClick
        Try
            ' True with key 0 opens the editor for a new record; EditItem passes False and the
            ' focused row's key instead.
            Dim addForm As New RecordEditForm(True, screenId, keyField, 0, GridControl, GridView, gridCode)
            Me.AddOwnedForm(addForm)
            addForm.Show()
        Catch
        Finally
            ' Resets the cursor whether or not the editor opened.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub EditItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles EditItem.ItemClick
        Try
            ' CInt reads the keyField cell of the focused row; if there is no focused row or the
            ' value is not numeric, the exception is swallowed and no editor opens.
            Dim addForm As New RecordEditForm(False, screenId, keyField, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns.ColumnByFieldName(Me.keyField))), GridControl, GridView, gridCode)
            Me.AddOwnedForm(addForm)
            addForm.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' The joined text is appended straight after the table name and forms the rest of the
            ' DELETE statement; an empty result means nothing usable was selected and leads to the
            ' failure message.
            Dim McountDel As String = GridHelper.JoinSelectedValuesWithPrefix(GridView, Me.keyField, Me.idField)
            If McountDel.Length > 0 Then
                ' Display texts of the selected STOK_ADI cells are kept in the shared
                ' DataAccess.ControlTypeName and listed in the confirmation text.
                DataAccess.ControlTypeName = GridHelper.JoinSelectedDisplayTexts(GridView, "STOK_ADI", True, True)
                ' No is the default button, and only Yes deletes; No and Cancel both leave the
                ' data unchanged.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Seçili kayıtlar silinecek: {0}"), DataAccess.ControlTypeName),
                    TranslationModule.Translate("Silmek İstediğinize Eminmisiniz"),
                    MessageBoxButtons.YesNoCancel,
                    MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2
                    ) = DialogResult.Yes Then
                    Dim Mdelete As String = " DELETE FROM " & Me.tableName & McountDel
                    DataAccess2.ExecuteNonQueryIsolated(Mdelete)
                    ' Rebinds so deleted rows leave the grid.
                    DataAccess2.BindGridFromCode(GridControl, gridCode)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Silme işlemi başarısız."),
                        TranslationModule.Translate("Dikkat"),
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Errors from the delete or the rebind are shown in a plain message box.
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub NewWindowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewWindowMenuItem.Click
        NewWindowItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenuItem.Click
        EditItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Enter behaves like the edit command on the focused row.
    ''' </summary>
    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                EditItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        End Try

    End Sub

    Private Sub ShowFormItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowFormItem.ItemClick
        AppHost.AppHost.GetPrintScreen().Show(Me)
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Tabloyu eşitlemek istermisiniz"),
                        TranslationModule.Translate("Onay"),
                        MessageBoxButtons.YesNoCancel,
                        MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                ' Any answer other than Yes stops before the sync starts.
                Exit Sub
            End If
            ' Processes the integer ids read by ReadIntList for "Senkron_View"; only a True result
            ' refreshes the grid and shows the success text.
            If SalesReports.ProcessIdsWithProgress(DataAccess2.ReadIntList("Senkron_View"), Nothing) Then
                RefreshItem_ItemClick(Nothing, Nothing)
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Tabloyu eşitleme başarılı"), 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Tabloyu eşitleme gerçekleştirilemedi"), 10000)
            End If
        Catch
        End Try

    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try

            ' Builds an UPDATE that sets Checkbox to 1 where CHECKBOX_ID equals the focused row's
            ' keyField value, and stores it in the shared ControlTypeName.
            DataAccess.ControlTypeName = CStr("UPDATE " & Me.tableName & " SET Checkbox = 1 WHERE CHECKBOX_ID = " & GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(Me.keyField)) & " ")
            ' IsDirty picks the executor: the transactional call with the stored connection
            ' string, or the progress call with an empty second argument; both get 0 and 30.
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
            Else
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
            End If
            ' Rebinds so the marked row shows its new state.
            RefreshItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DataGridForm28_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 only shows the permission message with code 68 and does nothing else.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Yetkiniz bulunmamaktadır. Lütfen ") & 68,
                            TranslationModule.Translate("Dikkat"),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End If
    End Sub

End Class
