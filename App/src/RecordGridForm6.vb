' Shows one table's rows in an editable grid where the user adds, edits, deletes and saves them,
' then refreshes the parent lookup editor or repository it was opened from. Load checks the
' feature permission, reads the schema into _tablelay, builds the _where filter, fills the grid
' through LoadData, applies the column layout (which yields _arrayVisible) and then sets up the
' lookup editor for the LoadDisp column. Deletions are tracked as keys in _ListOldFinds.
' SaveChanges hands those keys, with the layout lists, to SaveModifiedGridRows. A successful
' reload clears the list, and closing with pending changes offers to save first.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Giao diện
''' </summary>
Public NotInheritable Class RecordGridForm6
    ''' <summary>
    ''' Parent lookup editor passed to the constructor; when set, FormClosed refreshes its values so
    ''' it reflects what was saved here.
    ''' </summary>
    Private _EditingFormat As LookUpEdit
    ''' <summary>
    ''' The same identifier goes to GetTableSchema and SaveModifiedGridRows, so loading and saving
    ''' address one table.
    ''' </summary>
    Private _MrName As String = "11231"
    ''' <summary>
    ''' Stays Nothing until Load reads the schema; SaveChanges and the column layout both depend on
    ''' it.
    ''' </summary>
    Private _tablelay As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load; its Count afterwards sizes _arrayType and _arrayEmpty.
    ''' </summary>
    Private _arrayVisible As New List(Of String)
    Private _keyFieldName As String
    Private _focusValue As String
    Private _whereRecType As String
    Private _where As String
    Private _RecTypeValue As String
    Private _whereUoVisi As String
    Private _arrayType As New List(Of String)
    Private _arrayEmpty As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through CollectAndDeleteSelectedRows. HasPendingChangesOrDeletions
    ''' checks the list, SaveModifiedGridRows receives it, and LoadData clears it only after a new
    ''' table is bound.
    ''' </summary>
    Private _ListOldFinds As New List(Of String)
    Private _Repositoryundeleted As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the feature check fails, so FormClosing skips the unsaved-changes prompt for a form
    ''' that never loaded data.
    ''' </summary>
    Private _IsClose As Boolean = False
    ''' <summary>
    ''' Editor for the LoadDisp column; SetupValueColumn binds and registers it.
    ''' </summary>
    Private _LookUpValue As New RepositoryItemLookUpEdit()

    ''' <summary>
    ''' focusValue "-1" means no row is focused after loading, because Load compares against that
    ''' literal. The two Boolean flags only show or hide the toolbar items; the items' Checked state
    ''' later decides whether the find panel and filter row are on.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional caption As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional enableOption As Boolean = True, Optional parentLookUp As LookUpEdit = Nothing, Optional parentRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _keyFieldName = keyField
        If caption.Length > 0 Then Text = caption
        _EditingFormat = parentLookUp
        _Repositoryundeleted = parentRepository
        _focusValue = focusValue
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs only when closing was not cancelled in FormClosing. Saves the window bounds and reloads
    ''' the parent lookup or repository.
    ''' </summary>
    Private Sub RecordGridForm6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _EditingFormat IsNot Nothing Then GridHelper.RefreshLookUpValue(_EditingFormat)
        If _Repositoryundeleted IsNot Nothing Then GridHelper.InitLookUpRepository(_Repositoryundeleted)
    End Sub
    ''' <summary>
    ''' Theo dõi khi đóng
    ''' </summary>
    Private Sub RecordGridForm6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If _IsClose Then Return
            ' On Yes, the open editor is closed and the current row is committed. A failed commit
            ' cancels the close. After the save the check runs again, and anything still pending
            ' keeps the form open. No closes and drops the changes, and Cancel keeps the form
            ' open.
            If GridHelper.HasPendingChangesOrDeletions(RecordsView, _ListOldFinds) Then
                Dim x As Integer = XtraMessageBox.Show(TranslationModule.Translate("Có thay đổi, bạn muốn lưu trước khi thoát?"), TranslationModule.Translate("Đang thay đổi dữ liệu"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If x = Windows.Forms.DialogResult.Yes Then
                    RecordsView.CloseEditor()
                    If RecordsView.UpdateCurrentRow() Then
                        ' False skips the reload, because the form is about to close.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(RecordsView, _ListOldFinds) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf x = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Must run after LoadData, because the column lookups need the bound columns. Any exception
    ''' stops the remaining column tweaks silently.
    ''' </summary>
    Private Sub SetupValueColumn(view As GridView)
        Try
            ' The Tag is read back as the source argument of BindRepositoryLookUpFromFile on the
            ' next line.
            _LookUpValue.Tag = "optisttthadmpt"
            GridHelper.BindRepositoryLookUpFromFile(_LookUpValue, CStr(_LookUpValue.Tag), "ColName", "Name", String.Empty, False, 14)
            GridControl.RepositoryItems.Add(_LookUpValue)
            RecordsView.Columns("LoadDisp").ColumnEdit = _LookUpValue
            RecordsView.Columns("ColName").Visible = False
            RecordsView.Columns("DispName").Width = 220
            RecordsView.Columns("LoadDisp").Width = 70
            RecordsView.Columns("LoadDisp").ToolTip = TranslationModule.Translate("Nhấn Delete để xóa")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RecordGridForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The splash form is closed before the message so it can't hide it.
            If Not MainMenuHelper.IsFeatureAllowed(85, "GridSetting") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Phần mềm chưa được kích hoạt chức năng này, vui lòng liên hệ") & 85 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _IsClose = True
                Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 520, 600)

            ' A schema without Fields closes the form before any data is loaded.
            _tablelay = DataAccess2.GetTableSchema(_MrName)
            If _tablelay.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lấy thông tin bảng Art lỗi"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Return
            End If

            ' Captions are written into the layout before ApplyColumnLayout applies it below.
            GridHelper.SetColumnLayoutValue("DispName", "Tên", _tablelay)
            GridHelper.SetColumnLayoutValue("LoadDisp", "Giá trị", _tablelay)

            _whereRecType = "SetType"
            _RecTypeValue = String.Empty
            _whereUoVisi = "ColName"
            ' Built once here and reused as the filter by every LoadData call; _whereRecType is
            ' also passed to the save.
            _where = DataAccess.JoinNonEmpty(_whereRecType, _RecTypeValue, _whereUoVisi)

            LoadData()
            ' Applied after LoadData, because the grid columns only exist once a table is bound.
            GridHelper.ApplyColumnLayout(RecordsView, _tablelay, _arrayVisible)
            _arrayType = DataAccess.CreateBlankStrings(_arrayVisible.Count)
            _arrayEmpty = DataAccess.CreateBlankStrings(_arrayVisible.Count)
            RecordsView.OptionsView.ColumnAutoWidth = True

            'Ẩn hiển cửa sổ tìm nhanh
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            ' The CheckedChanged events fire only on a change, so both handlers are called
            ' directly to match the view options to the items' initial Checked state.
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupValueColumn(RecordsView)
            ' Forces the grid to build its rows, so FocusRowByValue can find the target row.
            GridControl.ForceInitialize()
            If _focusValue <> "-1" Then GridHelper.FocusRowByValue(RecordsView, _focusValue, _keyFieldName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the captions are translated even when loading failed partway.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a wait form while filling. The Finally block closes it on every path, including the
    ''' early Exit Sub, and the Catch closes it first so the error box is not hidden behind it.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(_where, "Data")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            GridControl.DataSource = table
            ' Cleared only after binding, because the recorded keys refer to rows of the table
            ' just replaced.
            _ListOldFinds.Clear()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Deletes the selected rows after confirmation; any answer other than Yes leaves the rows
    ''' alone. F7 and RefreshMenuItem also reach this handler.
    ''' </summary>
    Private Sub ExitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExitItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận xóa toàn bộ các dòng đã chọn?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return
            ' The keys are recorded in _ListOldFinds, so the next save can act on the removed
            ' rows.
            GridHelper.CollectAndDeleteSelectedRows(RecordsView, _ListOldFinds, _keyFieldName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        RecordsView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments. AlwaysVisible keeps the panel open instead of
    ''' letting it hide.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordsView.OptionsFind.AllowFindPanel = True
            RecordsView.OptionsFind.AlwaysVisible = True
            RecordsView.ShowFindPanel()
        Else
            RecordsView.OptionsFind.AllowFindPanel = False
            RecordsView.OptionsFind.AlwaysVisible = False
            RecordsView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordsView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the cell being edited into the row, and UpdateCurrentRow runs
    ''' ValidateRow. The save, with a reload, happens only if the row commits.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordsView.CloseEditor()
        If RecordsView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' rel chooses whether a successful save reloads the grid. SaveItem is disabled during the save
    ''' and re-enabled in Finally, even if the save throws.
    ''' </summary>
    Private Sub SaveChanges(rel As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordsView, _MrName, _whereRecType, _keyFieldName, _tablelay, _arrayVisible, _arrayType, _ListOldFinds, Nothing, Nothing, False) Then
                ExportHelper.ShowCapacityWarning()
                If rel Then
                    LoadData()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordsView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordsView.InvalidRowException
        ' Stops the grid from showing its own error dialog for a row that failed ValidateRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub RecordsView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordsView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both DispName and LoadDisp are checked, so a row missing either name or value cannot
            ' be committed.
            GridHelper.ValidateColumnNotEmpty(view, "DispName", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "LoadDisp", e, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Same confirm-then-delete path as ExitItem, fired by the Delete key in the grid, as the
        ' LoadDisp tooltip suggests.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận xóa toàn bộ các dòng đã chọn?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(RecordsView, _ListOldFinds, _keyFieldName)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        ' Routes to the delete-confirmation handler, not to LoadData.
        ExitItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordsView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordsView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordsView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordsView.AddNewRow()
    End Sub

    Private Sub RecordsView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordsView.InitNewRow
        Try
            ' Every new row starts with LoadDisp set to 0.
            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns("LoadDisp"), 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordGridForm6_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves, and F7 goes to the delete-selected handler.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            ExitItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
