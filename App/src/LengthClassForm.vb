' Shows one database table in a DevExpress grid where the user can add, edit and delete rows, then
' writes all changes back in one batch. Load reads the table schema into columnLists, sets column
' captions and layout, builds selectQuery once and calls read_data, which fills the grid and
' clears deletedKeys. Deleting only removes rows from the grid and records their keys in
' deletedKeys. DoInsertOrUpdate then hands edited rows and deletedKeys to
' GridHelper.SaveModifiedGridRows, and closing with pending changes asks whether to save first.
' While open, the form is registered in ServiceRegistry, and it works with RecordGridForm28 and
' RecordEditorForm10 through that registry.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class LengthClassForm
    ''' <summary>
    ''' Optional editor supplied by the caller; it is used only after the form closes, when it is
    ''' passed to GridHelper.RefreshLookUpValue.
    ''' </summary>
    Private lookUpTarget As DevExpress.XtraEditors.LookUpEdit
    Private tableName As String = CallerVerifier.GetString2(-1144257685)
    ''' <summary>
    ''' Schema read on Load; if its Fields is Nothing the form closes at once, so later handlers
    ''' rely on it being populated.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its Count sizes defaultValues and extraValues, so
    ''' those lists must be built after the layout call.
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)
    Private keyColumn As String
    ''' <summary>
    ''' Key value to focus once the grid is loaded; when it equals the value compared against on
    ''' Load, no row is focused.
    ''' </summary>
    Private defaultId As String
    Private fullTableName As String
    Private selectQuery As String
    Private whereClause As String
    Private orderColumn As String
    Private defaultValues As List(Of String) = New List(Of String)
    Private extraValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet deleted from the table; a non-empty list
    ''' counts as a pending change when closing.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private repositoryLookUpTarget As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' param_grid_name becomes keyColumn, the column used both to find the default row and to
    ''' collect keys of deleted rows; win_title replaces the caption only when non-empty.
    ''' </summary>
    Public Sub New(Optional ByVal param_grid_name As String = "length_class_id", Optional ByVal win_title As String = "", Optional ByVal default_id As String = "-1", Optional ByVal show_close As Boolean = True,
                   Optional ByVal show_print As Boolean = True, Optional ByVal show_fetch As Boolean = True,
                   Optional ByVal dt As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal rdt As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        keyColumn = param_grid_name
        If win_title.Length > 0 Then Me.Text = win_title
        lookUpTarget = dt
        repositoryLookUpTarget = rdt
        defaultId = default_id
        If show_close Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If show_print Then FilterRowItem.Visibility = BarItemVisibility.Always Else FilterRowItem.Visibility = BarItemVisibility.Never

    End Sub
    Private Sub LengthClassForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The registry slot is cleared first, so other forms that look up this slot no longer
        ' reach the closing instance.
        ServiceRegistry.SetLengthClassForm(Nothing)
        FormLauncher.SaveFormBounds(Me)
        ' The two targets are independent; whichever the caller supplied is refreshed, and both
        ' are refreshed if both were given.
        If lookUpTarget IsNot Nothing Then GridHelper.RefreshLookUpValue(lookUpTarget)
        If repositoryLookUpTarget IsNot Nothing Then GridHelper.InitLookUpRepository(repositoryLookUpTarget)
    End Sub
    Private Sub LengthClassForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' deletedKeys is passed in, so unsaved deletions alone are enough to trigger the save
            ' prompt.
            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedKeys) Then
                Dim confirmation As Integer
                confirmation = XtraMessageBox.Show(TranslationModule.Translate("Simpan data ?"), TranslationModule.Translate("Data Berubah"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If confirmation = DialogResult.Yes Then
                    MainView.CloseEditor()
                    ' Yes saves without reloading because the form is closing; if UpdateCurrentRow
                    ' fails ValidateRow, closing is cancelled rather than losing the row. No
                    ' closes and discards, and Cancel keeps the form open.
                    If MainView.UpdateCurrentRow Then DoInsertOrUpdate(False) Else e.Cancel = True
                ElseIf confirmation = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub PrepareForm()
        Try
        Catch
        End Try
    End Sub
    Private Sub SetColumnWidths(grid As GridView)
        Try
            ' ColumnAutoWidth is switched on before this runs, so these widths are stretched to
            ' fill the grid and act as proportions of 40:150:80.
            MainView.Columns(CallerVerifier.GetString2(-1144234065)).Width = 40
            MainView.Columns("name").Width = 150
            MainView.Columns(CallerVerifier.GetString2(-1144140276)).Width = 80
        Catch
        End Try
    End Sub
    Private Sub LengthClassForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetLengthClassForm(Me)
            FormLauncher.RestoreFormBounds(Me, 505, 430)

            columnLists = DataAccess2.GetTableSchema(tableName)
            ' A missing field list means the schema could not be read; the form reports it and
            ' closes before any query is built.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Captions are stored in columnLists here so that ApplyColumnLayout, called later in
            ' Load, applies them to the grid columns.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144246835), columnLists)
            GridHelper.SetColumnLayoutValue("name", CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144140276), CallerVerifier.GetString2(-1144256874), columnLists)
            fullTableName = CallerVerifier.GetString2(-1143163610) & tableName
            whereClause = String.Empty
            orderColumn = CallerVerifier.GetString2(-1144234065)
            ' The query is assembled once; every refresh through read_data reuses this same text
            ' with an empty where clause.
            selectQuery = DataAccess.JoinNonEmpty(fullTableName, whereClause, orderColumn)
            read_data()
            GridHelper.ApplyColumnLayout(MainView, columnLists, columnNames)
            ' One blank default per grid column, so the list must match columnNames as filled by
            ' ApplyColumnLayout just above.
            defaultValues = DataAccess.CreateBlankStrings(columnNames.Count)
            extraValues = DataAccess.CreateBlankStrings(columnNames.Count)
            MainView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing applies the bar buttons' initial checked state to
            ' the view without any user click.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            FilterRowItem_CheckedChanged(Nothing, Nothing)
            PrepareForm()
            SetColumnWidths(MainView)
            ' Forces the grid to create its rows now, so FocusRowByValue has data to search.
            DataGrid.ForceInitialize()
            If defaultId <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(MainView, defaultId, keyColumn)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early Exit Sub after a schema failure, so the form
            ' is always translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    Private Sub read_data()
        Try
            ' The wait form is closed in Finally even when the fill throws; a failed fill is
            ' swallowed and the grid keeps its previous data source.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before reloading because the fresh data again contains any rows whose
            ' deletion was never saved, so those keys would otherwise be deleted later for rows
            ' the user now sees.
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        read_data()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim confirmation As Integer
            confirmation = XtraMessageBox.Show(TranslationModule.Translate("Are you sure to delete selected row ?"), TranslationModule.Translate("Confirm Delete !"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes acts; No and Cancel both leave the grid unchanged. The database is
            ' untouched until the next save.
            If confirmation = vbYes Then GridHelper.CollectAndDeleteSelectedRows(MainView, deletedKeys, keyColumn)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub FilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FilterRowItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = FilterRowItem.Checked
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        MainView.CloseEditor()
        ' UpdateCurrentRow returns False when ValidateRow rejects the row, and then nothing is
        ' saved.
        If MainView.UpdateCurrentRow Then
            DoInsertOrUpdate(True)
        End If
    End Sub
    ''' <summary>
    ''' SaveItem stays disabled until Finally so the button cannot start a second save during this
    ''' one. The reload and the RecordGridForm28 notification run only when the save reports success and a
    ''' refresh was asked for.
    ''' </summary>
    Private Sub DoInsertOrUpdate(is_do_refresh As Boolean)
        Try
            SaveItem.Enabled = False
            ' Saved rows and deletedKeys go in one call; the reload and the RecordGridForm28
            ' refresh depend on its True result.
            If GridHelper.SaveModifiedGridRows(Me, MainView, tableName, fullTableName, keyColumn, columnLists, columnNames, defaultValues, deletedKeys, Nothing, Nothing, False) Then
                If is_do_refresh Then
                    read_data()
                    ServiceRegistry.GetRecordGridForm28().RefreshRecordQuery()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog and keeps the user on the invalid row,
        ' so a failed validation shows no message here.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The same three columns are required on every row; a new row passes the third check
            ' because InitNewRow fills it.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144234065), e, True)
            GridHelper.ValidateColumnNotEmpty(view, "name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144140276), e, True)
        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Gives the Delete key the same confirmation and deferred deletion as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            Dim confirmation As Integer
            confirmation = XtraMessageBox.Show(TranslationModule.Translate("Are you sure to delete selected row ?"), TranslationModule.Translate("Confirm Delete !"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If confirmation = vbYes Then GridHelper.CollectAndDeleteSelectedRows(MainView, deletedKeys, keyColumn)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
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
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub
    Private Sub MainView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainView.InitNewRow
        Try
            ' Every new row starts with 1 in this column, so the ValidateRow check on it passes
            ' unless the user clears the value.
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144140276)), 1)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Appends one row to RecordGridForm28's GridView1 for each string from ReadStringList, and each row
    ''' carries the focused row's key and name. An empty list adds nothing.
    ''' </summary>
    Private Sub ImportRows()
        Try
            ' A DBNull key means the focused row has no value in that column yet, as with a fresh
            ' new row, so nothing is imported.
            If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144234065))) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("not valid row"), 10000)
                Exit Sub
            End If
            Dim views = ServiceRegistry.GetRecordGridForm28().RecordGridView
            ' Any edit in progress on the target grid is committed first, so the appended rows
            ' don't merge into it.
            views.CloseEditor()
            views.UpdateCurrentRow()
            Dim list_of_temp As List(Of String) = New List(Of String)
            list_of_temp = DataAccess.ReadStringList(CallerVerifier.GetString2(-1144247007))
            Dim i As Integer
            ' Redraws are suspended for the whole loop, and the inner Finally ends the update even
            ' if setting a cell throws.
            views.BeginUpdate()
            Try
            For i = 0 To list_of_temp.Count - 1
                views.AddNewRow()
                views.SetRowCellValue(views.FocusedRowHandle, views.Columns(CallerVerifier.GetString2(-1144234065)), MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144234065))))
                views.SetRowCellValue(views.FocusedRowHandle, views.Columns(CallerVerifier.GetString2(-1144427997)), list_of_temp(i))
                views.SetRowCellValue(views.FocusedRowHandle, views.Columns(CallerVerifier.GetString2(-1143163160)), MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("name")))
                ' Each row is committed before the next AddNewRow, so each pass starts a fresh
                ' row; a list of three strings gives three rows that differ only in the second
                ' column.
                views.UpdateCurrentRow()
            Next
            Finally
                views.EndUpdate()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub LengthClassForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the same handler as the matching
        ' toolbar button.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Failures are ignored so moving between rows is never blocked by the RecordEditorForm10 slot.
    ''' </summary>
    Private Sub MainView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MainView.FocusedRowChanged
        Try
            ' This runs on every focus move, including moves caused by reloading or adding rows,
            ' so the detail editor's query follows the focused row.
            ServiceRegistry.GetRecordEditorForm10().BuildQuery()
        Catch
        End Try
    End Sub
    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            ' Only columns whose Tag holds an Integer get a length limit; for example a Tag of 50
            ' stops typing after 50 characters, and other columns and non-text editors are left
            ' alone.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim mask = CType(CType(MainView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit)
                mask.MaxLength = CInt(Math.Min(CInt(MainView.FocusedColumn.Tag), System.Int32.MaxValue))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("shown editor : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Checking brings the owned detail editor to the front, or creates it if none exists. As an
    ''' owned form it minimizes and closes with this one. Unchecking closes the form held in the
    ''' RecordEditorForm10 slot.
    ''' </summary>
    Public Sub ToggleDetailForm(sender As Object, e As ItemClickEventArgs) Handles DetailFormItem.CheckedChanged
        Try
            If DetailFormItem.Checked Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146355)) Then
                    ' A new editor is created only when ActivateOwnedForm reports that none is
                    ' open.
                    Dim detailForm As New RecordEditorForm10(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    Me.AddOwnedForm(detailForm)
                    detailForm.Show()
                End If
            Else
                ' Unchecking closes whichever editor is currently registered in ServiceRegistry.
                ServiceRegistry.GetRecordEditorForm10().Close()
            End If
        Catch
        End Try
    End Sub
    Private Sub ImportMenuItem_Click(sender As Object, e As EventArgs) Handles ImportMenuItem.Click
        ImportRows()
    End Sub
End Class
