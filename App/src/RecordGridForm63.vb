' Edits the rows of the table named at construction in a DevExpress grid, where rows are added,
' edited, queued for deletion and then saved back in one batch. Load reads the table schema,
' builds the select query, fills the grid, lays out the columns and attaches a searchable client
' lookup to ClientId. When saving, GridHelper.SaveModifiedGridRows receives the schema, the column
' name list, the original-value list and deletedKeys. Deleted rows wait in deletedKeys until a
' save, and any reload drops them. After the form closes, its bounds are stored and the owner
' lookup is refreshed.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm63
    Private ownerEdit As DevExpress.XtraEditors.LookUpEdit
    Private tableName As String
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema; it is adjusted for ClientId and Deleted in
    ''' Load and then passed on to both layout and save.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its count sizes originalValues and secondaryValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private idField As String
    Private sortField As String
    Private queryTable As String
    Private selectQuery As String
    Private joinClause As String
    Private filterField As String
    Private originalValues As New List(Of String)
    Private secondaryValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows queued for deletion. The close check and the save read it, and LoadData clears
    ''' it.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    ''' <summary>
    ''' One editor instance, owned by the grid's repository, that serves as the ClientId column
    ''' editor.
    ''' </summary>
    Private clientLookupRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' An empty prefix means no extra join, the Prefix column stays visible and new rows get no
    ''' Prefix value.
    ''' </summary>
    Private prefix As String
    ''' <summary>
    ''' s_SortField defaults to "-1", which Load treats as "focus no row". Any other value is looked
    ''' up in the idField column once the data is loaded.
    ''' </summary>
    Public Sub New(ByVal b_Table As String, Optional ByVal f_IdField As String = "Id",
                   Optional ByVal s_Title As String = "", Optional ByVal s_SortField As String = "-1", Optional ByVal b_ID As Boolean = True,
                   Optional ByVal b_Filtr As Boolean = True, Optional ByVal b_SelectBtn As Boolean = True,
                   Optional ByVal Owner As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal s_Prefix As String = "")
        InitializeComponent()
        tableName = b_Table
        idField = f_IdField
        ' An empty title keeps the caption set in the designer.
        If s_Title.Length > 0 Then Text = s_Title

        ownerEdit = Owner
        sortField = s_SortField
        prefix = s_Prefix

        ' b_ID and b_Filtr only hide or show the toolbar toggles. The grid state itself is applied
        ' in Load from each toggle's Checked value.
        If b_ID = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If b_Filtr = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub RecordGridForm63_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Errors here are swallowed, so a failed bounds save cannot block the close.
            Call FormLauncher.SaveFormBounds(Me)
            If ownerEdit IsNot Nothing Then
                ' Refreshes the caller's lookup so it reflects rows that were added or deleted
                ' here.
                Call GridHelper.RefreshLookUpValue(ownerEdit)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' No closes without saving, and Cancel
    ''' keeps the form open. The check covers both edited rows and keys queued in deletedKeys.
    ''' </summary>
    Private Sub RecordGridForm63_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, deletedKeys) Then
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Сохранить изменения?"), TranslationModule.Translate("Сохранить изменения?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor and UpdateCurrentRow commit the cell being edited. If the row
                    ' fails validation, the save is skipped and the form stays open.
                    DataGridView.CloseEditor()
                    If DataGridView.UpdateCurrentRow Then
                        ' Passes False because the form is closing, so there is no point reloading
                        ' the grid.
                        Call SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The lookup query returns Id, ObjectId, a full-name column FIO and Login, limited to
    ''' ShowActive = 1 and ordered by FIO. The query text is kept in Tag and passed to the binder.
    ''' </summary>
    Private Sub SetupClientLookup()
        Try
            clientLookupRepository.Tag = "SELECT u.Id" & DataAccess.DefaultBackgroundPath & ", " & DataAccess.DefaultBackgroundPath & "u.ObjectId" & DataAccess.DefaultBackgroundPath & ", " & DataAccess.DefaultBackgroundPath & "CONCAT(u.FullName, ' ', u.Name, ' ', u.LastName) FIO" & DataAccess.DefaultBackgroundPath & ", " & DataAccess.DefaultBackgroundPath & "u.Login FROM `Users` u INNER JOIN `Objects` l ON u.ObjectId = l.Id WHERE ShowActive = 1" & DataAccess.FormatLabelText(" AND l.Id", "ObjectId", False) & " ORDER BY FIO"
            Call GridHelper.BindSearchLookUpFromQuery(clientLookupRepository, clientLookupRepository.View, clientLookupRepository.Tag, "ObjectId", "Id", String.Empty, True)

            ' Registers the editor with the grid before it is assigned to the column below.
            DataGrid.RepositoryItems.Add(clientLookupRepository)

            DataGridView.Columns("ClientId").ColumnEdit = clientLookupRepository
            clientLookupRepository.View.OptionsView.ShowAutoFilterRow = True
            clientLookupRepository.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception
            ' A failure leaves ClientId with its default editor, and the form keeps working.
            Call GridHelper.ShowTimedAlert("Ошибка при настройке таблицы: " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ConfigureColumns(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            DataGridView.Columns("ObjectId").Visible = False
            DataGridView.Columns("ClientId").Width = 350
            DataGridView.Columns("Deleted").Width = 150
            If prefix.Length > 0 Then
                ' When a prefix is set, every new row gets it in InitNewRow. Hiding the column and
                ' removing it from the customization form keeps users from seeing or restoring it.
                DataGridView.Columns("Prefix").Visible = False
                DataGridView.Columns("Prefix").OptionsColumn.ShowInCustomizationForm = False
            End If
            ' Any missing column throws, and the steps after it are skipped silently.
            DataGridView.Columns("Deleted").ToolTip = TranslationModule.Translate("Deleted - выберите дату удаления записей, которые необходимо удалить")
        Catch
        End Try


    End Sub
    Private Sub RecordGridForm63_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' 690 and 600 are passed as the default size used by RestoreFormBounds.
            Call FormLauncher.RestoreFormBounds(Me, 690, 600)
            columnLayout = DataAccess2.GetTableSchema(tableName)
            If columnLayout.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ошибка, отсутствует таблица"), TranslationModule.Translate("Список записей"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' These layout entries must be set before ApplyColumnLayout reads columnLayout further
            ' down.
            Call GridHelper.SetColumnLayoutValue("ClientId", "l_clients", columnLayout)
            Call GridHelper.SetColumnLayoutValue("Deleted", "TablesComboBox", columnLayout)
            queryTable = "Users"
            joinClause = String.Empty
            filterField = "ObjectId"

            If prefix.Length > 0 Then
                ' The prefix is inserted as a table name and joined on ObjectId, which narrows the
                ' rows to users that have a row in that table.
                joinClause = " INNER JOIN `" + prefix + "` lc ON u.ObjectId = lc.ObjectId "
            End If

            selectQuery = DataAccess.JoinNonEmpty(queryTable, joinClause, filterField)

            ' Binding the data first creates the grid columns. ApplyColumnLayout,
            ' SetupClientLookup and ConfigureColumns all look columns up by name, so they must run
            ' afterwards.
            Call LoadData()


            Call GridHelper.ApplyColumnLayout(DataGridView, columnLayout, columnNames)

            ' Sized only after ApplyColumnLayout has filled columnNames. For five columns, for
            ' example, the list holds five blank strings.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            secondaryValues = DataAccess.CreateBlankStrings(columnNames.Count)
            DataGridView.OptionsView.ColumnAutoWidth = True

            ' Passing Nothing applies the initial Checked state of each toggle, because the
            ' handlers read only the toggles themselves.
            Call FindPanelItem_CheckedChanged(Nothing, Nothing)
            Call AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Call SetupClientLookup()
            Call ConfigureColumns(DataGridView)

            ' Forces the grid to build its rows so that FocusRowByValue can find the row.
            DataGrid.ForceInitialize()
            If sortField <> "-1" Then

                Call GridHelper.FocusRowByValue(DataGridView, sortField, idField)
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error, so the captions are translated in every case.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, so it never stays open after a failed query.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Queued keys refer to rows of the previous result set, so a reload discards them
            ' unsaved.
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "MainConnection")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Call LoadData()
    End Sub
    Private Sub SetupLookupItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SetupLookupItem.ItemClick
        Try
            ' Only Yes continues; No and Cancel both leave the selection alone. The rows are just
            ' queued in deletedKeys, and the database changes only on save.
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Удалить выбранные записи?"), TranslationModule.Translate("Удаление"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Call GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedKeys, idField)
        Catch
        End Try
    End Sub
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            ' Showing the panel is needed as well as enabling it, otherwise it would only appear
            ' on the next find request.
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the open cell first. UpdateCurrentRow returns False when ValidateRow rejects the
        ' row, and the save is then skipped.
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow Then
            Call SaveChanges(True)
        End If
    End Sub
    ''' <summary>
    ''' The grid is reloaded only when b_NeedUpdate is set and the save succeeds. GetRecordEditForm5().MarkRefreshPending()
    ''' is also called only on success.
    ''' </summary>
    Private Sub SaveChanges(ByVal b_NeedUpdate As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, DataGridView, tableName, queryTable, idField, columnLayout, columnNames, originalValues, deletedKeys, Nothing, Nothing, False) Then
                If b_NeedUpdate Then
                    Call LoadData()
                End If
                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
            End If
        Catch
        End Try
    End Sub
    Private Sub DataGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog, leaving the error mark set during
        ' ValidateRow to flag the row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub DataGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Rejects any row whose ClientId is empty, so a row cannot be saved without a client.
            Call GridHelper.ValidateColumnNotEmpty(gvView, "ClientId", e, True)
        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation and queuing as SetupLookupItem_ItemClick, but triggered by the
            ' Delete key on the grid.
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Удалить выбранные записи?"), TranslationModule.Translate("Удаление"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Call GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedKeys, idField)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Call SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Call SetupLookupItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Call DataGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Call DataGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Call DataGridView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Call DataGridView.AddNewRow()
    End Sub
    Private Sub DataGridView_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataGridView.InitNewRow
        Try
            ' New rows start with Deleted set to False rather than empty.
            DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("Deleted"), False)
            If prefix.Length > 0 Then
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("Prefix"), prefix)
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The client filter is reapplied every time the editor opens, so changing ShowSelectedItem
    ''' takes effect the next time the client editor opens. If GetRecordEditForm5() is Nothing or its editor
    ''' fails validation, the filter from the previous opening stays in place.
    ''' </summary>
    Private Sub DataGridView_ShownEditor(sender As System.Object, e As EventArgs) Handles DataGridView.ShownEditor
        Try
            Dim view As GridView = sender

            If view.FocusedColumn.FieldName = "ClientId" Then
                If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim LookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit = view.ActiveEditor

                    Try
                        If ServiceRegistry.GetRecordEditForm5() IsNot Nothing Then
                            ' The filter is applied only when __nf80303c5853a063a428b57d6 on that
                            ' form passes ValidateLookUpEdit. Its EditValue becomes the ObjectId
                            ' the client list is filtered by, for example "[ObjectId] = '7'" for a
                            ' value of 7.
                            If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetRecordEditForm5().__nf80303c5853a063a428b57d6, String.Empty, False, False) Then
                                If ShowSelectedItem.Checked Then
                                    Dim FilterString = String.Format("[ObjectId] = '{0}'", ServiceRegistry.GetRecordEditForm5().__nf80303c5853a063a428b57d6.EditValue)
                                    LookUpEdit.Properties.View.ActiveFilterString = FilterString
                                    LookUpEdit.Properties.View.ActiveFilterEnabled = True
                                    LookUpEdit.Properties.View.ApplyFindFilter(FilterString)
                                Else
                                    LookUpEdit.Properties.View.ActiveFilterString = String.Empty
                                    LookUpEdit.Properties.View.ActiveFilterEnabled = False
                                End If
                            End If

                        End If
                    Catch
                    End Try
                    ' This block has its own Try, so column setup still runs if the filter step
                    ' above fails.
                    Try

                        ' The columns must be generated before they can be hidden by index or
                        ' name. Index 0 is the first query column, u.Id.
                        LookUpEdit.Properties.PopulateViewColumns()
                        LookUpEdit.Properties.View.Columns.Item(0).Visible = False
                        LookUpEdit.Properties.View.Columns.Item("Login").Visible = False

                        LookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                        LookUpEdit.Properties.View.BestFitColumns()
                    Catch
                    End Try
                End If
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Ошибка при попытке выбора клиента (фильтр): " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenDetailMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDetailMenuItem.Click
        Try
            ' An empty ClientId makes CInt throw, which is swallowed, so no detail form opens.
            Call FormLauncher.OpenGridDetail(Me, CInt(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("ClientId"))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch
        End Try
    End Sub
    Private Sub RecordGridForm63_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 queues the selected rows for deletion, each going through
        ' the same handler as its toolbar button.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then SetupLookupItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ShowSelectedItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowSelectedItem.CheckedChanged
    End Sub
    Private Sub InfoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenuItem.Click
        Try
            ' The criteria is built from the ClientId values of the grid rows. If those are 4 and
            ' 9, it reads "[ClientId] In (4,9)".
            Dim clientIds As String = GridHelper.JoinAllRowValues(DataGridView, "ClientId", ",")
            Call FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate("Клиенты"), "[ClientId] In (" + clientIds + ")", False, False, False, False, True)
        Catch
        End Try
    End Sub
    Private Sub InfoItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles InfoItem.ItemClick
        ' The toolbar button reuses the context-menu handler, so both open the same client
        ' preview.
        Call InfoMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
