' Shows the rows of one table's view in a DevExpress grid, lets the user add, edit and delete
' them, and writes the changes back through GridHelper. On load it checks the feature permission
' and reads the table schema into columnLists. It then builds the query from the view name and
' sort column, loads the rows and applies the column layout. Deleted rows only record their keys
' in deletedKeys until SaveData passes them to SaveModifiedGridRows, and every reload clears that
' list. Closing with pending changes prompts the user, and after a successful save the caller's
' lookup editor or repository item is refreshed.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class RecordEditorForm3
    ''' <summary>
    ''' Caller's lookup editor, refreshed in FormClosed after a save; it may be Nothing when the
    ''' form was opened standalone.
    ''' </summary>
    Dim targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Fixed table used for the schema read, the view name, the MAX key query and the save.
    ''' </summary>
    Dim tableName As String = "Unit_ID"
    ''' <summary>
    ''' Filled by GetTableSchema in Load; a Nothing Fields list closes the form before any data is
    ''' loaded.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout, after which its count sizes newValues and oldValues.
    ''' </summary>
    Dim fieldNames As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    Dim titleText As String
    Dim keyFieldName As String
    Dim displayName As String
    Dim captionText As String
    Dim focusValue As String
    Dim viewName As String
    ''' <summary>
    ''' Built once in Load from viewName, filterText and sortColumn, and reused by every LoadData
    ''' call.
    ''' </summary>
    Dim queryText As String
    Dim filterText As String
    Dim sortColumn As String
    ''' <summary>
    ''' Passed to SaveModifiedGridRows on every save, so it must be sized from fieldNames before the
    ''' first save.
    ''' </summary>
    Dim newValues As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    Dim oldValues As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved; HasPendingChangesOrDeletions also reads
    ''' it when deciding whether to prompt on close.
    ''' </summary>
    Dim deletedKeys As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    Dim pendingKeys As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    Dim removedKeys As System.Collections.Generic.List(Of String) = New Generic.List(Of String)
    Dim targetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; FormClosed compares the current count against it to
    ''' tell whether rows were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success, and it gates the refresh of the
    ''' caller's lookups in FormClosed.
    ''' </summary>
    Dim dataSaved As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails, so the close that follows skips the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim skipClosePrompt As Boolean = False

    ''' <summary>
    ''' str_ID names the key column, and levelError is the key value to focus after loading, where
    ''' "!" skips focusing. hienMaCot and hienPhuTung decide whether the find-panel and auto-filter
    ''' toggles appear. lueTo and c1 are the caller's lookups to refresh after a save.
    ''' </summary>
    Public Sub New(Optional ByVal str_ID As String = "Id", Optional ByVal form_Title As String = "", Optional ByVal datTen As String = "", Optional ByVal levelError As String = "-1", Optional ByVal hienMaCot As Boolean = True, Optional ByVal hienPhuTung As Boolean = True, Optional ByVal hienThoDi As Boolean = True, Optional ByVal lueTo As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal c1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyFieldName = str_ID
        ' An empty title keeps the caption set by the designer.
        If form_Title.Length > 0 Then
            Me.Text = form_Title
        End If
        targetLookUpEdit = lueTo
        targetRepositoryLookUp = c1
        focusValue = levelError
        displayName = datTen
        If (hienMaCot) Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If (hienPhuTung) Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub
#Region "Form Events"
    ''' <summary>
    ''' Window bounds are saved on every close, but the lookups are refreshed only when at least one
    ''' save succeeded.
    ''' </summary>
    Private Sub RecordEditorForm3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved = True Then
            If targetLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(targetLookUpEdit)
                ' And evaluates both sides. The new key is chosen only when the caller's current
                ' value fails validation and rows were added; for example, 5 rows at load and 6
                ' now selects MAX of the key column.
                If (GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) = False) And (MainGridView.DataRowCount > initialRowCount) Then
                    targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & keyFieldName & ") FROM " & tableName)
                End If
            End If
            If targetRepositoryLookUp IsNot Nothing Then
                GridHelper.InitLookUpRepository(targetRepositoryLookUp)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Yes saves and cancels the close if the row cannot be committed or changes remain after
    ''' saving. No closes without saving, and Cancel keeps the form open. Any exception is
    ''' swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub RecordEditorForm3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If (skipClosePrompt = True) Then
                Exit Sub
            End If
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) = True Then
                Dim valuess As Integer = XtraMessageBox.Show(TranslationModule.Translate("Dữ liệu đã bị thay đổi." & vbCrLf & "Bạn có muốn lưu dữ liệu trước khi thoát hay không?"), TranslationModule.Translate("Hỏi ý kiến"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' DialogResult and MsgBoxResult share the numeric values for Yes and Cancel, so
                ' the result of XtraMessageBox can be compared with them.
                If valuess = MsgBoxResult.Yes Then
                    MainGridView.CloseEditor()
                    If MainGridView.UpdateCurrentRow() Then
                        ' False skips the reload, because the form is about to close.
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf valuess = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
    Private Sub PrepareForm()
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Missing columns throw into the empty Catch, so the remaining width settings are then
    ''' skipped.
    ''' </summary>
    Private Sub SetupColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' The image column is kept only as the sort key and is hidden from view.
            MainGridView.Columns("image").Visible = False
            MainGridView.Columns("Name").Width = 90
            MainGridView.Columns("Desc").Width = 550

        Catch ex As Exception

        End Try
    End Sub
    Private Sub RecordEditorForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            If Not MainMenuHelper.IsFeatureAllowed(237, "RecordEditorForm3") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bản quyền không hợp lệ - Không khởi tạo function = ") & CStr(237) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so that FormClosing returns at once instead of prompting.
                skipClosePrompt = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 800, 720)
            columnLists = DataAccess2.GetTableSchema(tableName)
            If IsNothing(columnLists.Fields) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vùng dữ liệu chưa tồn tại. Bạn vui lòng tạo mới!"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("Name", "", columnLists)
            GridHelper.SetColumnLayoutValue("Desc", "", columnLists)
            ' For example, tableName "Unit_ID" gives the view "Anhcot_Unit_ID"; reads use this
            ' view while saves receive both names.
            viewName = "Anhcot_" & tableName
            filterText = String.Empty
            sortColumn = "image"
            queryText = DataAccess.JoinNonEmpty(viewName, filterText, sortColumn)
            LoadData()
            ' Captured after the first load and before any user edit, as the baseline for the
            ' added-rows check in FormClosed.
            initialRowCount = MainGridView.DataRowCount
            GridHelper.ApplyColumnLayout(MainGridView, columnLists, fieldNames)
            newValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            oldValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly, with Nothing arguments they never read, so the
            ' grid matches the initial toggle states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            PrepareForm()
            SetupColumns(MainGridView)
            DataGrid.ForceInitialize()
            ' With the default "-1" a focus attempt is still made; only "!" skips it.
            If focusValue <> "!" Then
                GridHelper.FocusRowByValue(MainGridView, focusValue, keyFieldName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form is translated even when loading failed part way.
            TranslationModule.TranslateForm(Me, Manager, Nothing)

        End Try

    End Sub
    ''' <summary>
    ''' Clearing deletedKeys before rebinding discards deletions that were not saved, because the
    ''' fresh data already contains those rows again. Load errors are swallowed, and Finally always
    ''' closes the wait form.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(queryText, "")
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub
    ''' <summary>
    ''' Only Yes proceeds; the selected rows leave the grid, and their keys wait in deletedKeys
    ''' until the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa dữ liệu"), TranslationModule.Translate("Yêu cầu xác nhận"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyFieldName)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both the print and the print preview items open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Also called from Load with Nothing arguments, so the code reads only the item's Checked
    ''' state.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor pushes the open editor's value into the row, and UpdateCurrentRow runs
    ''' ValidateRow; nothing is saved while the current row is invalid.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then
            SaveData(True)
        End If
    End Sub
    ''' <summary>
    ''' bs decides whether the grid reloads after a successful save. SaveItem is disabled during the
    ''' save to block a second click, and Finally re-enables it even when the save throws.
    ''' </summary>
    Private Sub SaveData(ByVal bs As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, viewName, keyFieldName, columnLists, fieldNames, newValues, deletedKeys, Nothing, Nothing, False) = True Then
                dataSaved = True
                If bs = True Then
                    LoadData()
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub MainGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
    End Sub
    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog, so a row failing ValidateRow stays focused
    ''' without a popup.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Name and Desc must both be non-empty before a row can be committed.
    ''' </summary>
    Private Sub MainGridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim bdv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(bdv, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(bdv, "Desc", e, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key follows the same confirm-then-collect path as the toolbar's delete item.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If (XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa dữ liệu"), TranslationModule.Translate("Yêu cầu xác nhận"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyFieldName)
            End If
        End If
    End Sub
    Private Sub ContextSaveMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextDeleteMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextAddMenuItem_Click(sender As Object, e As EventArgs) Handles ContextAddMenuItem.Click
        MainGridView.AddNewRow()
    End Sub
    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' An Integer column Tag is used as the editor's maximum text length; Math.Abs means a Tag of
    ''' -20 also gives 20.
    ''' </summary>
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer Then
                If TypeOf MainGridView.ActiveEditor Is TextEdit Then
                    Dim riteNumber As RepositoryItemTextEdit = CType(CType(MainGridView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit)
                    riteNumber.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("MainGridView_ShownEditor: " & ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub MainGridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainGridView.InitNewRow
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, reusing the toolbar handlers with Nothing arguments.
    ''' </summary>
    Private Sub RecordEditorForm3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub


End Class
