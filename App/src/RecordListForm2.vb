' Lists records in a read-only DevExpress grid bound through a grid code, with bar toggles for the
' find panel, grouping, auto-filter and selection, and actions to create, edit, copy, delete,
' reload and export rows. The constructor only stores settings and sets which bar items are
' visible. The Load handler checks feature access, binds the grid, and then replays the toggle
' handlers so the view matches the items' checked states. Create and edit open an owned
' RecordEditForm7 that receives this form's grid, view and grid code, while delete and copy run
' SQL and then rebind through the same grid code. On close, the form saves its bounds and
' refreshes the combo box or lookup editor it was opened for.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordListForm2
    ''' <summary>
    ''' Table name that DeleteItem_ItemClick places directly after DELETE FROM.
    ''' </summary>
    Private TableName As String
    Private DisplayFormat As String
    ''' <summary>
    ''' Passed with KeyField to GridHelper.JoinSelectedValuesWithPrefix when building the delete
    ''' statement, and read nowhere else here.
    ''' </summary>
    Private KeyColumn As String
    ''' <summary>
    ''' Grid field holding the record key. Edit and copy read it from the focused row as an Integer,
    ''' delete collects it over the selected rows, and Load uses it to find the row for LitColumn.
    ''' </summary>
    Private KeyField As String
    ''' <summary>
    ''' Passed unchanged to every RecordEditForm7 this form opens.
    ''' </summary>
    Private TypeColumn As Integer
    Private ColumnLayout As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()
    ''' <summary>
    ''' Code handed to DataAccess2.BindGridFromCode on load, reload and after delete, and also
    ''' passed to RecordEditForm7.
    ''' </summary>
    Private GridCode As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths once the grid is bound.
    ''' </summary>
    Private WindowsOrder As String
    ''' <summary>
    ''' Passed to GridHelper.FixColumns after the column widths are applied.
    ''' </summary>
    Private KeyDesc As String
    Private SourceView As BaseView
    Private LookupColumn As GridColumn
    ''' <summary>
    ''' Combo box whose binding is reloaded when this form closes, so records changed here show up
    ''' in it.
    ''' </summary>
    Private LookupSide As ComboBox
    ''' <summary>
    ''' Lookup editor whose value is refreshed when this form closes.
    ''' </summary>
    Private LookupEdit As LookUpEdit
    ''' <summary>
    ''' Key value of the row to focus after loading. The default of -1 means no row is focused.
    ''' </summary>
    Private LitColumn As Integer

    ''' <summary>
    ''' Only stores arguments and configures the bar and selection options, and no data is loaded
    ''' until the Load event. mMultiSelect and _RowSelect set both the grid option and the matching
    ''' item's checked state, so the replay in Load keeps them consistent.
    ''' </summary>
    Public Sub New(ByVal _TableName As String, ByVal _GridCode As String, ByVal _DisplayFormat As String, _
                    ByVal _TypeColumn As Integer, ByVal _KeyColumn As String, ByVal _KeyField As String, _
                    ByVal _FormCaption As String, Optional ByVal _Width As Integer = 1024, Optional ByVal _Height As Integer = 728, _
                    Optional ByVal _Order As String = "", Optional ByVal _LookupSide As ComboBox = Nothing, _
                    Optional ByVal _Column As Integer = -1, Optional ByVal _Edit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal _KeyDesc As String = "", _
                    Optional ByVal _AllowView As Boolean = True, Optional ByVal _AllowFind As Boolean = True, Optional ByVal _AllowGroup As Boolean = True, _
                 Optional ByVal _AllowAutoFilter As Boolean = True, Optional ByVal _AllowFilter As Boolean = True, Optional ByVal _AllowMultiSelect As Boolean = True, _
                 Optional ByVal _AllowSelectMode As Boolean = True, Optional ByVal mMultiSelect As Boolean = True, Optional ByVal _RowSelect As Boolean = True)
        InitializeComponent()

        TableName = _TableName
        KeyColumn = _KeyColumn
        KeyField = _KeyField
        DisplayFormat = _DisplayFormat
        TypeColumn = _TypeColumn
        LookupSide = _LookupSide
        LookupEdit = _Edit
        LitColumn = _Column
        GridCode = _GridCode
        Text = _FormCaption
        WindowsOrder = _Order
        KeyDesc = _KeyDesc

        ' Each allow flag goes through GridHelper.BoolToIndex to choose the item's visibility.
        ' Hiding an item does not switch off its option, because Load still applies the item's
        ' checked state.
        Me.ViewMenu.Visibility = GridHelper.BoolToIndex(_AllowView)
        Me.FindPanelItem.Visibility = GridHelper.BoolToIndex(_AllowFind)
        Me.GroupPanelItem.Visibility = GridHelper.BoolToIndex(_AllowGroup)
        Me.AutoFilterItem.Visibility = GridHelper.BoolToIndex(_AllowAutoFilter)
        Me.FilterEditorItem.Visibility = GridHelper.BoolToIndex(_AllowFilter)
        Me.MultiSelectItem.Visibility = GridHelper.BoolToIndex(_AllowMultiSelect)
        Me.MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(_AllowSelectMode)

        Me.RecordView.OptionsSelection.MultiSelect = mMultiSelect
        Me.MultiSelectItem.Checked = mMultiSelect
        Me.MultiSelectModeItem.Checked = _RowSelect

        ' The same mode is set again by MultiSelectModeItem_CheckedChanged during Load, which also
        ' sets the item's caption.
        If _RowSelect Then
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Saves the bounds first, then refreshes whichever caller control was supplied. Either, both
    ''' or neither may be set.
    ''' </summary>
    Private Sub RecordListForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If LookupSide IsNot Nothing Then DataAccess.ReloadComboBoxBinding(LookupSide)
        If LookupEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(LookupEdit)
    End Sub

    Private Sub RecordListForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Without access to feature 75, any splash screen is closed, a warning naming menu 75
            ' and the application info is shown, and the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(75, "RecordList") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No access to menu ") & 75 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 800, 520)
            ' The export format list gets its default items, with the translated Excel entry
            ' preselected. ExportItem_ItemClick reads this value.
            GridHelper.AddDefaultComboItems(CType(Me.ComboEditItem.Edit, RepositoryItemComboBox))
            Me.ComboEditItem.EditValue = TranslationModule.Translate("Excel")
            DataAccess2.BindGridFromCode(Me.RecordGrid, GridCode)
            ' The grid is read-only, so records change only through RecordEditForm7, delete and
            ' copy.
            Me.RecordView.OptionsBehavior.Editable = False
            Me.RecordView.OptionsFind.HighlightFindResults = True
            ' These handlers read only the items' Checked states and ignore their arguments, so
            ' calling them with Nothing applies the designer and constructor states to the view.
            ' Mode is set before multi-select.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            ' Widths and column fixes come after binding because the columns exist only once the
            ' grid code has been bound.
            GridHelper.ApplyColumnWidths(Me.RecordGrid, Me.RecordView, Me, WindowsOrder, False, False)
            GridHelper.FixColumns(Me.RecordGrid, Me.RecordView, KeyDesc)
            ' For example, a LitColumn of 42 is passed as "42" and looked up in the KeyField
            ' column.
            If Not LitColumn = -1 Then GridHelper.FocusRowByValue(Me.RecordView, CStr(LitColumn), KeyField)
        Catch ex As Exception
            ' Any failure above shows its message in an alert with a 10000 argument instead of
            ' raising it, and the form is still translated in Finally.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.ItemBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' When checked, the find panel is both allowed and kept always visible. Unchecking clears both
    ''' settings and hides it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            Me.RecordView.OptionsFind.AllowFindPanel = True
            Me.RecordView.OptionsFind.AlwaysVisible = True
            Me.RecordView.ShowFindPanel()
        Else
            Me.RecordView.OptionsFind.AllowFindPanel = False
            Me.RecordView.OptionsFind.AlwaysVisible = False
            Me.RecordView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.RecordView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.RecordView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.RecordView.ShowPrintPreview()
    End Sub

    Private Sub RecordGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles RecordGrid.DoubleClick
        EditItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ExportItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' Export runs only when the main view is a GridView, and otherwise returns without a
            ' message. The format string comes from ComboEditItem.
            Dim view As GridView = TryCast(Me.RecordGrid.MainView, GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(Me.RecordGrid, view, CStr(Me.ComboEditItem.EditValue), False, True)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub RecordView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles RecordView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Shows 1-based row numbers, so handle 0 displays "1". Negative handles, such as group
        ' rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ToggleItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ToggleItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.RecordView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.RecordView)
    End Sub

    Private Sub ClearFilterItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
        ' Clear and expand both call SetColumnsVisibility and differ only in the first flag, False
        ' here and True in ExpandItem_ItemClick.
        GridHelper.SetColumnsVisibility(Me.RecordView, False, False, False)
    End Sub

    Private Sub ExpandItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.RecordView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' Checked means row selection, and unchecked means cell selection. The caption is
        ' retranslated on each change.
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("&Header Panel")
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("&Cell Select")
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.RecordView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form covers the rebind. CloseForm runs in Finally on both the success and
            ' the failure path.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(Me.RecordGrid, GridCode)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString())
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.RecordView.OptionsView.ColumnAutoWidth = Me.AutoWidthItem.Checked
    End Sub

    Private Sub CreateItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CreateItem.ItemClick
        Try
            ' A new editor opens only when ActivateOwnedForm returns False. The True flag and key
            ' 0 mark a new record.
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordEditForm7") Then
                Dim editForm As New RecordEditForm7(True, TypeColumn, KeyField, 0, Me.RecordGrid, Me.RecordView, GridCode)
                Me.AddOwnedForm(editForm)
                editForm.Show()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub EditItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles EditItem.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordEditForm7") Then
                ' The focused row's KeyField value is converted with CInt. If no row is focused or
                ' the value is not numeric, the exception is caught and no editor opens.
                ' Double-click, the Enter key and the context menu all route here.
                Dim editForm As New RecordEditForm7(False, TypeColumn, KeyField, CInt(Me.RecordView.GetRowCellValue(Me.RecordView.FocusedRowHandle, Me.RecordView.Columns.ColumnByFieldName(KeyField))), Me.RecordGrid, Me.RecordView, GridCode)
                Me.AddOwnedForm(editForm)
                editForm.Show()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' The returned text supplies everything after the table name in the statement. An
            ' empty result means no rows are selected and leads to the warning below.
            Dim keyList As String = GridHelper.JoinSelectedValuesWithPrefix(Me.RecordView, KeyField, KeyColumn)
            If keyList.Length > 0 Then
                ' The Name display texts of the selected rows are joined, kept in
                ' DataAccess.BaseUrl, and formatted into the confirmation prompt.
                DataAccess.BaseUrl = GridHelper.JoinSelectedDisplayTexts(Me.RecordView, "Name", True, True)
                ' The default button is the second one, No. Only Yes deletes, and the grid is
                ' rebound afterwards so deleted rows disappear.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Delete {0}?"), DataAccess.BaseUrl), TranslationModule.Translate("Confirm"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Dim sql As String = "DELETE FROM " & TableName & keyList
                    DataAccess2.ExecuteNonQueryIsolated(sql)
                    DataAccess2.BindGridFromCode(Me.RecordGrid, GridCode)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Select the records to delete first."), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub CreateMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateMenuItem.Click
        CreateItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub EditMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditMenuItem.Click
        EditItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RecordView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RecordView.KeyDown
        Try
            ' Enter on the grid opens the editor for the focused row. Any error is ignored.
            If e.KeyCode = Keys.Return Then EditItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AboutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AboutItem.ItemClick
        AppHost.AppHost.AboutForm.Show(Me)
    End Sub

    Private Sub CopyItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CopyItem.ItemClick
        Try
            Dim procName As String
            ' Local mode calls the procedure with the dbo schema prefix. For a focused key of 42
            ' in remote mode, the statement is "EXEC CopyRecord 42;".
            If DataAccess.IsLocalMode Then
                procName = "dbo.CopyRecord"
            Else
                procName = "CopyRecord"
            End If
            DataAccess.BaseUrl = "EXEC " & procName & " " & CInt(Me.RecordView.GetRowCellValue(Me.RecordView.FocusedRowHandle, Me.RecordView.Columns(KeyField))) & ";"
            ' Local mode runs the statement through the transaction helper with
            ' DataAccess.SelectCommand, and other modes run it through the progress helper. Both
            ' receive the arguments 0 and 30.
            If DataAccess.IsLocalMode Then
                DataAccess.ExecuteNonQueryTransactionAt(DataAccess.BaseUrl, DataAccess.SelectCommand, 0, 30)
            Else
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.BaseUrl, String.Empty, 0, 30)
            End If
            ' Reloads so the copied record appears, with the wait form shown during the rebind.
            ReloadItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub CopyMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyMenuItem.Click
        CopyItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RecordListForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F9 only shows a message naming menu 75 and takes no other action.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("No access to menu ") & 75, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub
End Class
