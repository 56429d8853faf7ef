' Shows the rows of one database table that belong to the TableId passed to the constructor, in an
' editable DevExpress grid where rows can be added, edited, deleted and saved. Load reads the
' table schema, builds m_SQL from the table name, a where clause containing TableId and a field
' string, and LoadData fills the grid from it. Deletions are queued in configDel and written,
' together with edited rows, by GridHelper.SaveModifiedGridRows in SaveData. New rows get TableId
' in InitNewRow so they match the same filter. On close, unsaved work triggers a Yes/No/Cancel
' prompt, and after any successful save the optional LookUpEdit passed in is refreshed and may
' receive a value read back from the table.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Public NotInheritable Class RecordGridForm13
    Dim lookup As LookUpEdit
    ''' <summary>
    ''' Base table name: Load reads its schema, SaveData writes to it, and FormClosed queries it.
    ''' m_TableName is this name with a prefix added in Load.
    ''' </summary>
    Dim m_TableNameInput As String = CallerVerifier.GetString2(-1144906779)
    Dim m_RecordInput As ProcessingState.ColumnLists = Nothing
    Dim m_FieldsInput As New List(Of String)
    Dim m_FieldKey As String
    Dim IDNameData As String ' giá trị khoá chính cần chọn
    Dim m_TableName As String
    Dim m_SQL As String
    Dim m_WhereString As String
    Dim m_Field As String
    Dim ArrList As New List(Of String)
    Dim ArrListType As New List(Of String)
    ' Xoá
    Dim configDel As New List(Of String)
    ''' <summary>
    ''' Grid row count taken right after the first load. FormClosed compares it with the current
    ''' count, so with 10 rows loaded and 12 at close, the lookup can be given a new value.
    ''' </summary>
    Dim datamax As Integer = 0
    ''' <summary>
    ''' Set after any successful save, whether rows were inserted or not, and never reset.
    ''' FormClosed only touches the lookup when it is True.
    ''' </summary>
    Dim inserted As Boolean = False
    Dim TableId As Integer

    ''' <summary>
    ''' id names the key column used for focusing, deleting, saving and the closing query. idvalue
    ''' "-1" means no row is focused on load. lookupedit may be Nothing, in which case closing does
    ''' not touch any lookup.
    ''' </summary>
    Sub New(modu As Integer, Optional id As String = "Id", Optional title As String = "", Optional idvalue As String = "-1", Optional ByVal iSsearchall As Boolean = True, Optional ByVal show As Boolean = True, Optional ByVal iSexport As Boolean = True, Optional ByVal lookupedit As LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_FieldKey = id
        TableId = modu
        'Gán tiêu đề 
        If title.Length > 0 Then Text = title
        lookup = lookupedit
        IDNameData = idvalue
        ' These lines set only whether the toolbar toggles are shown. Load applies their Checked
        ' state to the grid separately.
        If iSsearchall Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If show Then Me.AutoFilterItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub RecordGridForm13_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If (inserted) Then
            If (Not lookup Is Nothing) Then ' combo
                GridHelper.RefreshLookUpValue(lookup)
                ' giá trị chọn sau khi chèn
                If (Not GridHelper.ValidateLookUpEdit(lookup, String.Empty, False, False)) And MainGridView.DataRowCount > datamax Then
                    ' The scalar query is built from two strings around the key column and the
                    ' base table name, and its integer result becomes the lookup's value.
                    lookup.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & m_FieldKey & CallerVerifier.GetString2(-1144201438) & m_TableNameInput)
                End If
            End If
        End If
    End Sub

    Private Sub RecordGridForm13_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only for pending edits or queued deletions. Yes saves, No closes
            ' and discards them, and Cancel keeps the form open. No is the default button.
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, configDel) Then
                Dim response As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If response = DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    ' If the current row fails validation or the save fails, the form stays open.
                    If MainGridView.UpdateCurrentRow() Then
                        ' False skips the reload, because the form is about to close. The check
                        ' that follows keeps the form open if anything is still unsaved after the
                        ' save.
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, configDel) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf response = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CustomizeGridView(ByVal View As GridView)
        Try
            ' Both hidden columns are named by GetString2 strings. The first is the same column as
            ' m_Field in Load, and the second is the one InitNewRow fills with TableId.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144216835)).Visible = False
            ' If any column is missing, the exception skips the remaining width settings and a
            ' 10-second alert is shown.
            MainGridView.Columns("ma_dm").Width = 130
            MainGridView.Columns("ten_dm").Width = 100
            MainGridView.Columns("ghi_chu").Width = 300
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordGridForm13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            m_RecordInput = DataAccess2.GetTableSchema(m_TableNameInput)
            ' Without a schema, nothing else can be built. Exit Sub stops the rest of Load on a
            ' closing form, but the Finally block still translates the form.
            If m_RecordInput.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Captions are stored in m_RecordInput here so that ApplyColumnLayout can apply them
            ' to the grid after the data is loaded.
            GridHelper.SetColumnLayoutValue("ma_dm", CallerVerifier.GetString2(-1144246832), m_RecordInput)
            GridHelper.SetColumnLayoutValue("ghi_chu", CallerVerifier.GetString2(-1144146270), m_RecordInput)
            GridHelper.SetColumnLayoutValue("ten_dm", CallerVerifier.GetString2(-1144256242), m_RecordInput)

            m_TableName = CallerVerifier.GetString2(-1144906798) & m_TableNameInput
            ' TableId is placed inside the where clause, so only rows carrying this TableId are
            ' loaded.
            m_WhereString = CallerVerifier.GetString2(-1144906853) & CStr(TableId) & CallerVerifier.GetString2(-1144100262)
            m_Field = CallerVerifier.GetString2(-1144101327)
            m_SQL = DataAccess.JoinNonEmpty(m_TableName, m_WhereString, m_Field)

            LoadData()
            ' This count is taken after LoadData and before any user edits, which is the baseline
            ' FormClosed relies on.
            datamax = MainGridView.DataRowCount
            GridHelper.ApplyColumnLayout(MainGridView, m_RecordInput, m_FieldsInput)
            ' One blank string is created per schema field kept by ApplyColumnLayout. ArrList is
            ' passed to SaveModifiedGridRows.
            ArrList = DataAccess.CreateBlankStrings(m_FieldsInput.Count)
            ArrListType = DataAccess.CreateBlankStrings(m_FieldsInput.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Both handlers are called with Nothing because they only read the toggles' Checked
            ' state, which keeps the grid in step with the toolbar at start.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            CustomizeGridView(MainGridView)
            ' The grid is forced to initialize before FocusRowByValue searches its rows for
            ' IDNameData in the key column.
            DataGrid.ForceInitialize()
            If IDNameData <> "-1" Then
                GridHelper.FocusRowByValue(MainGridView, IDNameData, m_FieldKey)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Reloading drops any deletions queued but not yet saved, so Refresh discards them
            ' along with other unsaved edits.
            configDel.Clear()

            ' Any failure while filling is swallowed. The Finally block still closes the wait
            ' form, so it never stays on screen.
            DataGrid.DataSource = DataAccess2.FillDataTable(m_SQL, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim MyResponse As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If MyResponse = Windows.Forms.DialogResult.Yes Then
                ' Selected rows are collected into configDel by key. Nothing is removed from the
                ' database until SaveData runs.
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, configDel, m_FieldKey)
            End If
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the open cell edit. UpdateCurrentRow then raises ValidateRow, and a
        ' rejected row stops the save.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then SaveData(True)
    End Sub

    Private Sub SaveData(Optional ByVal isRefresh As Boolean = True)
        Try
            ' The button is disabled while saving and re-enabled in Finally, even when the save
            ' throws.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, m_TableNameInput, m_TableName, m_FieldKey, m_RecordInput, m_FieldsInput, ArrList, configDel, Nothing, Nothing, False) Then

                inserted = True

                If isRefresh = True Then
                    ' The reload after a save shows the stored values and clears configDel.
                    LoadData()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog when ValidateRow rejects a
        ' row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim View As GridView = sender
            ' kiem tra bat buoc nhap
            GridHelper.ValidateColumnNotEmpty(View, "ma_dm", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "ghi_chu", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        'Ấn phím xoá ở đây
        If e.KeyCode = Keys.Delete Then
            ' This uses the same confirmation and queueing as DeleteItem_ItemClick, but without a
            ' Try block.
            Dim MyResponse As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If MyResponse = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, configDel, m_FieldKey)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        MainGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub
    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        ' Giving the new row this form's TableId makes it match the where clause, so it is still
        ' shown after a save reloads the grid.
        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144216835)), TableId)
    End Sub

    Private Sub RecordGridForm13_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Add new
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        'Save
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        'Delete
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub OpenFolderItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles OpenFolderItem.ItemClick
        Try
            Dim PathFile As String
            Dim site As String = String.Empty
            ' Here ghi_chu holds a file path. A DBNull cell leaves the browse start path empty.
            If Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu")) Is DBNull.Value Then
                site = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu")))
            End If
            ' The last used folder is stored per form under Me.Name & "BDHC" in
            ' DataAccess.SettingsKey. An empty string is used when no folder has been stored.
            PathFile = CStr(DataAccess.SettingsKey.GetValue(Me.Name & "BDHC", String.Empty))
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu"), AppHelper.BrowseForExistingFile(site, False, PathFile))

            PathFile = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu")))
            ' The chosen file's directory is remembered for the next browse. For example, a value
            ' of C:\docs\a.pdf stores C:\docs, and an empty cell stores nothing.
            If PathFile.Length > 0 Then
                PathFile = System.IO.Path.GetDirectoryName(PathFile)
                DataAccess.SettingsKey.SetValue(Me.Name & "BDHC", PathFile, RegistryValueKind.String)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenFolderMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFolderMenuItem.Click
        OpenFolderItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenFileMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileMenuItem.Click
        Try
            If Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu")) Is DBNull.Value Then
                ' The cell's path is passed to Process.Start. Any error, such as a missing file,
                ' is ignored.
                Process.Start(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("ghi_chu")))
            End If
        Catch
        End Try
    End Sub
    Private Sub OpenFileItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFileItem.ItemClick
        OpenFileMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
