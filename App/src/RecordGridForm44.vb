' A DevExpress grid form that shows every row of the order_list table and lets the user add, edit,
' delete and save them. Load checks access, reads the table schema, builds the select command,
' fills the grid and records the first row count. Main1 saves through GridHelper using the schema,
' the filter key list, ListA1 and ref_Code_list, which holds keys of rows deleted but not yet
' saved, and sets _boo_switch on success. On closing, pending changes trigger a save prompt. After
' closing, a caller's lookup editor is refreshed and can be set to the newest key.
#Region "匯入"

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

#End Region

Partial Public NotInheritable Class RecordGridForm44

#Region "宣告"

    ''' <summary>
    ''' Editor passed in by the caller. It is touched on close only when at least one save
    ''' succeeded.
    ''' </summary>
    Private target_LookUp As LookUpEdit
    ''' <summary>
    ''' Table name used by the select, the schema read, the save and the MAX query on close.
    ''' </summary>
    Private dt_Main_Table As String = "order_list"
    ''' <summary>
    ''' Filled in Load. If its Fields is Nothing, the form closes before any data is loaded.
    ''' </summary>
    Private dt_Main_Columns As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load. Its count sizes ListA1 and ListA3, so they must be
    ''' created after that call.
    ''' </summary>
    Private dt_filter_key_list As New List(Of String)
    ''' <summary>
    ''' Key column name, "Id" by default. It is used for focusing, for collecting deleted keys, for
    ''' the save, and it is concatenated into the MAX query on close.
    ''' </summary>
    Private str_masterid As String      '對象資料表主鍵
    ''' <summary>
    ''' Key value of the row to focus after load. "-1" means no row is focused.
    ''' </summary>
    Private str_p1 As String
    ''' <summary>
    ''' Base query. It is also handed to the save routine, separately from the full select command.
    ''' </summary>
    Private str_sql_command As String
    Private str_select_command As String
    Private str_assign_condition As String          '分配條件
    Private str_filter_value As String
    Private ListA1 As New List(Of String)
    Private ListA3 As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid and not yet saved. The pending-change check reads it, and
    ''' each successful reload clears it.
    ''' </summary>
    Private ref_Code_list As New List(Of String)
    ''' <summary>
    ''' Row count taken right after the first load. FormClosed compares the final count against it
    ''' to tell whether rows were added.
    ''' </summary>
    Private _db_Item_Count As Integer = 0
    ''' <summary>
    ''' Becomes True only when a save succeeds. It gates the lookup update in FormClosed.
    ''' </summary>
    Private _boo_switch As Boolean = False
    ''' <summary>
    ''' Set when access is denied, so FormClosing closes without the save prompt.
    ''' </summary>
    Private boo_close As Boolean = False

