' Shows rows bound under the WinName key in a read-only DevExpress grid, and lets the user add,
' edit and delete them through RecordEditorForm14 and a DELETE statement. The constructor only
' stores table, key and filter settings and sets which toolbar items are visible. The Load handler
' checks the feature allowance, restores bounds and binds the grid. It then replays each toolbar
' toggle handler so the view matches the items' checked state, and only after that sizes columns
' and focuses a row. Delete and refresh rebind the grid here, and on close the form saves its
' bounds and refreshes whichever owner control was passed in.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm15

    ''' <summary>
    ''' Table named in the DELETE statement; delete is the only code that uses it.
    ''' </summary>
    Dim MainTable As String
    Dim IdField As String
    ''' <summary>
    ''' Passed with KeyColumn to the helper that turns the selected rows into the text appended to
    ''' the DELETE statement.
    ''' </summary>
    Dim ValuePrefix As String
    Dim KeyColumn As String
    ''' <summary>
    ''' Only forwarded to RecordEditorForm14 for add and edit.
    ''' </summary>
    Dim PermissionId As Integer
    Dim ColumnLayout As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Key passed to every BindGridFromCode call and to each editor form, so binding, refresh and
    ''' editing all work on the same grid definition.
    ''' </summary>
    Dim WinName As String
    ''' <summary>
    ''' Used only as an argument to ApplyColumnWidths during Load.
    ''' </summary>
    Dim WhereSql As String
    ''' <summary>
    ''' Holds the wherePredefined argument and is passed only to FixColumns.
    ''' </summary>
    Dim WinSkin As String
    Dim ActiveView As BaseView
    Dim ActiveColumn As GridColumn
    ''' <summary>
    ''' Owner controls stay Nothing unless the caller supplies them; the one that is set is reloaded
    ''' when this form closes.
    ''' </summary>
    Dim OwnerCombo As ComboBox
    Dim OwnerLookUp As LookUpEdit
    ''' <summary>
    ''' Key value to focus after loading; the default -1 means no row is focused.
    ''' </summary>
    Dim correctValue As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because every toolbar item and MainGridView touched
    ''' below is created there.
    ''' </summary>
    Sub New(tablename As String, Wingrid As String, FieldId As String, PermId As Integer, prefix As String, keyFieldName As String, formCaption As String, Optional _width As Integer = 1024, Optional _height As Integer = 728, Optional wherensql As String = "", Optional cmb As ComboBox = Nothing, Optional cid As Integer = -1, Optional lkh As LookUpEdit = Nothing, Optional wherePredefined As String = "", Optional showMainMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True, Optional showMultiSelectMode As Boolean = True, Optional multiRow As Boolean = True, Optional rowSelectMode As Boolean = True)
        InitializeComponent()
        MainTable = tablename
        ValuePrefix = prefix
        KeyColumn = keyFieldName
        IdField = FieldId
        PermissionId = PermId
        OwnerCombo = cmb
        OwnerLookUp = lkh
        correctValue = cid
        WinName = Wingrid
        Text = formCaption
        WhereSql = wherensql
        WinSkin = wherePredefined
        MainSubItem.Visibility = CType(GridHelper.BoolToIndex(showMainMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        ' This initial selection setup does not last, because Load calls
        ' MultiSelectItem_CheckedChanged and MultiSelectModeItem_CheckedChanged, which reset both
        ' options from the toolbar items' checked state.
        Me.MainGridView.OptionsSelection.MultiSelect = multiRow
        If rowSelectMode = True Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub


    ''' <summary>
    ''' Runs after the form is gone, so an owner combo or lookup picks up records added or deleted
    ''' here.
    ''' </summary>
    Private Sub RecordListForm15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If Not OwnerCombo Is Nothing Then DataAccess.ReloadComboBoxBinding(OwnerCombo)
        If Not OwnerLookUp Is Nothing Then GridHelper.RefreshLookUpValue(OwnerLookUp)
    End Sub

    Private Sub RecordListForm15_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When the allowance check fails, the splash screen is closed before the stop message
            ' so the message is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(88, "442455") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("لن تتمكن من تشغيل برنامج البيع يجب تجديد الترخيص الخاص بك برقم ") + CStr(88) + " في تاريخ : " + AppHelper.AppInfo, TranslationModule.Translate("تجديد الترخيص"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            End If
            ' The last two arguments are passed as the fallback width and height to the helper.
            FormLauncher.RestoreFormBounds(Me, 750, 520)
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("جميع الأعمدة")
            ' Binding comes before the column steps below, because column widths, fixed columns
            ' and row focus all need the bound columns to exist.
            DataAccess2.BindGridFromCode(DataGrid, WinName)
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' Calling the toggle handlers directly, with Nothing arguments, makes the view match
            ' each toolbar item's designer checked state. Those handlers never read their
            ' arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            btnShowGroupPanel_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, WhereSql, False, False)
            GridHelper.FixColumns(DataGrid, MainGridView, WinSkin)
            ' Focus is by text comparison, so correctValue is converted with CStr; for example 42
            ' is looked up as "42" in the KeyColumn column.
            If Not correctValue = -1 Then GridHelper.FocusRowByValue(MainGridView, CStr(correctValue), KeyColumn)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This is in Finally, so the form is translated even when loading throws partway.
            TranslationModule.TranslateForm(Me, Me.ToolbarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both AllowFindPanel and AlwaysVisible are switched together with the show or hide call, so
    ''' the panel neither stays open nor can be reopened once the item is unchecked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If

    End Sub

    Private Sub btnShowGroupPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub barPrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Double-click reuses the edit handler, so it follows the same focused-row checks.
    ''' </summary>
    Private Sub DataGrid_DoubleClick(sender As Object, e As EventArgs) Handles DataGrid.DoubleClick
        btnEditSlectedRow_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ExportGrid(sender As Object, e As ItemClickEventArgs) Handles ApplyItem.ItemClick
        Try
            Dim View As GridView = TryCast(DataGrid.MainView, GridView)
            If View Is Nothing Then Return
            ' The current text of the combo item is passed as a string. It holds the translated
            ' default set in Load until the user picks another entry.
            GridHelper.ExportGridView(DataGrid, View, CStr(ComboEditItem.EditValue), False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Only data rows with a non-negative handle get a number, and it is 1-based: handle 0
        ' shows "1" and handle 9 shows "10". Group rows and other special rows with negative
        ' handles keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ShowCustomization(sender As Object, e As ItemClickEventArgs) Handles QuickFilterItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub btnOpenFilterFieldOfEditor_Click(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second column; with fewer than two the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption and the selection mode are changed together, so the item's label always matches
    ''' the mode now in effect.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("مرشح")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("تحديد الخلايا")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub


    Private Sub btnRefrechGrid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so a failed rebind still removes it before the
            ' alert is shown.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, WinName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub btnNewAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        Try

            ' True with id 0 opens the editor in add mode. The grid and view are passed so the
            ' editor can work on the same grid this form shows.
            Dim Dadding As New RecordEditorForm14(True, PermissionId, KeyColumn, 0, DataGrid, MainGridView, WinName)
            ' As an owned form the editor stays above this form and is closed along with it.
            AddOwnedForm(Dadding)
            Dadding.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub btnEditSlectedRow_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditItem.ItemClick

        Try


            ' The editor opens only if the focused row's key value converts with CInt. With no
            ' focused row no editor is shown, and a non-numeric key makes the conversion throw.
            If IsNothing(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns.ColumnByFieldName(KeyColumn))) Then Return
            ' The key is read a second time after the Nothing check above, then converted to the
            ' record id for edit mode (False).
            Dim Dediting As New RecordEditorForm14(False, PermissionId, KeyColumn, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns.ColumnByFieldName(KeyColumn))), DataGrid, MainGridView, WinName)
            AddOwnedForm(Dediting)
            Dediting.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try


    End Sub

    Private Sub btnDeleteSlectedRow_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' An empty result means no selected row gave a key value, and that case goes to the
            ' Else branch without any database call.
            Dim sid As String = GridHelper.JoinSelectedValuesWithPrefix(MainGridView, KeyColumn, ValuePrefix)
            If sid.Length > 0 Then

                ' The joined display texts are stored in the shared DataAccess.ControlTypeName and
                ' then shown in the confirmation prompt.
                DataAccess.ControlTypeName = GridHelper.JoinSelectedDisplayTexts(MainGridView, "بيان", True, True)

                ' The default button is Button2, so pressing Enter does not delete; only an
                ' explicit Yes proceeds, and No or Cancel leave the data untouched.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل تريد الحذف  : {0} .  تأكيد الاختيار"), DataAccess.ControlTypeName), TranslationModule.Translate("تأكيد الحذف"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The statement is the table name followed directly by the helper's text, so
                    ' that text must supply the condition that limits the rows removed.
                    Dim dAr As String = "DELETE FROM " + MainTable + sid
                    DataAccess2.ExecuteNonQueryIsolated(dAr)
                    ' The grid is rebound only after a delete, so the removed rows disappear from
                    ' the view.
                    DataAccess2.BindGridFromCode(DataGrid, WinName)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("لم يتم تحديد أي سجل"), TranslationModule.Translate("تجديد الترخيص"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The context menu items delegate to the toolbar handlers, so both paths behave the same.
    ''' </summary>
    Private Sub ContextAddItem_Click(sender As Object, e As EventArgs) Handles ContextAddItem.Click
        btnNewAdd_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextEditItem_Click(sender As Object, e As EventArgs) Handles ContextEditItem.Click
        btnEditSlectedRow_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteItem.Click
        btnDeleteSlectedRow_ItemClick(Nothing, Nothing)
    End Sub
End Class
