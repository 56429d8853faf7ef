' A DevExpress grid form for viewing and editing the rows of one database table, and for
' refreshing a lookup editor handed in by the caller when it closes. Load checks a feature
' permission and reads the table schema into ColumnList. It then builds the select SQL and fills
' the grid. From then on, grid events fill in dependent cells, validate rows and collect deleted
' keys in ArrDataDeleteVariant. Save and the closing prompt both read that list together with the
' grid's pending edits. A successful save sets IsReload, and FormClosed reads that flag to decide
' whether to refresh the caller's lookup editor and repository item.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordEditorForm16

#Region "Field"

    ''' <summary>
    ''' Lookup editor supplied by the caller. When a save has happened, FormClosed refreshes its
    ''' list and may assign it a new key value.
    ''' </summary>
    Private frm As LookUpEdit
    ''' <summary>
    ''' Table name resolved once at construction. It is used for the schema read, the select, the
    ''' save and the scalar query run on close.
    ''' </summary>
    Private TableName As String = CallerVerifier.GetString2(-1144881513)
    ''' <summary>
    ''' Stays Nothing until Load reads the schema. Load closes the form when the schema returns no
    ''' Fields.
    ''' </summary>
    Private ColumnList As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' ApplyColumnLayout fills this list in Load. Its Count then sizes ArrData and ArrDataOriginal.
    ''' </summary>
    Private ArrColIsi As List(Of String) = New List(Of String)
    Private FieldIsi As String
    Private ProductCode As String
    Private ColIsi As String
    Private FieldNama As String
    Private VariantProduct As String
    Private SqlExc As String
    Private SqlData As String
    Private SqlWhere As String
    Private SqlOrder As String
    Private ArrData As List(Of String) = New List(Of String)
    Private ArrDataOriginal As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows the user deleted, which the save will remove. Every LoadData clears it, so a
    ''' refresh discards deletes that were not saved.
    ''' </summary>
    Private ArrDataDeleteVariant As List(Of String) = New List(Of String)
    Private ArrDataVariant As List(Of String) = New List(Of String)
    Private ArrDataVariantOriginal As List(Of String) = New List(Of String)
    Private repoAll As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first load. FormClosed compares it with the current count to
    ''' detect rows that were added.
    ''' </summary>
    Private RecordCount As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success. FormClosed refreshes the caller's
    ''' editors only when it is True.
    ''' </summary>
    Private IsReload As Boolean = False
    Private ArrDataExist As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Search lookup editor that LoadRepositoryEdit binds to a grid column. It is also passed to
    ''' OpenRepositoryLookUpGrid on double-click.
    ''' </summary>
    Private repo_lookthirdlevel As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails, so that FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private IsClose As Boolean = False

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The parameters are stored under different names. aColCodeField becomes ProductCode, the key
    ''' column used for focus, delete, save and the close-time query. aProductCode becomes ColIsi,
    ''' and aColIsi only replaces the caption when it is non-empty. aShowAdd sets the visibility of
    ''' FindPanelItem and aShowDelete sets the visibility of AutoFilterItem.
    ''' </summary>
    Public Sub New(Optional ByVal aColCodeField As String = "Id", _
                   Optional ByVal aColIsi As String = "", _
                   Optional ByVal aProductCode As String = "", _
                   Optional aVariantProduct As String = "-1", _
                   Optional ByVal aShowAdd As Boolean = True, _
                   Optional ByVal aShowDelete As Boolean = True, _
                   Optional ByVal aShowExcel As Boolean = True, _
                   Optional ByVal aFormAll As LookUpEdit = Nothing, _
                   Optional ByVal aRepoAll As RepositoryItemLookUpEdit = Nothing, _
                   Optional ByVal aSqlWhereAll As String = "")

        InitializeComponent()

        Me.ProductCode = aColCodeField
        If aColIsi.Length > 0 Then Me.Text = aColIsi
        Me.frm = aFormAll
        Me.repoAll = aRepoAll
        Me.VariantProduct = aVariantProduct
        Me.ColIsi = aProductCode
        Me.SqlWhere = aSqlWhereAll

        If aShowAdd Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If aShowDelete Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
#End Region

#Region "Method"

    ''' <summary>
    ''' Bounds are saved on every close. The refresh block runs only after a successful save.
    ''' </summary>
    Private Sub RecordEditorForm16_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If IsReload Then
            If Not frm Is Nothing Then
                GridHelper.RefreshLookUpValue(frm)
                ' Both operands of And are evaluated. A new key is pulled only when frm does not
                ' pass the helper's check and rows were added. For example, 10 rows at load and 11
                ' now, with the check failing, assigns frm the integer that the query built from
                ' ProductCode and TableName returns.
                If Not GridHelper.ValidateLookUpEdit(frm, String.Empty, False, False) And RecordView.DataRowCount > RecordCount Then
                    frm.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & ProductCode & CallerVerifier.GetString2(-1144201438) & TableName)
                End If
            End If
            ' Reinitialises the caller's repository item so that its list matches the saved table.
            If repoAll IsNot Nothing Then GridHelper.InitLookUpRepository(repoAll)
        End If
    End Sub

    ''' <summary>
    ''' The Yes path calls Save(False), not Save(True), so nothing reloads while the form is
    ''' closing. If pending changes remain afterwards, the close is cancelled. The default button is
    ''' No. An exception is swallowed, so the close then proceeds.
    ''' </summary>
    Private Sub RecordEditorForm16_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If IsClose Then
                Return
            End If

            If GridHelper.HasPendingChangesOrDeletions(RecordView, ArrDataDeleteVariant) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(" Data sudah di ubah, Simpan ? "), TranslationModule.Translate("Konfirmasi Simpan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' CloseEditor commits the open cell. UpdateCurrentRow then runs ValidateRow.
                    ' If validation fails, the save is skipped and the form stays open.
                    RecordView.CloseEditor()
                    If RecordView.UpdateCurrentRow Then
                        Save(False)
                        If GridHelper.HasPendingChangesOrDeletions(RecordView, ArrDataDeleteVariant) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    ' Cancel keeps the form open. No closes it and drops the edits.
                    e.Cancel = True
                End If
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Widths are applied to RecordView itself. A column name that is not found throws, and the
    ''' catch skips every width after it.
    ''' </summary>
    Private Sub SetColumnWidth(ByVal aGridView As GridView)
        Try
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144881309)).Width = 50
            RecordView.Columns(CallerVerifier.GetString2(-1144881295)).Width = 200
            RecordView.Columns(CallerVerifier.GetString2(-1144881320)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144881375)).Width = 180
            RecordView.Columns(CallerVerifier.GetString2(-1144881399)).Width = 90
            RecordView.Columns(CallerVerifier.GetString2(-1144881387)).Width = 60
            RecordView.Columns(CallerVerifier.GetString2(-1144897312)).Width = 60
        Catch : End Try
    End Sub

    '//Repository Code
    Private Sub LoadRepositoryEdit()
        ' Binds only once, while the editor has no data source. It indexes RecordView.Columns, so
        ' it must run after LoadData and ApplyColumnLayout. If the column is missing, the
        ' exception is swallowed and the column keeps its default editor.
        Try
            If Not GridHelper.HasSearchLookUpDataSource(repo_lookthirdlevel) Then
                ' The query text is built from the export folder name, the edition name and a
                ' formatted label. It is stored in Tag, which the bind call below reads back.
                repo_lookthirdlevel.Tag = CallerVerifier.GetString2(-1144746708) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144746424) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144745995) _
                                          & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144745948), False) _
                                          & CallerVerifier.GetString2(-1144245995)

                GridHelper.BindSearchLookUpFromQuery(repo_lookthirdlevel, repo_lookthirdlevel.View, CStr(repo_lookthirdlevel.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
                ' The item is registered with the grid before it is assigned as ColumnEdit for the
                ' column.
                RecordGrid.RepositoryItems.Add(repo_lookthirdlevel)
                RecordView.Columns(CallerVerifier.GetString2(-1144881309)).ColumnEdit = repo_lookthirdlevel
                repo_lookthirdlevel.View.OptionsView.ShowAutoFilterRow = True
                repo_lookthirdlevel.View.OptionsFind.AlwaysVisible = True
            End If

        Catch : End Try

    End Sub

    ''' <summary>
    ''' The order is significant. The schema must be loaded before the layout values and SQL, the
    ''' data before RecordCount and ApplyColumnLayout, and the columns must exist before the
    ''' repository editor and widths. The Finally block translates the form even when a step throws.
    ''' </summary>
    Private Sub RecordEditorForm16_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(131, CallerVerifier.GetString2(-1144247508)) Then
                ' The splash is closed first so the denial message is not hidden behind it.
                ' IsClose stops FormClosing from prompting about changes.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 131 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                IsClose = True
                Me.Close()
                Return
            End If
            ' 860 by 700 is passed as the fallback size used by RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 860, 700)
            ColumnList = DataAccess2.GetTableSchema(TableName)
            If ColumnList.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' The seven layout calls receive the same ColumnList that ApplyColumnLayout consumes
            ' below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881309), CallerVerifier.GetString2(-1144897294), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881320), CallerVerifier.GetString2(-1144212439), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881295), CallerVerifier.GetString2(-1144250686), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881375), CallerVerifier.GetString2(-1144241436), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881399), CallerVerifier.GetString2(-1144212155), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144881387), CallerVerifier.GetString2(-1144897317), ColumnList)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144897312), CallerVerifier.GetString2(-1144259293), ColumnList)
            SqlExc = CallerVerifier.GetString2(-1144897374) & TableName
            SqlOrder = CallerVerifier.GetString2(-1144101327)
            ' SqlWhere comes from the constructor and may be empty.
            SqlData = DataAccess.JoinNonEmpty(SqlExc, SqlWhere, SqlOrder)
            LoadData()
            RecordCount = RecordView.DataRowCount
            GridHelper.ApplyColumnLayout(RecordView, ColumnList, ArrColIsi)
            ' Both buffers have one blank entry per column gathered in ArrColIsi.
            ArrData = DataAccess.CreateBlankStrings(ArrColIsi.Count)
            ArrDataOriginal = DataAccess.CreateBlankStrings(ArrColIsi.Count)
            RecordView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to apply the initial checked state of each bar item to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            LoadRepositoryEdit()
            SetColumnWidth(RecordView)
            RecordGrid.ForceInitialize()
            ' Focuses the caller's preselected row by matching VariantProduct in the ProductCode
            ' column. This is skipped when VariantProduct equals a fixed resolved string.
            If VariantProduct <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordView, VariantProduct, ProductCode)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form and replaces the grid's DataSource. Errors are swallowed, and the
    ''' Finally block always closes the splash.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletes refer to the old data set, so they are dropped before the new data
            ' set is loaded.
            ArrDataDeleteVariant.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(SqlData, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' Focus is restored by handle, which is a position and not a key. If handle 5 was
            ' focused, the row at position 5 after the reload gets focus, even if it is a
            ' different record.
            Dim focusedRow As Integer = RecordView.FocusedRowHandle
            LoadData()
            RecordView.FocusedRowHandle = focusedRow
            RecordView.MakeRowVisible(RecordView.FocusedRowHandle)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Only Yes proceeds, and No and Cancel both return. Deleted rows are removed from the view and
    ''' their ProductCode values are added to ArrDataDeleteVariant. They stay pending until Save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If Not (XtraMessageBox.Show(TranslationModule.Translate(" Keterangan Terpilih Akan Dihapus, Hapus Keterangan Terpilih ? "), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            GridHelper.CollectAndDeleteSelectedRows(RecordView, ArrDataDeleteVariant, ProductCode)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Handles both the print preview item and the preview item.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Load also calls this with Nothing. Turning the item off both disallows and hides the find
    ''' panel.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell, and UpdateCurrentRow runs ValidateRow. Save(True) runs
    ''' only when the row passes, and then reloads the grid.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordView.CloseEditor()
        If RecordView.UpdateCurrentRow Then Save(True)
    End Sub

    ''' <summary>
    ''' The save button is disabled during the call to prevent a second click re-entering it, and
    ''' Finally re-enables it. A thrown exception is swallowed, which leaves IsReload unchanged.
    ''' </summary>
    Private Sub Save(ByVal aReload As Boolean)
        Try
            SaveItem.Enabled = False
            ' The helper gets the grid, schema, column list, buffers and delete list. IsReload is
            ' set only when it returns True.
            If GridHelper.SaveModifiedGridRows(Me, RecordView, TableName, SqlExc, ProductCode, ColumnList, ArrColIsi, ArrData, ArrDataDeleteVariant, Nothing, Nothing, False) Then
                IsReload = True
                If aReload Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only when the edited column's Name matches, and Name is not FieldName. It reads the
    ''' integer key from the lookup column, and DBNull leaves the key at 0. For a positive key such
    ''' as 12, four scalar queries are run with "12" inserted between fixed fragments, four cells
    ''' are filled from them, and a fifth cell is set to 1.
    ''' </summary>
    Private Sub RecordView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles RecordView.CellValueChanged
        Try
            If e.Column.Name = CallerVerifier.GetString2(-1144897503) Then
                Dim i As Integer = 0
                If RecordView.GetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881309))) IsNot System.DBNull.Value Then
                    i = CInt(RecordView.GetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881309))))
                End If

                If i > 0 Then
                    RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881295)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & i.ToString & CallerVerifier.GetString2(-1144100262)))
                    RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881320)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144897484) & i.ToString & CallerVerifier.GetString2(-1144100262)))
                    RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881399)), DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144897052) & i.ToString & CallerVerifier.GetString2(-1144100262)))
                    RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881375)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144897116) & i.ToString & CallerVerifier.GetString2(-1144100262)))
                    RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881387)), 1)
                End If
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' With NoAction, the grid shows no error dialog of its own for a row that fails ValidateRow,
    ''' and the row stays invalid until it is corrected.
    ''' </summary>
    Private Sub RecordView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Five columns must be non-empty. Each check receives e, which carries the row's validation
    ''' result back to the grid.
    ''' </summary>
    Private Sub RecordView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim gv = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144881309), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144881320), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144881295), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144881387), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144897312), e, True)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Delete key path with the same confirmation and collection as DeleteItem. Unlike DeleteItem,
    ''' it has no Try, so a helper exception is not caught here.
    ''' </summary>
    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not (XtraMessageBox.Show(TranslationModule.Translate(" Keterangan Terpilih Akan Dihapus, Hapus Keterangan Terpilih ? "), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            GridHelper.CollectAndDeleteSelectedRows(RecordView, ArrDataDeleteVariant, ProductCode)
        End If
    End Sub

    '//Other Code
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' Menu items reuse the bar item handlers, so shortcuts, menus and buttons share one code
        ' path.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        RecordView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddItem.ItemClick
        RecordView.AddNewRow()
    End Sub

    ''' <summary>
    ''' AddNewRow focuses the new row, so FocusedRowHandle addresses it here. Four columns receive
    ''' 1, 0, an empty string and False.
    ''' </summary>
    Private Sub RecordView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordView.InitNewRow
        RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881387)), 1)
        RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881399)), 0)
        RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881375)), String.Empty)
        RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144897312)), False)
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes through the same handlers as the bar items.
    ''' </summary>
    Private Sub RecordEditorForm16_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the focused row has no key in the lookup column. Otherwise it opens the
    ''' lookup grid for that integer key, with the grid, view and repository editor it may update.
    ''' </summary>
    Private Sub RecordView_DoubleClick(sender As Object, e As EventArgs) Handles RecordView.DoubleClick
        If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881309))) Is DBNull.Value Then Return
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144881309)))), RecordGrid, String.Empty, Nothing, False, Nothing, RecordView, repo_lookthirdlevel, Nothing)
    End Sub

    Private Sub EditMenuItem_Click(sender As Object, e As EventArgs) Handles EditMenuItem.Click
        ' Passes Nothing as sender, which the DoubleClick handler does not read.
        RecordView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Two independent blocks, each with its own Try, so a failure in the first does not skip the
    ''' second.
    ''' </summary>
    Private Sub RecordView_ShownEditor(sender As Object, e As EventArgs) Handles RecordView.ShownEditor
        Try
            Dim View As GridView = CType(sender, GridView)
            If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144881309) Then
                If TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                    Dim edit As SearchLookUpEdit = CType(View.ActiveEditor, SearchLookUpEdit)

                    ' The popup columns are created before the first one is hidden and the rest
                    ' are best-fitted. The popup resizes to fit them.
                    edit.Properties.PopulateViewColumns()
                    edit.Properties.View.Columns(0).Visible = False
                    edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                    edit.Properties.View.BestFitColumns()
                End If
            End If
        Catch : End Try

        Try
            ' When the focused column's Tag holds an Integer, a public static Math method named by
            ' a resolved string is invoked on it through reflection. The result becomes the text
            ' editor's MaxLength. Errors here appear as a 10-second alert.
            If TypeOf RecordView.FocusedColumn.Tag Is Integer Then
                If TypeOf RecordView.ActiveEditor Is TextEdit Then
                    Dim ed As RepositoryItemTextEdit = CType(RecordView.ActiveEditor, TextEdit).Properties
                    ed.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {RecordView.FocusedColumn.Tag}))
                End If
            End If
        Catch ex As Exception : GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000) : End Try
    End Sub

    ''' <summary>
    ''' Fills one text column in every data row where the key is positive and that text is empty,
    ''' using a scalar query per row. With keys 4, DBNull and 7, where the third row already has
    ''' text, only the first row is queried. BeginUpdate suspends repainting until the Finally block
    ''' runs EndUpdate.
    ''' </summary>
    Private Sub FillDefaultsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FillDefaultsMenuItem.Click
        Try
            Dim i As Integer = 0
            RecordGrid.BeginUpdate()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            For i = 0 To RecordView.DataRowCount - 1
                ' The empty branch skips rows whose key cell is DBNull.
                If RecordView.GetRowCellValue(i, RecordView.Columns(CallerVerifier.GetString2(-1144881309))) Is System.DBNull.Value Then
                Else
                    Dim iTemp As Integer = CInt(RecordView.GetRowCellValue(i, RecordView.Columns(CallerVerifier.GetString2(-1144881309))))

                    Dim sTemp As String
                    If RecordView.GetRowCellValue(i, RecordView.Columns(CallerVerifier.GetString2(-1144881375))) IsNot System.DBNull.Value Then
                        sTemp = RecordView.GetRowCellValue(i, RecordView.Columns(CallerVerifier.GetString2(-1144881375)))
                    Else
                        sTemp = String.Empty
                    End If

                    ' And evaluates both operands, and a row is filled only when both hold.
                    If iTemp > 0 And sTemp.Length = 0 Then
                        RecordView.SetRowCellValue(i, RecordView.Columns(CallerVerifier.GetString2(-1144881375)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144897116) & iTemp.ToString & CallerVerifier.GetString2(-1144100262)))
                    End If

                End If
            Next
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            RecordGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


#End Region


End Class
