' Shows one database table in an editable DevExpress grid and lets the user add, delete, edit and
' save rows from toolbar items, context menu items or F5/F6/F7. Load checks module permission 48
' and reads the table schema into listTag. It then queries the grid and applies the column layout,
' which sizes Dsblist and blankList from listl. Edits and deletions are tracked in editedList:
' SaveData passes it to GridHelper.SaveModifiedGridRows, and QueryMainGrid clears it on every
' reload. Closing offers to save pending changes, and after a successful save a LookUpEdit passed
' to the constructor is refreshed and may receive a value read from the table.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordsForm
    Private trTl As LookUpEdit
    ''' <summary>
    ''' Resolved once per instance and shared by the schema read, the grid query, the save call and
    ''' the scalar query run on close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144894249)
    ''' <summary>
    ''' Stays Nothing until Load fills it; if its Fields is Nothing, Load closes the form before any
    ''' query runs.
    ''' </summary>
    Private listTag As ProcessingState.ColumnLists = Nothing
    Private listl As New List(Of String)
    ''' <summary>
    ''' Key column name: used to focus a row on load, to delete and save rows, and to build the
    ''' close-time query.
    ''' </summary>
    Private trl As String                       '传递key
    Private msgletter As String
    Private lastmanWM As String
    Private strSQL As String
    Private queryStr As String
    Private final As String
    Private Dsblist As New List(Of String)
    Private blankList As New List(Of String)
    Private editedList As New List(Of String)
    ''' <summary>
    ''' Row count captured right after the first load. On close, trTl only gets a new value when the
    ''' grid holds more rows than this, e.g. 6 rows now against 5 at load.
    ''' </summary>
    Private defaultValues As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success, so FormClosed touches trTl only when
    ''' something was saved.
    ''' </summary>
    Private setValue As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails so FormClosing skips the save prompt for a form that
    ''' never loaded data.
    ''' </summary>
    Private ibaocun As Boolean = False

    ''' <summary>
    ''' A caption replaces the form text only when non-empty, and a filterValue of "-1" means no row
    ''' is focused on load. The bar item visibility set here is separate from the checked state that
    ''' Load later applies to the grid.
    ''' </summary>
    Public Sub New(Optional keyName As String = "Id", Optional caption As String = "", Optional filterValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional unusedOption As Boolean = True, Optional targetEdit As LookUpEdit = Nothing)
        ' 调用构造函数设计器要求的。
        InitializeComponent()
        trl = keyName
        If caption.Length > 0 Then
            Me.Text = caption
        End If
        trTl = targetEdit
        msgletter = filterValue
        If showFindPanel Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs after closing completes. The lookup is refreshed first so it sees saved rows. If its
    ''' current value then fails validation and rows were added, EditValue is set from a scalar
    ''' query built from trl and tableName.
    ''' </summary>
    Private Sub RecordsForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If setValue = True Then
            If trTl IsNot Nothing Then
                GridHelper.RefreshLookUpValue(trTl)
                If Not GridHelper.ValidateLookUpEdit(trTl, String.Empty, False, False) _
                   And DataView.DataRowCount > defaultValues Then
                    trTl.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & trl & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Yes commits the open editor and current row and saves without a reload. The close is
    ''' cancelled if the row will not commit or changes remain after the save. Cancel keeps the form
    ''' open, and No closes without saving.
    ''' </summary>
    Private Sub RecordsForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ibaocun = True Then
                Return
            End If
            If GridHelper.HasPendingChangesOrDeletions(DataView, editedList) Then
                Dim kuda As Integer = XtraMessageBox.Show(TranslationModule.Translate("数据已在表格中更改，是否要保存修改？"), TranslationModule.Translate("数据已更改"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If kuda = DialogResult.Yes Then
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, editedList) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf kuda = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides Id and sizes the two known columns. If a column is absent, the exception ends the
    ''' method and the remaining steps are skipped.
    ''' </summary>
    Private Sub ArrangeColumns(view As GridView)
        Try
            Me.DataView.Columns("Id").Visible = False
            Me.DataView.Columns("__clmGuid__").Width = 130
            Me.DataView.Columns("__clmman__").Width = 300
        Catch
        End Try
    End Sub

    Private Sub RecordsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Return inside this Try still runs the Finally block, so the form is translated even
            ' when it closes here.
            If Not MainMenuHelper.IsFeatureAllowed(48, "没有打开模块权限，请联系管理员！") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("检查您是否未授权使用模块ID：") & 48 & "!" & vbCrLf & "请联系UB员或" & AppHelper.AppInfo, TranslationModule.Translate("无打开模块权限"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ibaocun = True
                Me.Close()
                Return
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            listTag = DataAccess2.GetTableSchema(tableName)
            If listTag.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("没有检查到任何记录信息！"), TranslationModule.Translate("无打开模块权限"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' Layout values for these two columns must be stored in listTag before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("__clmGuid__", CallerVerifier.GetString2(-1144675345), listTag)
            GridHelper.SetColumnLayoutValue("__clmman__", CallerVerifier.GetString2(-1144146270), listTag)
            ' With a table named T this gives "-1,T". strSQL joins it with the empty queryStr and
            ' "Id", and lastmanWM is passed again to the save call.
            lastmanWM = "-1," & tableName
            queryStr = String.Empty
            final = "Id"
            strSQL = DataAccess.JoinNonEmpty(lastmanWM, queryStr, final)
            QueryMainGrid()
            ' Taken after the query but before any user edits, giving the baseline row count used
            ' on close.
            defaultValues = DataView.DataRowCount
            ' listl.Count is read right after this call to size the two blank lists, so the order
            ' must stay.
            GridHelper.ApplyColumnLayout(DataView, listTag, listl)
            Dsblist = DataAccess.CreateBlankStrings(listl.Count)
            blankList = DataAccess.CreateBlankStrings(listl.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to push the bar items' current checked state onto the grid
            ' options.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ArrangeColumns(DataView)
            DataGrid.ForceInitialize()
            ' Focuses the row whose trl column matches the value passed to the constructor.
            If msgletter <> "-1" Then
                GridHelper.FocusRowByValue(DataView, msgletter, trl)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManagerr, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Old entries in editedList refer to rows that are about to be replaced, so it is cleared
    ''' before the new data source is assigned. The wait form is closed in Finally even when the
    ''' query throws.
    ''' </summary>
    Private Sub QueryMainGrid()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            editedList.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(strSQL, "正在读取请稍后。" & vbNewLine & vbNewLine & "正在导入表格")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        QueryMainGrid()
    End Sub

    ''' <summary>
    ''' Only an explicit Yes deletes. No, Cancel and closing the box all leave the selection
    ''' untouched.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("是否确认要删除所选的项目。"), TranslationModule.Translate("确认删除"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, editedList, trl)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewBarItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both AllowFindPanel and AlwaysVisible are switched together, so the panel cannot be hidden
    ''' while allowed, nor shown while disallowed.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As System.Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As System.Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' The editor is closed and the row committed first, so a value still being typed is included.
    ''' If the row fails validation, nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveData(True)
        End If
    End Sub

    ''' <summary>
    ''' The save button is disabled for the duration and re-enabled in Finally. autoRequery is False
    ''' on close, where the form is going away and a reload is not needed.
    ''' </summary>
    Private Sub SaveData(ByVal autoRequery As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, lastmanWM, trl, listTag, listl, Dsblist, editedList, Nothing, Nothing, False) Then
                setValue = True
                If autoRequery Then QueryMainGrid()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error handling, so a row rejected by ValidateRow simply stays in
    ''' edit without a grid message box.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View1 As GridView = sender
            ' Rejects the row when the __clmGuid__ column is empty.
            GridHelper.ValidateColumnNotEmpty(View1, "__clmGuid__", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion path as the toolbar Delete item.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("是否确认要删除所选的项目。"), TranslationModule.Translate("确认删除"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, editedList, trl)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar item.
    ''' </summary>
    Private Sub RecordsForm_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A DBNull path becomes an empty string before it is passed to the file browser. The browser's
    ''' result is written back to the focused row's __clmman__ cell.
    ''' </summary>
    Private Sub FormatItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles FormatItem.ItemClick
        Try
            Dim but As String = String.Empty
            If Not DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("__clmman__")) Is DBNull.Value Then
                but = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("__clmman__"))
            End If
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("__clmman__"), AppHelper.BrowseForExistingFile(but, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub FormatMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FormatMenuItem.Click
        FormatItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' An integer Tag on the focused column becomes the text editor's maximum length. Abs turns a
    ''' Tag of -50 into 50.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As System.Object, e As System.EventArgs) Handles DataView.ShownEditor
        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf DataView.ActiveEditor Is TextEdit Then
                    Dim TextEdit1 As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                    TextEdit1.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("设置最大长度时出错，原因似乎是：" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The __clmman__ value is handed to Process.Start only when it is not DBNull. Any exception
    ''' from starting it is ignored.
    ''' </summary>
    Private Sub OpenMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenMenuItem.Click
        Try
            If Not DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("__clmman__")) Is DBNull.Value Then
                Process.Start(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("__clmman__")))
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
