' Shows a database table in an editable DevExpress grid where rows can be added, deleted,
' filtered, searched, printed and saved, and refreshes the lookup editors that opened it once it
' closes. The Load handler checks a feature permission, reads the table schema into
' config_data_load, builds the loading query and fills the grid through LoadData. It then applies
' the column layout, attaches the ProductId lookup and optionally focuses a starting row. Rows
' chosen for deletion are gathered in repo_dt_selected, which SaveData passes to GridHelper
' together with the schema and the visible-column list. LoadData clears that list on every reload,
' so a refresh drops deletions that have not been saved.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class MaintenanceForm
    Private import_ As LookUpEdit
    Private sql_table_name_ As String = ""
    ''' <summary>
    ''' Schema loaded in the Load handler; when its Fields is Nothing the form reports a missing
    ''' configuration and closes.
    ''' </summary>
    Private config_data_load As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes the two blank-string lists that are passed on
    ''' to saving.
    ''' </summary>
    Private config_columns_visible As List(Of String) = New List(Of String) From {}
    Private source_table_ As String
    Private sql_table_pk_ As String
    Private source_query_ As String
    Private sql_where_value_ As String
    Private sql_delete_update_ As String
    Private data_sql_table_created_ As String
    Private sql_source_query_created_ As String
    Private sql_where_query_ As String
    Private repo_source_column As List(Of String) = New List(Of String)
    Private repo_import_source_column As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows marked for deletion, keyed by the sql_table_pk_ column; they are consumed
    ''' by SaveData and cleared by LoadData.
    ''' </summary>
    Private repo_dt_selected As List(Of String) = New List(Of String)
    Private column_code_repo As List(Of String) = New List(Of String)
    Private repo_dt_options_code As List(Of String) = New List(Of String)
    Private target_repository_item_lookupedit_ As RepositoryItemLookUpEdit
    Private repo_lookupedit As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set to True only when the permission check fails, so FormClosing closes without the save
    ''' prompt.
    ''' </summary>
    Private form_first_open As Boolean = False

    ''' <summary>
    ''' sql_select names the primary-key column used for deleting, saving and focusing rows; a
    ''' product_id_parameter of "-1" means no row is focused after loading. The two row-visibility
    ''' flags show or hide FindPanelItem and AutoFilterItem respectively.
    ''' </summary>
    Public Sub New(Optional sql_select As String = "Id", Optional new_form_name As String = "", Optional product_id_parameter As String = "-1", Optional add_row_menu_visibility As Boolean = True, Optional add_row_inline_visibility As Boolean = True, Optional print_preview_visibility As Boolean = True, Optional import As LookUpEdit = Nothing, Optional import_repo As RepositoryItemLookUpEdit = Nothing)
        Me.InitializeComponent()
        sql_table_pk_ = sql_select
        If (new_form_name.Length > 0) Then Me.Text = new_form_name
        import_ = import
        target_repository_item_lookupedit_ = import_repo
        Me.sql_where_value_ = product_id_parameter
        If add_row_menu_visibility = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If add_row_inline_visibility = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs after the form has closed: it stores the window bounds and reloads whichever caller
    ''' editors were passed in, so they show edits made here; any error is ignored.
    ''' </summary>
    Private Sub MaintenanceForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If Not import_ Is Nothing Then GridHelper.RefreshLookUpValue(import_)
            If Not target_repository_item_lookupedit_ Is Nothing Then GridHelper.InitLookUpRepository(target_repository_item_lookupedit_)
        Catch
        End Try
    End Sub

    Private Sub MaintenanceForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If form_first_open = True Then Exit Sub
            ' With Yes, the editor is closed and the current row posted; a failed post (for
            ' example an empty Data cell) cancels the close instead of saving. SaveData gets False
            ' because the form is closing and needs no reload. No closes and discards changes, and
            ' Cancel keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(GridMainView, repo_dt_selected) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("Nastąpiły zmiany w danych. Czy chcesz zapisać dane przed zamknięciem okna?"), TranslationModule.Translate("Parametry"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    GridMainView.CloseEditor()
                    If GridMainView.UpdateCurrentRow() Then SaveData(False) Else e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Binds the ProductId column to a lookup fed by a one-row query with Id 1 and a formatted
    ''' label; the query is also kept in the repository item's Tag.
    ''' </summary>
    Private Sub AddLookUp()
        Try
            repo_lookupedit.Tag = "SELECT 1 Id, " & DataAccess.FormatLabelText("(brak)", String.Empty, False) & " T"
            GridHelper.BindRepositoryLookUpFromFile(repo_lookupedit, CStr(repo_lookupedit.Tag), "Id", "T", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(repo_lookupedit)
            GridMainView.Columns("ProductId").ColumnEdit = repo_lookupedit
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd w ustawieniu wyszukiwarki: " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the key column and sets fixed widths; a missing column raises an error that is
    ''' ignored.
    ''' </summary>
    Private Sub GridView_Layout(ByVal grid_view As GridView)
        Try
            GridMainView.Columns("Id").Visible = False
            GridMainView.Columns("Data").Width = 290
            GridMainView.Columns("ProductId").Width = 240
        Catch
        End Try
    End Sub

#Region "Load"
    Private Sub MaintenanceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' On denial the splash screen is closed and form_first_open is set before Close, so
            ' FormClosing skips the unsaved-changes prompt.
            If Not MainMenuHelper.IsFeatureAllowed(70, "Sprawdzenie dostępu do modułu") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Licencja nie obejmuje modułu:") & 70 & ", skontaktuj się z dystrybutorem kasy: " & AppHelper.AppInfo, TranslationModule.Translate("Brak licencji"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.form_first_open = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 590, 700)
            config_data_load = DataAccess2.GetTableSchema(sql_table_name_)
            If config_data_load.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Nie znaleziono konfiguracji podstawowej bazy danych"), TranslationModule.Translate("Brak licencji"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Layout values for Data and ProductId are written into the schema before
            ' ApplyColumnLayout reads it below.
            GridHelper.SetColumnLayoutValue("Data", "Memo", config_data_load)
            GridHelper.SetColumnLayoutValue("ProductId", "T", config_data_load)
            sql_delete_update_ = "UPDATE " + sql_table_name_
            sql_source_query_created_ = String.Empty
            sql_where_query_ = String.Empty
            ' The loading query must be built before LoadData, and LoadData must run before
            ' ApplyColumnLayout so the grid already has columns from its data source.
            data_sql_table_created_ = DataAccess.JoinNonEmpty(sql_delete_update_, sql_source_query_created_, sql_where_query_)
            LoadData()
            GridHelper.ApplyColumnLayout(GridMainView, config_data_load, config_columns_visible)
            ' Both lists hold one blank string per visible column; for example, three visible
            ' columns give three entries.
            repo_source_column = DataAccess.CreateBlankStrings(config_columns_visible.Count)
            repo_import_source_column = DataAccess.CreateBlankStrings(config_columns_visible.Count)
            GridMainView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing makes the grid's find panel and auto-filter row
            ' match the starting checked state of their bar items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            AddLookUp()
            GridView_Layout(GridMainView)
            DataGrid.ForceInitialize()
            ' ForceInitialize above makes sure the grid holds its rows before the sql_table_pk_
            ' column is searched for this value.
            If sql_where_value_ <> "-1" Then GridHelper.FocusRowByValue(GridMainView, sql_where_value_, sql_table_pk_)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Wystąpił błąd podczas konfigurowania okna " + ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally so the form is localized even when setup fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub
#End Region

#Region "Data"
    ''' <summary>
    ''' Exceptions are swallowed; if filling fails, the assignment never runs and the grid keeps its
    ''' previous data source, while the deletion list has already been cleared.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.repo_dt_selected.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(data_sql_table_created_, "Dane")
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes continues; No and Cancel both leave the rows untouched.
            If Not XtraMessageBox.Show(TranslationModule.Translate("Czy chcesz usunąć zaznaczone rekordy?"), TranslationModule.Translate("Parametry"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
            ' Selected rows are recorded in repo_dt_selected and reach the database only through
            ' SaveData.
            GridHelper.CollectAndDeleteSelectedRows(GridMainView, repo_dt_selected, sql_table_pk_)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridMainView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If (FindPanelItem.Checked) Then
            GridMainView.OptionsFind.AllowFindPanel = True
            GridMainView.OptionsFind.AlwaysVisible = True
            GridMainView.ShowFindPanel()
        Else
            GridMainView.OptionsFind.AllowFindPanel = False
            GridMainView.OptionsFind.AlwaysVisible = False
            GridMainView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridMainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridMainView.CloseEditor()
        ' UpdateCurrentRow returns False when row validation fails, and in that case nothing is
        ' saved.
        If GridMainView.UpdateCurrentRow() Then SaveData(True)
    End Sub

    ''' <summary>
    ''' SaveItem is disabled while saving to block a second click and is re-enabled in Finally even
    ''' on error. The grid reloads only when the helper reports success and Refresh is True.
    ''' </summary>
    Private Sub SaveData(Optional ByVal Refresh As Boolean = True)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridMainView, sql_table_name_, sql_delete_update_, sql_table_pk_, config_data_load, config_columns_visible, repo_source_column, repo_dt_selected, Nothing, Nothing, False) Then
                If Refresh Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridMainView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridMainView.CellValueChanged
    End Sub

    Private Sub GridMainView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridMainView.InvalidRowException
        ' Suppresses the grid's own error message when validation rejects a row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridMainView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridMainView.ValidateRow
        Try
            Dim view As GridView = sender
            ' Rejects a row whose Data column is empty, which makes the UpdateCurrentRow calls
            ' before saving return False.
            GridHelper.ValidateColumnNotEmpty(view, "Data", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Follows the same confirm-then-mark path as DeleteItem, but without a Try block.
        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("Czy chcesz usunąć zaznaczone rekordy?"), TranslationModule.Translate("Parametry"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridMainView, repo_dt_selected, sql_table_pk_)
        End If
    End Sub
#End Region

#Region "Toolbar"
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        ' Despite its name, this menu item runs the delete confirmation and marks the selected
        ' rows for deletion.
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        ' This menu item appends a new grid row.
        GridMainView.AddNewRow()
    End Sub

    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        ' This menu item selects every grid row, usually before deleting them.
        GridMainView.SelectAll()
    End Sub

    Private Sub CommitMenuItem_Click(sender As Object, e As EventArgs) Handles CommitMenuItem.Click
        ' This menu item clears the selection.
        GridMainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridMainView.AddNewRow()
    End Sub
#End Region

    Private Sub GridMainView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridMainView.InitNewRow
    End Sub

    Private Sub MaintenanceForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts: F5 adds a row, F6 saves and F7 deletes. Each key is checked separately and
        ' calls the matching bar-item handler with Nothing.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
