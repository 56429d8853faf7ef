' A DevExpress grid form for maintaining the "Artikel" table. On load it reads the table schema,
' sets captions, loads all rows ordered by Id and restores window bounds. Edits, additions and
' deletions stay in the grid until a save hands them to GridHelper.SaveModifiedGridRows; deleted
' keys are held in _deletedRowObjects until then. A successful save sets _saveFlag, and on close
' that flag makes the form refresh whichever lookup editor or repository item opened it. Closing
' with unsaved work prompts to save, discard or stay.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditForm
#Region "Class Member Declarations"
    Private _lookUpEdit As LookUpEdit
    Private _tableName As String = "Artikel"
    ''' <summary>
    ''' Schema loaded from the table on form load; caption settings are written into it before
    ''' GridHelper.ApplyColumnLayout reads it, and it is passed again on every save.
    ''' </summary>
    Private _columns As ProcessingState.ColumnLists = Nothing
    Private _fieldNames As New List(Of String)
    Private _tableKey As String
    Private _tableKeyValue As String
    Private _selectSql As String
    Private _querySql As String
    Private _whereClause As String
    Private _orderClause As String
    ''' <summary>
    ''' Both lists are recreated on load with one blank entry per name in _fieldNames, so they
    ''' always match the field count of the current layout.
    ''' </summary>
    Private _newRowValues As New List(Of String)
    Private _saveRowValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet deleted in the database; LoadData clears it, so
    ''' a refresh drops any deletions that were not saved.
    ''' </summary>
    Private _deletedRowObjects As New List(Of String)
    Private _repositoryItemLookUpEdit As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Number of rows present right after the first load; at close, a larger count is taken as a
    ''' sign that rows were added.
    ''' </summary>
    Private _newRowId As Integer = 0
    ''' <summary>
    ''' Set only after a successful save; the close handler refreshes the calling lookup controls
    ''' only when it is True.
    ''' </summary>
    Private _saveFlag As Boolean = False
    Private _repositoryItemComboBox As New RepositoryItemComboBox
    ''' <summary>
    ''' Set when the trial check closes the form during load, so the closing handler skips the save
    ''' prompt.
    ''' </summary>
    Private _gridClosing As Boolean = False

#End Region

