' Shows one table's records in an editable grid and writes edits back through GridHelper. When the
' attribute group form is open, the rows are filtered by, and new rows take values from, that
' form's focused row. Load registers the form, reads the table schema, sets column layouts, builds
' the query and loads the data, then fills the field list that sizes the value lists and wires up
' the lookup editors. Deleted keys wait in _deletedKeys until a save, and each LoadData clears
' them. Closing asks about pending changes, then unregisters the form and refreshes the lookup
' editor that opened it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm28
    Private _sourceLookUp As LookUpEdit
    ''' <summary>
    ''' One table name is used for the schema read, the FROM clause and the save call, so all three
    ''' always refer to the same table.
    ''' </summary>
    Private _tableName As String = CallerVerifier.GetString2(-1144429462)
    ''' <summary>
    ''' Stays Nothing until Load runs; a result whose Fields is Nothing means the schema could not
    ''' be read.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout during Load; its count sets the length of the two
    ''' value lists below.
    ''' </summary>
    Private _fieldNames As New List(Of String)
    Private _keyField As String
    Private _initialValue As String
    Private _fromClause As String
    Private _query As String
    Private _whereClause As String
    Private _orderClause As String
    Private _originalValues As New List(Of String)
    Private _currentValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid that have not yet been written. LoadData clears this list,
    ''' so a reload drops any deletions that were not saved.
    ''' </summary>
    Private _deletedKeys As New List(Of String)
    Private _nameLookUp As New RepositoryItemLookUpEdit
    Private _categoryLookUp As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Zero or less means no filter. RefreshRecordQuery sets it from the parent form's focused row,
    ''' and the new-row handler reuses it. When the parent form is closed, the value set earlier is
    ''' kept.
    ''' </summary>
    Public _selectedId As Integer

    ''' <summary>
    ''' An empty title keeps the designer caption. The two Boolean flags only show or hide the bar
    ''' items; Load applies their checked state to the grid.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional initialValue As String = "-1", _
                   Optional showFind As Boolean = True, Optional showAutoFilter As Boolean = True, Optional reserved As Boolean = True, Optional sourceLookUp As LookUpEdit = Nothing)
        InitializeComponent()

        _keyField = keyField
        If title.Length > 0 Then Text = title
        _sourceLookUp = sourceLookUp
        _initialValue = initialValue

        If showFind Then
            FindCheckItem.Visibility = BarItemVisibility.Always
        Else
            FindCheckItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            AutoFilterCheckItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterCheckItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Clears the registry slot, saves the window bounds and refreshes the source lookup editor, so
    ''' that editor sees the edits made here.
    ''' </summary>
    Private Sub RecordGridForm28_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetRecordGridForm28(Nothing)

        FormLauncher.SaveFormBounds(Me)

        If _sourceLookUp IsNot Nothing Then
            GridHelper.RefreshLookUpValue(_sourceLookUp)
        End If
    End Sub

    ''' <summary>
    ''' Yes saves without reloading and still cancels the close if changes remain pending after the
    ''' save. Cancel keeps the form open, and No closes it and discards the changes. Any exception
    ''' is swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub RecordGridForm28_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(RecordGridView, _deletedKeys) Then
                Dim dr = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If dr = DialogResult.[Yes] Then
                    ' Commits the value in the open cell editor to the row, so UpdateCurrentRow
                    ' validates the value the user just typed.
                    RecordGridView.CloseEditor()
                    ' If the current row fails validation, nothing is saved and the close is
                    ' cancelled.
                    If RecordGridView.UpdateCurrentRow Then
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(RecordGridView, _deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf dr = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Binds the lookup from a file source, registers it with the grid and assigns it to its
    ''' column. It then calls ConfigureQuantityRepository, which is skipped if an earlier step
    ''' throws.
    ''' </summary>
    Private Sub ConfigureNameLookup()
        Try
            _nameLookUp.Tag = CallerVerifier.GetString2(-1143199587)

            GridHelper.BindRepositoryLookUpFromFile(_nameLookUp, _nameLookUp.Tag, CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 14)

            RecordGrid.RepositoryItems.Add(_nameLookUp)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144427997)).ColumnEdit = _nameLookUp

            ConfigureQuantityRepository()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same bind, register and assign pattern for the second lookup, on the column that
    ''' also carries the parent form's value.
    ''' </summary>
    Public Sub ConfigureQuantityRepository()
        Try
            _categoryLookUp.Tag = CallerVerifier.GetString2(-1143146173)

            GridHelper.BindRepositoryLookUpFromFile(_categoryLookUp, _categoryLookUp.Tag, CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144256242), String.Empty, False, 14)

            RecordGrid.RepositoryItems.Add(_categoryLookUp)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144429549)).ColumnEdit = _categoryLookUp
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The column that the parent form fills is hidden while that form is open, because its value
    ''' comes from the parent. Otherwise it is shown at width 100.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            RecordGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            If ServiceRegistry.GetAttributeGroupForm() Is Nothing Then
                RecordGridView.Columns(CallerVerifier.GetString2(-1144429549)).Width = 100
            Else
                RecordGridView.Columns(CallerVerifier.GetString2(-1144429549)).Visible = False
            End If
            RecordGridView.Columns(CallerVerifier.GetString2(-1144427997)).Width = 100
            RecordGridView.Columns(CallerVerifier.GetString2(-1144117929)).Width = 250
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the query from the FROM, WHERE and ORDER parts, then reloads the data. For example,
    ''' a parent cell value of 7 gives a WHERE clause of the prefix string, 7 and the suffix string.
    ''' A DBNull cell gives 0 and an empty WHERE clause, so all rows load.
    ''' </summary>
    Public Sub RefreshRecordQuery()
        Try
            If ServiceRegistry.GetAttributeGroupForm() IsNot Nothing Then
                ' The cell is read from whichever row is focused in the parent grid at the moment
                ' of the call.
                If ServiceRegistry.GetAttributeGroupForm().MainGridView.GetRowCellValue(ServiceRegistry.GetAttributeGroupForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetAttributeGroupForm().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144429549))) IsNot DBNull.Value Then
                    _selectedId = ServiceRegistry.GetAttributeGroupForm().MainGridView.GetRowCellValue(ServiceRegistry.GetAttributeGroupForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetAttributeGroupForm().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144429549)))
                Else
                    _selectedId = 0
                End If
            End If

            _fromClause = CallerVerifier.GetString2(-1143160623) & _tableName

            If _selectedId > 0 Then _whereClause = CallerVerifier.GetString2(-1143160673) & _selectedId & CallerVerifier.GetString2(-1144100262) Else _whereClause = String.Empty

            _orderClause = CallerVerifier.GetString2(-1143160732)
            _query = DataAccess.JoinNonEmpty(_fromClause, _whereClause, _orderClause)

            LoadData()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Layout values must be set before the query loads the columns,
    ''' ApplyColumnLayout needs those columns, and the value lists need the field count it produces.
    ''' </summary>
    Private Sub RecordGridForm28_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The open instance is registered in the RecordGridForm28 slot while loaded and cleared on close, so
            ' other code can reach it.
            ServiceRegistry.SetRecordGridForm28(Me)

            ' 650 by 450 is the size used when no saved bounds apply.
            FormLauncher.RestoreFormBounds(Me, 650, 450)

            ' Docks the form to the parent's right edge at the same height. For example, a parent
            ' at X 100 with width 500 places this form at Left 600.
            If ServiceRegistry.GetAttributeGroupForm() IsNot Nothing Then
                Top = ServiceRegistry.GetAttributeGroupForm().Location.Y
                Left = ServiceRegistry.GetAttributeGroupForm().Location.X + ServiceRegistry.GetAttributeGroupForm().Size.Width
            End If

            _columnLists = DataAccess2.GetTableSchema(_tableName)
            ' When the schema could not be read, the form is closed and the steps below are
            ' skipped.
            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144254436), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1143199720), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117929), CallerVerifier.GetString2(-1144246832), _columnLists)

            RefreshRecordQuery()

            GridHelper.ApplyColumnLayout(RecordGridView, _columnLists, _fieldNames)

            _originalValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            _currentValues = DataAccess.CreateBlankStrings(_fieldNames.Count)

            RecordGridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly with Nothing arguments to apply the initial checked
            ' states of the find and auto-filter items.
            FindCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            ConfigureNameLookup()
            ConfigureColumns(RecordGridView)

            ' Forces the grid to build its rows before the focus step looks up a row by key value.
            RecordGrid.ForceInitialize()

            ' Focus is moved only when the initial value differs from the string it is compared to
            ' here; the match is made on _keyField.
            If _initialValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordGridView, _initialValue, _keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Pending deletions are cleared before the requery, because the fresh rows replace the ones
    ''' they referred to. The splash form is closed in Finally even when the fill fails, and the old
    ''' data source then stays.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) : _deletedKeys.Clear()

            RecordGrid.DataSource = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes goes on; No and Cancel both leave the rows untouched. The selected rows' keys are
    ''' gathered into _deletedKeys and are written to the table only on the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, _deletedKeys, _keyField)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both print items open the preview; printing itself is done from there.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    Private Sub FindCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindCheckItem.CheckedChanged
        If FindCheckItem.Checked Then
            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else
            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Saves and reloads only if the current row passes ValidateRow.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled during the save so it cannot start again mid-save, and Finally enables
    ''' it again. The reload runs only when GridHelper reports success.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, _tableName, _fromClause, _keyField, _columnLists, _fieldNames, _originalValues, _deletedKeys, Nothing, Nothing, False) Then
                If reload Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error dialog. The invalid row stays unsaved and UpdateCurrentRow
    ''' returns False, which the save and close paths check.
    ''' </summary>
    Private Sub RecordGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All three checked columns must be non-empty before a row can leave editing.
    ''' </summary>
    Private Sub RecordGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim GridView As GridView = sender

            GridHelper.ValidateColumnNotEmpty(GridView, CallerVerifier.GetString2(-1144429549), e, True)
            GridHelper.ValidateColumnNotEmpty(GridView, CallerVerifier.GetString2(-1144427997), e, True)
            GridHelper.ValidateColumnNotEmpty(GridView, CallerVerifier.GetString2(-1144030224), e, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirmation and key collection as DeleteItem_ItemClick, triggered by the
    ''' Delete key on the grid.
    ''' </summary>
    Private Sub RecordGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RecordGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, _deletedKeys, _keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' A new row inherits _selectedId when it is positive. When the parent form is open and the
    ''' second column already holds 1 at this point, the third column is copied from the parent's
    ''' focused row.
    ''' </summary>
    Private Sub RecordGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordGridView.InitNewRow
        Try
            If _selectedId > 0 Then RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144429549)), _selectedId)
            If ServiceRegistry.GetAttributeGroupForm() IsNot Nothing Then If RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144427997))) = 1 Then RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144117929)), ServiceRegistry.GetAttributeGroupForm().MainGridView.GetRowCellValue(ServiceRegistry.GetAttributeGroupForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetAttributeGroupForm().MainGridView.Columns(CallerVerifier.GetString2(-1144249907))))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A column whose Tag holds an Integer uses it as the maximum text length for its text editor.
    ''' Columns with any other Tag are left unlimited.
    ''' </summary>
    Private Sub RecordGridView_ShownEditor(sender As Object, e As EventArgs) Handles RecordGridView.ShownEditor
        Try
            If TypeOf RecordGridView.FocusedColumn.Tag Is Integer Then
                If TypeOf RecordGridView.ActiveEditor Is TextEdit Then
                    Dim RIT = DirectCast(RecordGridView.ActiveEditor, TextEdit).Properties
                    RIT.MaxLength = Math.Round(RecordGridView.FocusedColumn.Tag)
                End If
            End If
        Catch Ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + Ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the bar items.
    ''' </summary>
    Private Sub RecordGridForm28_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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

    ''' <summary>
    ''' Appends rows read from a query as new grid rows. DataAccess.IsDirty selects a SqlClient
    ''' reader or an OleDb reader, and both branches map the same three reader fields. The rows stay
    ''' unsaved until the next save, and n counts them for the final message.
    ''' </summary>
    Private Sub ImportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ImportItem.ItemClick
        Dim SdrSql As SqlClient.SqlDataReader = Nothing
        Dim SdrOleDb As OleDb.OleDbDataReader = Nothing
        Dim updating As Boolean = False
        Try
            Dim view = RecordGridView

            view.CloseEditor()
            view.UpdateCurrentRow()

            Dim n As Integer = 0
            Dim QStr As String

            ' The SqlClient branch uses DataAccess's connection, and the OleDb branch uses
            ' DataAccess2's.
            If DataAccess.IsDirty Then
                QStr = CallerVerifier.GetString2(-1143160737)
                SdrSql = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, QStr, True)

                If SdrSql.HasRows Then
                    ' BeginUpdate stops repainting during the loop. The updating flag lets Finally
                    ' call EndUpdate if a row throws partway through.
                    view.BeginUpdate()
                    updating = True

                    While SdrSql.Read
                        view.AddNewRow()

                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144429549)), SdrSql(CallerVerifier.GetString2(-1144429549)))
                        ' The second grid column is filled from the reader field that shares the
                        ' hidden grid column's key, not from its own key.
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144427997)), SdrSql(CallerVerifier.GetString2(-1144101327)))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117929)), SdrSql(CallerVerifier.GetString2(-1144249907)))

                        ' Commits each added row before the next AddNewRow moves focus to a new
                        ' one.
                        view.UpdateCurrentRow()

                        n += 1
                    End While
                    view.EndUpdate()
                    updating = False
                End If
                SdrSql.Close()

                ' Setting the reader to Nothing after closing it keeps Finally from closing it a
                ' second time.
                SdrSql = Nothing
            Else
                QStr = CallerVerifier.GetString2(-1143160494)

                SdrOleDb = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, QStr, True)

                If SdrOleDb.HasRows Then
                    view.BeginUpdate()
                    updating = True

                    While SdrOleDb.Read
                        view.AddNewRow()

                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144429549)), SdrOleDb(CallerVerifier.GetString2(-1144429549)))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144427997)), SdrOleDb(CallerVerifier.GetString2(-1144101327)))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117929)), SdrOleDb(CallerVerifier.GetString2(-1144249907)))

                        view.UpdateCurrentRow()

                        n += 1
                    End While
                    view.EndUpdate()
                    updating = False
                End If
                SdrOleDb.Close()

                SdrOleDb = Nothing
            End If

            ' The count of imported rows is formatted into the translated message and shown for
            ' five seconds.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), n), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If updating Then RecordGridView.EndUpdate()
            If SdrSql IsNot Nothing Then SdrSql.Close()
            If SdrOleDb IsNot Nothing Then SdrOleDb.Close()
        End Try
    End Sub
End Class
