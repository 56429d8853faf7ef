' Shows every row of the MoneyType table in an editable grid and writes the user's additions,
' edits and deletions back through GridHelper.SaveModifiedGridRows. Load checks the feature
' permission, reads the table schema into _columnLists, builds _loadQuery, fills the grid and then
' applies the column layout, which also sizes the value buffers. _modifiedRows is shared by the
' delete, save and close checks, and it is cleared on every reload. On closing, unsaved changes
' prompt a save. After the form closes, if any save succeeded, the caller's lookup editor or
' repository item is refreshed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm3
#Region "Variables"

    Private _lookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Stays "MoneyType" for every instance; the constructor's tableName argument only sets the
    ''' caption, so all queries, schema reads and saves target this table.
    ''' </summary>
    Private _tableName As String = "MoneyType"
    ''' <summary>
    ''' Filled by DataAccess2.GetTableSchema in Load; a Nothing Fields collection there means the
    ''' schema could not be read and the form closes.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists = Nothing
    'columns for grid 
    Private _columnNames As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Comes from the constructor's mainColumn. It is used for deleting, for focusing the default
    ''' row and for the query that picks the newest key on close.
    ''' </summary>
    Private _keyColumn As String
    Private _currentTable As String
    ''' <summary>
    ''' "-1" means no row should be focused after loading; any other value is searched for in the
    ''' _keyColumn column.
    ''' </summary>
    Private _defaultValue As String
    Private _selectQuery As String
    Private _loadQuery As String
    Private _orderBy As String
    Private _orderColumn As String
    ''' <summary>
    ''' Replaced in Load with one blank string per column in _columnNames, and handed to the save
    ''' routine with the other column data.
    ''' </summary>
    Private _originalValues As List(Of String) = New List(Of String)
    Private _newValues As List(Of String) = New List(Of String)
    Private _modifiedRows As List(Of String) = New List(Of String)
    Private _repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Private _rowCountOnLoad As Integer = 0
    ''' <summary>
    ''' Set only after a save succeeds, so FormClosed refreshes the caller's lookups only when the
    ''' table really changed.
    ''' </summary>
    Private _dataChanged As Boolean = False
    ''' <summary>
    ''' Created with the form so it exists before Load binds it to ParentId; the same instance is
    ''' also passed to RecordEditorForm4.
    ''' </summary>
    Private _parentLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check rejects the user, so that FormClosing skips the
    ''' unsaved-changes prompt for a grid that never loaded.
    ''' </summary>
    Private _formClosed As Boolean = False

#End Region

#Region "Constructor"

    ''' <summary>
    ''' idVisible shows or hides the find-panel toggle button and billNoVisible the auto-filter
    ''' toggle; lookUpEdit and repositoryItem are the caller's controls that get refreshed after a
    ''' successful save.
    ''' </summary>
    Public Sub New(Optional ByVal mainColumn As String = "Id", Optional ByVal tableName As String = "", Optional ByVal currentTable As String = "", Optional ByVal defaultValue As String = "-1", Optional ByVal idVisible As Boolean = True, Optional ByVal billNoVisible As Boolean = True, Optional ByVal createDateVisible As Boolean = True, Optional ByVal lookUpEdit As LookUpEdit = Nothing, Optional ByVal repositoryItem As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _keyColumn = mainColumn
        If tableName.Length > 0 Then
            Me.Text = tableName
        End If
        _lookUpEdit = lookUpEdit
        _repositoryLookUp = repositoryItem
        _defaultValue = defaultValue
        _currentTable = currentTable

        ' Only the toggle button is hidden here; its checked state is still applied to the grid
        ' when Load calls the CheckedChanged handlers.
        If idVisible Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If billNoVisible Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

#End Region

    ''' <summary>
    ''' بعد عمليات التعديل
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RecordGridForm3_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved before anything else, so they are kept even if the lookup refresh below
        ' throws.
        FormLauncher.SaveFormBounds(Me)

        If _dataChanged Then
            If _lookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_lookUpEdit)
                ' When GridHelper.ValidateLookUpEdit returns False and the grid holds more rows
                ' than at load, the caller's editor gets the largest key in the table. For
                ' example, with 5 rows loaded and 6 now, it selects the highest Id, which is the
                ' newest row if keys grow.
                If Not GridHelper.ValidateLookUpEdit(_lookUpEdit, "", False, False) And RecordGridView.DataRowCount > _rowCountOnLoad Then _lookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("Select TOP (1) Convert(nvarchar," & _keyColumn & ") as idnew from " & _tableName & " order by " & _keyColumn & " desc")
            End If
            ' Reloads the caller's grid repository item so that in-grid editors also see the
            ' changed rows.
            If _repositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(_repositoryLookUp)
        End If
    End Sub

    Private Sub RecordGridForm3_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' A close started by the failed permission check ends here without checking for
            ' changes.
            If _formClosed Then Exit Sub

            'When closing the form, check grid changes and offer to save them
            If GridHelper.HasPendingChangesOrDeletions(Me.RecordGridView, _modifiedRows) Then
                Dim dr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("هل تريد بالتأكيد حفظ التغييرات ؟"), TranslationModule.Translate("Save Changes"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dr = vbYes Then
                    ' CloseEditor posts the value still in the cell editor. UpdateCurrentRow then
                    ' validates the row. If validation fails, nothing is saved and the close is
                    ' cancelled.
                    RecordGridView.CloseEditor()
                    If RecordGridView.UpdateCurrentRow() Then
                        Save_Data(False)
                        ' Saving can leave rows pending, for example when a row fails to save; in
                        ' that case the form stays open so the data is not lost.
                        If GridHelper.HasPendingChangesOrDeletions(Me.RecordGridView, _modifiedRows) Then e.Cancel = True
                    Else
                        ' The focused row failed validation, so closing is stopped and the row's
                        ' error stays visible.
                        e.Cancel = True
                    End If
                ElseIf dr = vbCancel Then
                    ' Cancel keeps the form open; No falls through and closes without saving.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fixed widths for the MoneyType columns. A missing column raises an error that the Catch
    ''' swallows, and the widths after it are then not applied.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As GridView)
        Try

            RecordGridView.Columns("Id").Visible = False
            RecordGridView.Columns("MoneyName").Width = 50
            RecordGridView.Columns("MoneyRate").Width = 200
            RecordGridView.Columns("ParentId").Width = 150

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds a lookup of MoneyType's own rows, with Id as the value and a formatted Title as Name,
    ''' and shows it in the ParentId column. The column must already exist, so Load calls this after
    ''' NewLoadData has bound the data.
    ''' </summary>
    Private Sub RepositoryItemLookupitem()
        Try

            ' The query is kept in Tag and passed on to the bind call on the next line.
            Me._parentLookUp.Tag = "Select Id, " & DataAccess.FormatLabelText("Title", "", False) & " as Name from MoneyType"
            GridHelper.BindRepositoryLookUpFromFile(Me._parentLookUp, CStr(Me._parentLookUp.Tag), "Id", "Name", "", False, 14)
            Me.RecordGrid.RepositoryItems.Add(Me._parentLookUp)
            RecordGridView.Columns("ParentId").ColumnEdit = Me._parentLookUp

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordGridForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                ' Feature 66 must be allowed. Otherwise the splash is closed first so the message
                ' box is not hidden behind it.
                If Not MainMenuHelper.IsFeatureAllowed(66, "MoneyTypes") Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("لا يوجد لديك صلاحية") & 66 & "تأكد من ترخيص برنامج" & AppHelper.AppInfo, TranslationModule.Translate("framework error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    _formClosed = True
                    Me.Close()
                End If

                FormLauncher.RestoreFormBounds(Me, 660, 700)

                ' The schema drives the column captions, the layout and the save routine, so
                ' nothing else can proceed without it.
                _columnLists = DataAccess2.GetTableSchema(_tableName)
                If _columnLists.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("تعذر تحميل بنية الجدول"), TranslationModule.Translate("framework error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Me.Close()
                    Exit Sub
                End If

                ' Sets the caption entries inside _columnLists before ApplyColumnLayout uses them.
                GridHelper.SetColumnLayoutValue("MoneyName", "العملة", _columnLists)
                GridHelper.SetColumnLayoutValue("MoneyRate", "السعر", _columnLists)
                GridHelper.SetColumnLayoutValue("ParentId", "Name", _columnLists)

                ' _selectQuery is kept on its own for the save routine. _loadQuery adds the Id
                ' ordering, so reloads always list rows by Id.
                _selectQuery = "Select * from " & _tableName
                _orderBy = " order by "
                _orderColumn = "Id"
                _loadQuery = DataAccess.JoinNonEmpty(_selectQuery, _orderBy, _orderColumn)

                NewLoadData()
                ' Taken straight after the first load, before the user can add rows.
                _rowCountOnLoad = RecordGridView.DataRowCount

                ' Receives _columnNames, whose count then sets how many blank slots the two value
                ' lists get.
                GridHelper.ApplyColumnLayout(Me.RecordGridView, _columnLists, _columnNames)
                _originalValues = DataAccess.CreateBlankStrings(_columnNames.Count)
                _newValues = DataAccess.CreateBlankStrings(_columnNames.Count)

                Me.RecordGridView.OptionsView.ColumnAutoWidth = True

                ' Applies the current checked states of the two toggles to the grid without
                ' waiting for a user click.
                FindPanelItem_CheckedChanged(Nothing, Nothing)
                AutoFilterItem_CheckedChanged(Nothing, Nothing)

                RepositoryItemLookupitem()
                SetColumnWidths(Me.RecordGridView)
                ' Forces the grid to initialize so that FocusRowByValue can find rows in it.
                RecordGrid.ForceInitialize()

                If _defaultValue <> "-1" Then GridHelper.FocusRowByValue(RecordGridView, _defaultValue, _keyColumn)

            Catch ex As Exception
                ' Any Load failure appears as a timed alert lasting 10000 ms instead of stopping
                ' the form.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

        Finally

            ' Runs whether or not loading succeeded, so the form's captions are translated even
            ' after an error.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try

    End Sub


    Private Sub NewLoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Tracked modifications refer to the old data source, so they are cleared before the
            ' grid is rebound.
            _modifiedRows.Clear()
            Me.RecordGrid.DataSource = DataAccess2.FillDataTable(_loadQuery, "Data")

        Catch
        Finally
            ' Runs in Finally so the wait form closes even when the fill fails.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try

            ' A row handle is a position, not a key. After the reload the same position is
            ' focused, which can be a different record if rows were added or removed.
            Dim selectedRowIndex As Integer = Me.RecordGridView.FocusedRowHandle
            NewLoadData()
            Me.RecordGridView.FocusedRowHandle = selectedRowIndex
            Me.RecordGridView.MakeRowVisible(Me.RecordGridView.FocusedRowHandle)

        Catch
        End Try

    End Sub

    Private Sub DeleteItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("هل تريد بالتأكيد حذف كل السجلات المحددة"), TranslationModule.Translate("retrieve"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Only an explicit Yes deletes. The rows go through the shared _modifiedRows list,
                ' which the save and close checks also read.
                GridHelper.CollectAndDeleteSelectedRows(Me.RecordGridView, _modifiedRows, _keyColumn)
            End If
        Catch
        End Try

    End Sub

    Private Sub PrintItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Me.RecordGridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then

            Me.RecordGridView.OptionsFind.AllowFindPanel = True
            Me.RecordGridView.OptionsFind.AlwaysVisible = True
            Me.RecordGridView.ShowFindPanel()
        Else

            Me.RecordGridView.OptionsFind.AllowFindPanel = False
            Me.RecordGridView.OptionsFind.AlwaysVisible = False
            Me.RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordGridView.CloseEditor()
        ' Same commit sequence as on closing: post the open editor, then validate the row, and
        ' save only if validation passes. True reloads the grid afterward.
        If RecordGridView.UpdateCurrentRow() Then Save_Data(True)
    End Sub

    ''' <summary>
    ''' Open selects whether to reload after a successful save. Closing passes False because the
    ''' grid is about to go away.
    ''' </summary>
    Private Sub Save_Data(ByVal Open As Boolean)
        Try
            ' Disabled during the save so it cannot be started twice. The Finally re-enables it
            ' even if the save throws.
            SaveItem.Enabled = False

            ' On a True result the caller-facing flag is set and, if Open is set, the grid
            ' reloads, which also clears _modifiedRows.
            If GridHelper.SaveModifiedGridRows(Me, Me.RecordGridView, _tableName, _selectQuery, _keyColumn, _columnLists, _columnNames, _originalValues, Me._modifiedRows, Nothing, Nothing, False) Then

                _dataChanged = True
                If Open Then RefreshItem_ItemClick(Nothing, Nothing)
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles RecordGridView.CellValueChanged
    End Sub

    Private Sub RecordGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' Suppresses the grid's default error dialog. The error set in ValidateRow stays on the
        ' row and the user remains on it.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' MoneyName and MoneyRate must both be filled before a row can be committed.
            GridHelper.ValidateColumnNotEmpty(view, "MoneyName", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "MoneyRate", e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        ' Same confirmation and deletion as the Delete toolbar item.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("هل تريد بالتأكيد حذف كل السجلات المحددة"), TranslationModule.Translate("retrieve"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.RecordGridView, _modifiedRows, _keyColumn)
            End If
        End If
    End Sub

    Private Sub ContextSaveMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextDeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextAddMenuItem.Click
        Me.RecordGridView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        Me.RecordGridView.SelectAll()
    End Sub

    Private Sub ContextClearSelectionMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextClearSelectionMenuItem.Click
        Me.RecordGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.RecordGridView.AddNewRow()
    End Sub

    Private Sub RecordGridForm3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each routed through the matching toolbar
        ' handler.
        If e.KeyCode = Keys.F5 Then Me.AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Me.SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RecordGridView_DoubleClick(sender As System.Object, e As System.EventArgs) Handles RecordGridView.DoubleClick

        ' A row that has not been saved yet has a DBNull Id and cannot be opened, so the handler
        ' returns.
        If Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Id")) Is System.DBNull.Value Then Exit Sub
        ' Opens the focused record by its integer Id, passing this grid so the opened form can
        ' work with it.
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Id"))), Me.RecordGrid, "", Nothing, False, Nothing, Me.RecordGridView, Nothing, Nothing)
    End Sub

    Private Sub ContextOpenRecordMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextOpenRecordMenuItem.Click

        RecordGridView_DoubleClick(Nothing, Nothing)

    End Sub

    Private Sub RecordGridView_ShownEditor(sender As System.Object, e As System.EventArgs) Handles RecordGridView.ShownEditor
        Try
            Dim gridview As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' For a search lookup on the Id column, the popup's columns are created, the first one
            ' is hidden, and the popup is sized to fit its columns.
            If gridview.FocusedColumn.FieldName = "Id" Then
                If TypeOf gridview.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = DirectCast(gridview.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    editor.Properties.PopulateViewColumns()

                    editor.Properties.View.Columns(0).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    editor.Properties.View.BestFitColumns()

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

        Try
            ' A column whose Tag is an Integer limits text entry to that many characters. A
            ' negative Tag is treated by its absolute value, so -50 gives a limit of 50.
            If TypeOf RecordGridView.FocusedColumn.Tag Is Integer Then
                If TypeOf RecordGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim ed As DevExpress.XtraEditors.TextEdit = DirectCast(RecordGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit)
                    ed.Properties.MaxLength = Math.Abs(RecordGridView.FocusedColumn.Tag)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error in Maximum Text Valid Value : " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub ContextOpenDetailMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextOpenDetailMenuItem.Click
        Try
            ' If an owned RecordEditorForm4 already exists it is brought forward; otherwise a new
            ' one is created with the parent lookup and owned by this form.
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordEditorForm4") Then
                Dim frm As New RecordEditorForm4("Id", "", "-1", True, True, True, Nothing, _parentLookUp)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenDetailItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        ContextOpenDetailMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