#Region "Constructor Form"

    ''' <summary>
    ''' keyName names the key column and defaults to "Id"; key "-1" means no row should be focused
    ''' on load. The addRow flag controls whether FindItem is shown, and editRow controls
    ''' AutoFilterItem.
    ''' </summary>
    Public Sub New(Optional ByVal keyName As String = "Id",
                   Optional ByVal formName As String = "",
                   Optional ByVal key As String = "-1",
                   Optional ByVal addRow As Boolean = True,
                   Optional ByVal editRow As Boolean = True,
                   Optional ByVal deleteRow As Boolean = True,
                   Optional ByVal targetLookUpEdit As LookUpEdit = Nothing,
                   Optional ByVal targetRepositoryItem As RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _tableKey = keyName
        ' An empty formName keeps the designer caption.
        If formName.Length > 0 Then Me.Text = formName
        _lookUpEdit = targetLookUpEdit
        _repositoryItemLookUpEdit = targetRepositoryItem
        _tableKeyValue = key
        If addRow Then
            FindItem.Visibility = BarItemVisibility.Always
        Else
            FindItem.Visibility = BarItemVisibility.Never
        End If
        If editRow Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

#End Region

#Region "Class Member Functions"
    ''' <summary>
    ''' Runs after closing is confirmed, so window bounds are saved even when nothing changed.
    ''' </summary>
    Private Sub GridEditForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If _saveFlag Then
            If _lookUpEdit IsNot Nothing Then
                Call GridHelper.RefreshLookUpValue(_lookUpEdit)
                ' When the refreshed lookup no longer holds a valid value and rows were added, the
                ' highest key in the table is selected; for example, 10 rows at load and 12 at
                ' close select the MAX key.
                If Not GridHelper.ValidateLookUpEdit(_lookUpEdit, String.Empty, False, False) And DataView.DataRowCount > _newRowId Then
                    _lookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & _tableKey & ") FROM " & _tableName)
                End If
            End If
            If _repositoryItemLookUpEdit IsNot Nothing Then
                ' The repository item is rebuilt so that other grids using it pick up the saved
                ' rows.
                Call GridHelper.InitLookUpRepository(_repositoryItemLookUpEdit)
            End If
        End If
    End Sub

    Private Sub GridEditForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The trial check has already decided to close the form, so no prompt is shown.
            If _gridClosing Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataView, _deletedRowObjects) Then
                ' Yes/No/Cancel with No as the default; No lets the form close and discards the
                ' changes.
                Dim msgResult As Integer = XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda ingin Menyimpan perubahan pada baris ini?"),
                                                               TranslationModule.Translate("Konfirmasi"),
                                                               MessageBoxButtons.YesNoCancel,
                                                               MessageBoxIcon.Question,
                                                               MessageBoxDefaultButton.Button2)

                If msgResult = DialogResult.Yes Then
                    ' The open cell editor is committed and the current row is validated first.
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, and the
                    ' form then stays open.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then
                        ' No reload here because the form is closing. A failed save keeps it open.
                        SaveChanges(False)
                        ' Anything still pending after the save means the save failed, so closing
                        ' is cancelled to avoid losing the work.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, _deletedRowObjects) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf msgResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Every width is set inside one Try, so if a column is missing, the lines after it are skipped
    ''' without any message.
    ''' </summary>
    Private Sub SetColumnWidths(view As GridView)
        Try
            Me.DataView.Columns("Id").Visible = False
            Me.DataView.Columns("KodeArtikel").Width = 160
            Me.DataView.Columns("NamaArtikel").Width = 135
            Me.DataView.Columns("KategoriArtikel").Width = 80
            Me.DataView.Columns("Keterangan").Width = 230
            Me.DataView.Columns("PeltavoLink").Width = 300
            Me.DataView.Columns("MidtransLink").Width = 300
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The Keterangan cells get a combo box filled from AppHelper.GetPrinterNamesWithExtras. The
    ''' item must be added to the grid's RepositoryItems before it is used as the column's editor.
    ''' </summary>
    Private Sub SetupKeteranganEditor()
        Try
            Call GridHelper.FillRepositoryComboBoxItems(_repositoryItemComboBox,
                                                        AppHelper.GetPrinterNamesWithExtras(True, False), True, 12)
            Me.DataGrid.RepositoryItems.Add(_repositoryItemComboBox)
            Me.DataView.Columns("Keterangan").ColumnEdit = _repositoryItemComboBox
        Catch
        End Try
    End Sub

    Private Sub GridEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If the feature check fails, the splash is closed before the message so the message
            ' box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(90, "Trial") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Lisensi sudah expired sejak ") & 90 & " hari yang lalu!" & Chr(13) & "Hubungi ke " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _gridClosing = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 690, 700)

            ' A schema with no Fields means it could not be read, and the form closes before any
            ' query runs.
            _columns = DataAccess2.GetTableSchema(_tableName)
            If _columns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Load data default failed!"),
                                    TranslationModule.Translate("Error"),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Each call pairs a database column with the caption shown in the grid.
            Call GridHelper.SetColumnLayoutValue("KodeArtikel", "Kode", _columns)
            Call GridHelper.SetColumnLayoutValue("PeltavoLink", "Peltavo", _columns)
            Call GridHelper.SetColumnLayoutValue("NamaArtikel", "Nama", _columns)
            Call GridHelper.SetColumnLayoutValue("Keterangan", "Keterangan", _columns)
            Call GridHelper.SetColumnLayoutValue("KategoriArtikel", "Kategori", _columns)
            Call GridHelper.SetColumnLayoutValue("MidtransLink", "Midtrans", _columns)

            _selectSql = "SELECT * FROM " & _tableName
            _whereClause = String.Empty
            _orderClause = "Id"
            ' The where clause is empty, so the query selects every row of the table ordered by
            ' Id.
            _querySql = DataAccess.JoinNonEmpty(_selectSql, _whereClause, _orderClause)
            ' Data has to be bound before the row count is taken and before the layout is applied
            ' to the columns it creates.
            LoadData()
            _newRowId = DataView.DataRowCount

            Call GridHelper.ApplyColumnLayout(DataView, _columns, _fieldNames)

            ' Sized from _fieldNames after ApplyColumnLayout has been given the list.
            _newRowValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            _saveRowValues = DataAccess.CreateBlankStrings(_fieldNames.Count)

            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the check handlers directly makes the find panel and auto-filter row match
            ' the check items' initial state.
            Call FindItem_CheckedChanged(Nothing, Nothing)
            Call AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Call SetupKeteranganEditor()
            Call SetColumnWidths(DataView)

            ' Forces the grid to build its rows now, so that FocusRowByValue can locate the row
            ' that was asked for.
            DataGrid.ForceInitialize()

            If _tableKeyValue <> "-1" Then Call GridHelper.FocusRowByValue(DataView, _tableKeyValue, _tableKey)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs in Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a fresh table. Any failure is swallowed, and the
    ''' Finally block closes the wait form either way.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared together with the reload because the deleted rows come back from the
            ' database.
            _deletedRowObjects.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(_querySql, "Table")

        Catch

        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin ingin menghapus baris yang dipilih?"), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' Removes the selected rows from the grid and records their key values for the next
            ' save.
            Call GridHelper.CollectAndDeleteSelectedRows(DataView, _deletedRowObjects, _tableKey)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Enabling the find panel also keeps it visible; disabling hides it and blocks it from being
    ''' reopened.
    ''' </summary>
    Private Sub FindItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindItem.CheckedChanged
        If FindItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The save button stays disabled during the save so it cannot start a second save. Pass
    ''' reload=False when the form is about to close.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False

            ' Inserts, updates and deletes are all sent through the helper with the current
            ' schema, key and deleted-key list; a True result means success.
            If GridHelper.SaveModifiedGridRows(Me,
                                          DataView,
                                          _tableName,
                                          _selectSql,
                                          _tableKey,
                                          _columns,
                                          _fieldNames,
                                          _newRowValues,
                                          _deletedRowObjects,
                                          Nothing,
                                          Nothing,
                                          False) Then
                _saveFlag = True
                If reload Then Call LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Turns off the grid's own error dialog for rows rejected by ValidateRow; the row stays in
    ''' edit and UpdateCurrentRow returns False.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' KodeArtikel, NamaArtikel and KategoriArtikel must not be empty before a row can be
    ''' committed.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            Call GridHelper.ValidateColumnNotEmpty(view, "KodeArtikel", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "NamaArtikel", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "KategoriArtikel", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Uses the same confirmation as the toolbar Delete, and anything other than Yes leaves the
        ' rows alone.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin ingin menghapus baris yang dipilih?"), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            Call GridHelper.CollectAndDeleteSelectedRows(DataView, _deletedRowObjects, _tableKey)
        End If
    End Sub

#End Region

#Region "MenuStrip"

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Call SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Call DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub
#End Region

    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        ' New rows start with category 1, so the KategoriArtikel check is already met.
        DataView.SetRowCellValue(e.RowHandle, DataView.Columns("KategoriArtikel"), 1)
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the toolbar handlers.
    ''' </summary>
    Private Sub GridEditForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a file browser at the current PeltavoLink value, or at an empty path when the cell is
    ''' DBNull, and writes the result back into the focused row.
    ''' </summary>
    Private Sub OpenItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenItem.ItemClick
        Try
            Dim filePath As String = String.Empty
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("PeltavoLink")) IsNot DBNull.Value Then
                filePath = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("PeltavoLink")))
            End If
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("PeltavoLink"), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub OpenMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenuItem.Click
        OpenItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Hands the focused row's PeltavoLink value to Process.Start. DBNull cells are skipped, and
    ''' launch errors are swallowed.
    ''' </summary>
    Private Sub StartMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartMenuItem.Click
        Try
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("PeltavoLink")) IsNot DBNull.Value Then
                Process.Start(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("PeltavoLink")))
            End If
        Catch
        End Try
    End Sub

    Private Sub StartItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles StartItem.ItemClick
        StartMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works like OpenItem but reads and writes the MidtransLink column.
    ''' </summary>
    Private Sub FormatMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FormatMenuItem.Click
        Try
            Dim filePath As String = String.Empty
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("MidtransLink")) IsNot DBNull.Value Then
                filePath = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("MidtransLink")))
            End If
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("MidtransLink"), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Launches the focused row's MidtransLink value with Process.Start and ignores empty cells and
    ''' errors.
    ''' </summary>
    Private Sub OpenFolderMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenFolderMenuItem.Click
        Try
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("MidtransLink")) IsNot DBNull.Value Then
                Process.Start(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("MidtransLink")))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When a column's Tag holds an Integer, its absolute value limits the length of the active
    ''' text editor; for example, a Tag of -50 gives MaxLength 50. Columns without an Integer Tag
    ''' keep their current limit.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor

        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim edit As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                edit.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Tag Item: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub FormatItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FormatItem.ItemClick
        FormatMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This item runs the same code as the MidtransLink launch menu item.
    ''' </summary>
    Private Sub MaxLengthItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MaxLengthItem.ItemClick
        OpenFolderMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