#End Region

    ''' <summary>
    ''' showFind and showFilter only set whether the bar items are visible. Whether the find panel
    ''' and filter row appear follows the items' checked state, which Load applies.
    ''' </summary>
    Public Sub New(Optional masterId As String = "Id", Optional formTitle As String = "", Optional objectKey As String = "-1", Optional showFind As Boolean = True, Optional showFilter As Boolean = True, Optional showDelete As Boolean = True, Optional lookUp As LookUpEdit = Nothing)
        InitializeComponent()
        str_masterid = masterId       '表主鍵
        If formTitle.Length > 0 Then Me.Text = formTitle
        target_LookUp = lookUp
        str_p1 = objectKey     '對象主鍵
        If showFind Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Bounds are saved on every close. Example: 10 rows at load, 2 added and saved, so 12 &gt; 10;
    ''' if the lookup's value then fails validation, it is set to MAX(key). Because "And" does not
    ''' short-circuit, both sides are always evaluated.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _boo_switch Then
            If target_LookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(target_LookUp)
                If Not GridHelper.ValidateLookUpEdit(target_LookUp, String.Empty, False, False) And MainView.DataRowCount > _db_Item_Count Then target_LookUp.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & str_masterid & ") FROM " & dt_Main_Table)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are caught and ignored, so an error here never cancels the close.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If boo_close Then
                Exit Sub
            End If
            ' Default button is No, which closes without saving. Cancel keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(MainView, ref_Code_list) Then
                Dim msg As Integer = XtraMessageBox.Show(TranslationModule.Translate("有資料變更，是否儲存？"), TranslationModule.Translate("提醒"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If msg = System.Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor commits the value still in the cell editor, and UpdateCurrentRow
                    ' runs row validation; a row that fails validation is not saved. The window
                    ' stays open unless the save succeeds.
                    MainView.CloseEditor()
                    If Me.MainView.UpdateCurrentRow() Then
                        ' False skips the reload because the form is about to close. The second
                        ' pending check keeps the window open if the save left anything unsaved.
                        Main1(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainView, ref_Code_list) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf msg = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any missing column throws, and the remaining settings after it are skipped silently.
    ''' </summary>
    Private Sub SetColumnLayout(ByVal view As GridView)
        Try
            MainView.Columns("Id").Visible = False
            MainView.Columns("客戶名稱").Width = 250
            MainView.Columns("簡稱").Width = 100
            MainView.Columns("簡稱").ToolTip = "簡稱:是銷售平台的代碼"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Try
                ' boo_close is set before Close so the closing handler doesn't prompt to save.
                If Not MainMenuHelper.IsFeatureAllowed(52, "拒絕訪問。") Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("拒絕訪問，User權限:") & 52 & vbNewLine & "程式代號:" & AppHelper.AppInfo, TranslationModule.Translate("提醒"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    boo_close = True
                    Me.Close()
                End If
                FormLauncher.RestoreFormBounds(Me, 690, 600)

                dt_Main_Columns = DataAccess2.GetTableSchema(dt_Main_Table)

                If dt_Main_Columns.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("請联络管理员，请注意他们的安全风险。"), TranslationModule.Translate("提醒"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Me.Close()
                    Exit Sub
                End If

                ' Column layout values are written into the schema before ApplyColumnLayout reads
                ' it.
                GridHelper.SetColumnLayoutValue("客戶名稱", "檔案名稱", dt_Main_Columns)
                GridHelper.SetColumnLayoutValue("簡稱", "說明", dt_Main_Columns)

                str_sql_command = "SELECT * FROM " & dt_Main_Table '查詢語句
                str_assign_condition = String.Empty             '分配條件
                str_filter_value = "Id"
                ' The assign condition is empty here, so only the base query and "Id" take part in
                ' the join.
                str_select_command = DataAccess.JoinNonEmpty(str_sql_command, str_assign_condition, str_filter_value)

                Load_Main_data()

                ' Taken before any user edit, this count is the baseline for FormClosed.
                _db_Item_Count = MainView.DataRowCount    '第一次紀錄筆數

                GridHelper.ApplyColumnLayout(MainView, dt_Main_Columns, dt_filter_key_list)
                ListA1 = DataAccess.CreateBlankStrings(dt_filter_key_list.Count)
                ListA3 = DataAccess.CreateBlankStrings(dt_filter_key_list.Count)

                MainView.OptionsView.ColumnAutoWidth = True  '自動調整欄寬

                ' The handlers are called directly with Nothing to apply the items' current
                ' checked state at start-up.
                Show_Filter(Nothing, Nothing)
                Show_Filter1(Nothing, Nothing)           '篩選
                SetColumnLayout(MainView)
                DataGrid.ForceInitialize()
                ' Focusing runs after ForceInitialize so the grid has rows to search. It is
                ' skipped for "-1".
                If str_p1 <> "-1" Then GridHelper.FocusRowByValue(MainView, str_p1, str_masterid)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        Finally
            ' Translation runs even when loading failed or the form was told to close.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub Load_Main_data()
        Try
            ' The Finally block closes the wait form on every path, including the early Exit Sub.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading clears the keys of deleted rows, so deletions that were not yet saved are
            ' dropped. A failed fill gives Nothing and changes neither.
            Dim table As DataTable = DataAccess2.FillDataTable(str_select_command, dt_Main_Table)
            If table Is Nothing Then Exit Sub
            ' Replacing the data source drops any unsaved edits held in the previous table.
            DataGrid.DataSource = table
            ref_Code_list.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the database, discarding unsaved edits and pending deletions.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Load_Main_data()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes continues. No, Cancel and closing the box all leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("是否要刪除該筆項目?"), TranslationModule.Translate("提醒"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainView, ref_Code_list, str_masterid)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both options are set together so the panel stays open while checked and cannot be opened
    ''' while unchecked.
    ''' </summary>
    Private Sub Show_Filter(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged                              '顯示搜尋欄。
        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub Show_Filter1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged                              '顯示篩選列。
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick                                  '儲存資料
        ' CloseEditor commits the open cell value, and UpdateCurrentRow validates the row. A row
        ' that fails validation means no save runs.
        MainView.CloseEditor()
        If Me.MainView.UpdateCurrentRow() Then Main1(True)
    End Sub

    ''' <summary>
    ''' Reload is True from the Save command and False from closing.
    ''' </summary>
    Private Sub Main1(ByVal Reload As Boolean)
        Try
            ' The save button is disabled while the save runs and re-enabled in Finally, whatever
            ' the outcome.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainView, dt_Main_Table, str_sql_command, str_masterid, dt_Main_Columns, dt_filter_key_list, ListA1, ref_Code_list, Nothing, Nothing, False) Then
                _boo_switch = True
                If Reload Then Load_Main_data()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("提醒"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True     '按鈕可用
        End Try
    End Sub

    Private Sub MainView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog. The row stays invalid and
        ' UpdateCurrentRow returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' An empty 客戶名稱 marks the row invalid, which blocks saving it.
            GridHelper.ValidateColumnNotEmpty(view, "客戶名稱", e, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Delete uses the same confirmation and delete routine as the toolbar command.
        If e.KeyCode = Keys.Delete Then             '按下 Delete 按鈕
            If XtraMessageBox.Show(TranslationModule.Translate("是否要刪除該筆項目?"), TranslationModule.Translate("提醒"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainView, ref_Code_list, str_masterid)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        ' This menu item runs the delete command, confirmation included.
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub InsertItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles InsertItem.ItemClick
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar item.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then InsertItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub FormatItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FormatItem.ItemClick
        Try
            Dim sPath As String = String.Empty
            ' A DBNull cell leaves the browse dialog with an empty starting path.
            If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("檔案名稱")) IsNot DBNull.Value Then sPath = MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("檔案名稱"))
            ' Whatever the browse returns is written back to the focused row's 檔案名稱 cell.
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("檔案名稱"), AppHelper.BrowseForExistingFile(sPath, False, String.Empty))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormatMenuItem_Click(sender As Object, e As EventArgs) Handles FormatMenuItem.Click
        FormatItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            ' The column Tag, when it is an Int32, is taken as the text length limit. Example: Tag
            ' 50 gives MaxLength 50, while Tag 100000 is capped to 65536.
            If TypeOf MainView.FocusedColumn.Tag Is Int32 AndAlso TypeOf MainView.ActiveEditor Is TextEdit Then
                Dim mee As RepositoryItemTextEdit = CType(MainView.ActiveEditor, TextEdit).Properties
                mee.MaxLength = Math.Min(CInt(MainView.FocusedColumn.Tag), 65536)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("設置最大長度" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' A DBNull cell is skipped. Any failure to start the file is caught and ignored.
            If Not MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("檔案名稱")) Is DBNull.Value Then
                System.Diagnostics.Process.Start(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("檔案名稱")))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
