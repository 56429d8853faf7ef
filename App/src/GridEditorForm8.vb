' Edits one database table in a DevExpress grid. On load the form checks the feature permission,
' reads the table schema, builds a select query and fills the grid through LoadData, then lays out
' the columns and focuses the row the caller asked for. Edits and deletions stay in the grid and
' in deletedKeys until SaveData passes them to GridHelper.SaveModifiedGridRows, and a successful
' save sets dataChanged. On closing, the form offers to save pending work; after it has closed, a
' changed table refreshes the calling look-up editor or repository item. Toolbar items,
' context-menu items and the F5, F6 and F7 keys all lead to the same add, save and delete
' handlers.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Public NotInheritable Class GridEditorForm8

    Private parentLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table edited by this form, used for the schema read, the select query, the save call and the
    ''' max-id query run after closing.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144255356)
    ''' <summary>
    ''' Schema returned by GetTableSchema in Load; if its Fields is Nothing, loading stops and the
    ''' form closes.
    ''' </summary>
    Dim tableColumns As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count then sizes the rowValues buffers.
    ''' </summary>
    Private columnNames As New List(Of String)
    Dim parentId As String
    Dim idColumn As String
    Dim relatedColumn As String
    Dim relatedTable As String
    Dim selectedId As String
    Dim selectQuery As String
    Dim loadQuery As String
    Dim whereClause As String
    Dim orderByClause As String
    ''' <summary>
    ''' Sized to one blank string per column after the layout is applied; only rowValues is passed
    ''' to the save call.
    ''' </summary>
    Dim rowValues As New List(Of String)
    Dim rowValues2 As New List(Of String)
    ''' <summary>
    ''' Id values of rows removed with CollectAndDeleteSelectedRows, held until the next save;
    ''' LoadData clears this list, so a reload drops any deletions not yet saved.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Dim auxKeys As New List(Of String)
    Dim auxKeys2 As New List(Of String)
    ''' <summary>
    ''' In-grid look-up editor of the caller, reinitialized in FormClosed once data has been saved.
    ''' </summary>
    Dim parentRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ' Khai báo biến đếm dòng
    Dim initialRowCount As Integer = 0
    ' Lưu trạng thái đã có thay đổi về data
    Dim dataChanged As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing closes without asking to save.
    ''' </summary>
    Dim skipClosePrompt As Boolean = False

    ''' <summary>
    ''' caption replaces the designer text only when it is not empty, and selectedValue "-1" means
    ''' no row is focused after loading. The two flags only show or hide the toolbar buttons;
    ''' whether the find panel and auto-filter row actually appear follows each button's Checked
    ''' state, which Load applies.
    ''' </summary>
    Public Sub New(Optional idColumnName As String = "Id", Optional formCaption As String = "", Optional relatedColumnName As String = "", Optional selectedValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional extraOption As Boolean = True,
                  Optional parentEdit As LookUpEdit = Nothing, Optional parentRepositoryEdit As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        idColumn = idColumnName
        If formCaption.Length > 0 Then Me.Text = formCaption
        parentLookUp = parentEdit
        parentRepositoryLookUp = parentRepositoryEdit
        selectedId = selectedValue
        relatedColumn = relatedColumnName
        ' Hiện button Find
        If showFindPanel = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ' Hiện button AutoFilter
        If showAutoFilter = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Form bounds are saved on every close, but the caller's editors are refreshed only when at
    ''' least one save succeeded during this session.
    ''' </summary>
    Private Sub GridEditorForm8_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataChanged = True Then
            ' Trạng thái Closed có thay đổi
            If parentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' If the look-up's current value no longer validates and the grid holds more rows
                ' than at load, for example 10 rows at load and 11 at close, the look-up is set to
                ' the result of max(idColumn) on the table.
                If GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) = False And GridView.DataRowCount > initialRowCount Then
                    parentLookUp.EditValue = DataAccess2.ExecuteScalarInt("select max( " & idColumn & " ) from " & tableName)
                End If
            End If
            If parentRepositoryLookUp IsNot Nothing Then
                GridHelper.InitLookUpRepository(parentRepositoryLookUp)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The prompt appears only while the grid has unsaved edits or pending deletions. Yes commits
    ''' the open editor and saves without reloading; No closes and loses the changes.
    ''' </summary>
    Private Sub GridEditorForm8_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If skipClosePrompt = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, deletedKeys) = True Then
                Dim result = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn lưu trước khi thoát"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    ' If the current row fails validation, or anything is still pending after the
                    ' save, closing is cancelled so the user can fix it; errors are swallowed, so
                    ' closing then goes ahead.
                    If Me.GridView.UpdateCurrentRow = True Then SaveData(False) Else e.Cancel = True
                    If GridHelper.HasPendingChangesOrDeletions(Me.GridView, deletedKeys) = True Then e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    ' Cancel keeps the form open; No closes and drops the changes.
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ' Hàm khởi động khi gọi form, khởi tạo các giá trị ban đầu
    Private Sub InitializeDefaults()
        Try
        Catch
        End Try
    End Sub
    ' Hàm thiết lập Grid
    Private Sub ConfigureGrid(view As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Hides the key column and fixes the widths of two others; if a column is missing, the
        ' empty catch skips the remaining settings.
        Try
            ' Ẩn cột khóa chính
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144115265)).Width = 80
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144030224)).Width = 490
        Catch
        End Try
    End Sub

    Private Sub GridEditorForm8_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try ' Bọc thép không được crash khi Load Form
            ' On a denied permission for feature 237, the splash screen is closed, a message names
            ' the feature, and skipClosePrompt stops the closing prompt.
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn không có quyền sử dụng chức năng ") & CStr(237) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
            End If
            ' Kích thước form chuẩn, nên giữ kích thước này
            FormLauncher.RestoreFormBounds(Me, 800, 720)
            tableColumns = DataAccess2.GetTableSchema(tableName)
            If tableColumns.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không có dữ liệu "), TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Sắp xếp hiển thị, Set order cho câu query
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), tableColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144246832), tableColumns)
            selectQuery = CallerVerifier.GetString2(-1144880604) & tableName
            whereClause = String.Empty ' Where
            orderByClause = CallerVerifier.GetString2(-1144101327)
            ' LoadData reruns this same query on every reload; the where clause is empty, so all
            ' rows are read, ordered by the order clause.
            loadQuery = DataAccess.JoinNonEmpty(selectQuery, whereClause, orderByClause)
            ' Load dữ liệu ban đầu vào Grid
            LoadData()
            ' Row count right after the first load, compared in FormClosed to detect added rows.
            initialRowCount = GridView.DataRowCount ' Lưu số dòng
            ' Thiết lập Grid
            GridHelper.ApplyColumnLayout(GridView, tableColumns, columnNames)
            ' Must come after ApplyColumnLayout, because the buffer length is taken from
            ' columnNames.
            rowValues = DataAccess.CreateBlankStrings(columnNames.Count)
            rowValues2 = DataAccess.CreateBlankStrings(columnNames.Count)
            ' Luôn hiển thị khi có dữ liệu
            GridView.OptionsView.ColumnAutoWidth = True
            ' The CheckedChanged handlers ignore sender and e, so calling them with Nothing
            ' applies the buttons' current Checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            InitializeDefaults()
            ConfigureGrid(GridView)
            'Chuẩn bị dữ liệu ban đầu
            GridControl.ForceInitialize()
            ' A row is focused only when the caller passed an id other than the default "-1".
            If selectedId <> "-1" Then GridHelper.FocusRowByValue(GridView, selectedId, idColumn)
        Catch ex As Exception
            ' Any load error ends in a timed alert instead of a crash; Finally still translates
            ' the form's texts.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form is shown while the query runs and is closed in Finally even when the
            ' fill fails; a failure leaves the previous data source in place.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            GridControl.DataSource = DataAccess2.FillDataTable(loadQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes proceeds; No and Cancel both leave the rows as they are. Checked rows are removed
    ''' from the grid and their ids go to deletedKeys, and the database changes only on the next
    ''' save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa những dòng đã check "), TranslationModule.Translate("Yêu cầu xác nhận"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, idColumn)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Find panel state follows the toolbar button, both when the user toggles it and when Load
    ''' calls this handler.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being typed, and UpdateCurrentRow runs ValidateRow; saving and
    ''' reloading happen only if the row passes.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow = True Then SaveData(True)
    End Sub

    ''' <summary>
    ''' The Save button is disabled for the duration of the save so it can't be clicked again, and
    ''' Finally re-enables it. dataChanged is set only when the save reports success; the closing
    ''' path passes False because the form is about to close.
    ''' </summary>
    Private Sub SaveData(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectQuery, idColumn, tableColumns, columnNames, rowValues, deletedKeys, Nothing, Nothing, False) = True Then
                dataChanged = True
                If reload = True Then
                    LoadData()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's built-in invalid-row dialog, so the row stays focused without
    ''' a message box.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ' Validate trước khi cập nhật giá trị
    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        ' Both of these columns must be non-empty before the row is accepted into the data source.
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key gives the same confirm-then-collect flow as the Delete toolbar item.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Các xử lý khi xóa bằng delete button
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa những dòng đã check "), TranslationModule.Translate("Yêu cầu xác nhận"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, idColumn)
        End If
    End Sub

    ''' <summary>
    ''' Context-menu items reuse the toolbar handlers, passing Nothing because those handlers don't
    ''' read their arguments.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    ' Add New row from menu
    Private Sub AddRowMenuItem_Click(sender As Object, e As System.EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub
    ' Chọn tất cả Row
    Private Sub SelectAllMenuItem_Click(sender As Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' When the focused column's Tag holds an Integer, that value becomes the text editor's
    ''' MaxLength; for example, a Tag of 50 stops input at 50 characters. Columns whose Tag is not
    ''' an Integer are left unchanged.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Không cho nhập quá số kí tự trong Data Type của Colum
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim editorProperties = CType(CType(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
                editorProperties.MaxLength = CInt(Math.Min(CInt(GridView.FocusedColumn.Tag), 2147483647))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Đã xảy ra lỗi: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes checked rows, going through the same handlers as the
    ''' toolbar.
    ''' </summary>
    Private Sub GridEditorForm8_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub


End Class
