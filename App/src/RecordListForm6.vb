' Shows the rows of one database table, filtered by a key value, in an editable DevExpress grid
' where the user can add, edit, delete and save them. Detail_Load reads the table schema, prepares
' the columns, builds the select text and fetches rows through Detail_GetData. Saves go through
' GridHelper.SaveModifiedGridRows, and NewRowsToInsert is the pending-row list shared by the save,
' delete, pending-change and fetch steps. Closing asks about unsaved changes first; after any
' successful save, it refreshes the caller's lookup editor or repository item. Toolbar items,
' context-menu items and the F5/F6/F7 keys all run the same handlers.
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordListForm6
    ''' <summary>
    ''' A _ProccessKeyValue of "-1" means no row is focused after loading. An empty _Text keeps the
    ''' designer caption. Each flag only shows or hides a toolbar item: the view flag drives
    ''' FindPanelItem, the edit flag drives AutoFilterItem and the delete flag drives DeleteItem;
    ''' their checked states are untouched.
    ''' </summary>
    Public Sub New(Optional ByVal _IDCol As String = "Id", _
                Optional ByVal _Text As String = "", _
                Optional ByVal _FilterKeyValue As String = "", _
                Optional ByVal _ProccessKeyValue As String = "-1", _
                Optional ByVal _ViewActionVisible As Boolean = True, _
                Optional ByVal _EditActionVisible As Boolean = True, _
                Optional ByVal _DeleteActionVisible As Boolean = True, _
                Optional ByVal _LookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, _
                Optional ByVal _RepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.IDCol = _IDCol
        If _Text.Length > 0 Then Me.Text = _Text
        Me.LookUpEdit = _LookUpEdit
        Me.RepositoryItemLookUpEdit = _RepositoryItemLookUpEdit
        Me.ProccessKeyValue = _ProccessKeyValue
        Me.FilterKeyValue = _FilterKeyValue
        If _ViewActionVisible = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If _EditActionVisible = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If _DeleteActionVisible = True Then
            DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

#Region "Variables"
    Dim LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used by the schema read, the select text, the save and the scalar query run on
    ''' close.
    ''' </summary>
    Dim ETKTabloAdi As String = "DokumanYonetimTakipsineIliskinDosyalar"
    ''' <summary>
    ''' Stays Nothing until Detail_Load; if its Fields come back Nothing, the form closes before any
    ''' query is built.
    ''' </summary>
    Dim TableSettings As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout; its Count afterwards sizes the two blank value
    ''' lists.
    ''' </summary>
    Dim ColumnNames As New List(Of String)
    Dim IDCol As String
    Dim FilterKeyValue As String
    Dim ProccessKeyValue As String
    Dim SelectQuery As String
    Dim SelectQueryOperation As String
    Dim FilterClause As String
    Dim KeyColName As String
    Dim ColumnDefaultValues As New List(Of String)
    Dim ColumnSecondaryValues As New List(Of String)
    ''' <summary>
    ''' Shared with GridHelper for pending-change checks, deletes and saves, and cleared only after
    ''' a fetch returns a table.
    ''' </summary>
    Dim NewRowsToInsert As New List(Of String)
    Dim RepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first fetch; the close handler compares against it to tell whether
    ''' rows were added.
    ''' </summary>
    Dim IndexRowCount As Integer = 0
    ''' <summary>
    ''' Set after any save that reports success, not only after inserts; it gates the lookup refresh
    ''' on close.
    ''' </summary>
    Dim IsNewRowAdded As Boolean = False
#End Region

    Private Sub Detail_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If IsNewRowAdded Then
            If Not LookUpEdit Is Nothing Then
                GridHelper.RefreshLookUpValue(LookUpEdit)
                ' Runs only when the lookup fails validation and the grid holds more rows than at
                ' load (for example 3 at load and 4 now); the editor is then set to a scalar read
                ' with IDCol from the same table.
                If Not GridHelper.ValidateLookUpEdit(LookUpEdit, String.Empty, False, False) And DataGridView.DataRowCount > IndexRowCount Then
                    LookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & IDCol & CallerVerifier.GetString2(-1144201438) & ETKTabloAdi)
                End If
            End If
            ' A repository item is re-initialised whenever a save succeeded, whatever the row
            ' counts are.
            If Not RepositoryItemLookUpEdit Is Nothing Then
                GridHelper.InitLookUpRepository(RepositoryItemLookUpEdit)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Yes saves without reloading and keeps the form open if anything is still pending. No closes
    ''' and drops the edits. Cancel keeps the form open.
    ''' </summary>
    Private Sub Detail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, NewRowsToInsert) Then
                Dim Ans As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Ans = Windows.Forms.DialogResult.Yes Then
                    DataGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when the row fails Detail_ValidateRow, so the
                    ' close is cancelled to let the user fix the row.
                    If DataGridView.UpdateCurrentRow() Then
                        Detail_Save(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataGridView, NewRowsToInsert) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf Ans = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Runs after ApplyColumnLayout in Detail_Load, so these visibility and width settings override
    ''' the layout.
    ''' </summary>
    Private Sub Detail_GridView_Designed(ByVal sender As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            'Bu alanlar ekranda görüntülenmemeli
            DataGridView.Columns("Prosediids").Visible = False
            DataGridView.Columns("Diresk").Visible = False

            DataGridView.Columns("Dosya").Width = 240
            DataGridView.Columns("Dokuman_Yolu").Width = 380

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the schema must be loaded before the layout values are set, and the rows
    ''' must be fetched before IndexRowCount is taken and the layout is applied.
    ''' </summary>
    Private Sub Detail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 960, 700)
            TableSettings = DataAccess2.GetTableSchema(ETKTabloAdi)

            If TableSettings.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Column layout values are stored into TableSettings, and ApplyColumnLayout applies
            ' them further down.
            GridHelper.SetColumnLayoutValue("Diresk", CallerVerifier.GetString2(-1144046671), TableSettings)
            GridHelper.SetColumnLayoutValue("Dosya", CallerVerifier.GetString2(-1144906988), TableSettings)
            GridHelper.SetColumnLayoutValue("Dokuman_Yolu", CallerVerifier.GetString2(-1144211503), TableSettings)

            SelectQuery = CallerVerifier.GetString2(-1144906549) & ETKTabloAdi
            ' FilterKeyValue is inserted directly into the clause text, so an empty value still
            ' produces a clause.
            FilterClause = CallerVerifier.GetString2(-1144911928) & FilterKeyValue.ToString() & CallerVerifier.GetString2(-1144100262)
            KeyColName = "Prosediids"
            ' The select text, filter and key column name are joined, with empty parts skipped,
            ' into the query Detail_GetData runs.
            SelectQueryOperation = DataAccess.JoinNonEmpty(SelectQuery, FilterClause, KeyColName)
            Detail_GetData()
            IndexRowCount = DataGridView.DataRowCount
            GridHelper.ApplyColumnLayout(DataGridView, TableSettings, ColumnNames)
            ColumnDefaultValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            ColumnSecondaryValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            DataGridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the grid starts out matching the toolbar items'
            ' current checked states.
            Detail_FindCheckedChanged(Nothing, Nothing)
            Detail_AutoFilterCheckedChanged(Nothing, Nothing)
            Detail_GridView_Designed(DataGridView)

            ' The grid is initialised before FocusRowByValue searches its rows.
            DataGrid.ForceInitialize()

            If ProccessKeyValue <> "-1" Then
                GridHelper.FocusRowByValue(DataGridView, ProccessKeyValue, IDCol)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error or the early Close, so the form's text is always
            ' translated.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try
    End Sub


    Private Sub Detail_GetData()
        Try
            ' The wait form is shown during the fetch; the Finally block closes it even when the
            ' Exit Sub below is taken.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(SelectQueryOperation, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and NewRowsToInsert.
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table
            NewRowsToInsert.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub Detail_RefreshClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Detail_GetData()
    End Sub

    ''' <summary>
    ''' Only Yes deletes the selected rows; No and Cancel both leave the grid as it is.
    ''' </summary>
    Private Sub Detail_DeleteClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim Ans As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Ans = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, NewRowsToInsert, IDCol)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Detail_PrintPreviewClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both options are switched together, so the find panel is either kept visible or fully
    ''' disabled.
    ''' </summary>
    Private Sub Detail_FindCheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub Detail_AutoFilterCheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the open cell's value into the row, and UpdateCurrentRow then validates
    ''' it; a save with reload runs only if validation passes.
    ''' </summary>
    Private Sub Detail_SaveClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommitRowItem.ItemClick
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow() Then Detail_Save(True)
    End Sub

    ''' <summary>
    ''' LoadData is False when called from closing, because the form is about to go away. The commit
    ''' button is disabled during the save so it cannot be pressed twice, and Finally re-enables it.
    ''' </summary>
    Private Sub Detail_Save(ByVal LoadData As Boolean)
        Try
            CommitRowItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataGridView, ETKTabloAdi, SelectQuery, IDCol, TableSettings, ColumnNames, ColumnDefaultValues, NewRowsToInsert, Nothing, Nothing, False) Then
                IsNewRowAdded = True
                If LoadData Then Detail_GetData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            CommitRowItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog for a row rejected by Detail_ValidateRow.
    ''' </summary>
    Private Sub Detail_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        'Validation exception for the failing row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub Detail_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) _
 Handles DataGridView.ValidateRow

        Try
            Dim currentView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Diresk and Dosya are the two columns that must be filled before a row can be
            ' committed.
            GridHelper.ValidateColumnNotEmpty(currentView, "Diresk", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Dosya", e, True)
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Has the same confirmation and delete step as Detail_DeleteClick, triggered by the Delete key
    ''' on the grid.
    ''' </summary>
    Private Sub Detail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim Ans As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Ans = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, NewRowsToInsert, IDCol)
            End If
        End If
    End Sub


    Private Sub Detail_SaveMenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles CommitMenuItem.Click
        Detail_SaveClick(Nothing, Nothing)
    End Sub

    Private Sub Detail_DeleteMenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        Detail_DeleteClick(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Bound to FindMenuItem, yet it adds a new row.
    ''' </summary>
    Private Sub Detail_AddNewRowMenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles FindMenuItem.Click
        DataGridView.AddNewRow()
    End Sub


    ''' <summary>
    ''' Bound to AutoFilterMenuItem, yet it selects all rows.
    ''' </summary>
    Private Sub Detail_SelectAllClick(ByVal sender As Object, ByVal e As EventArgs) Handles AutoFilterMenuItem.Click
        DataGridView.SelectAll()
    End Sub
    Private Sub Detail_ClearSelectionClick(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub
    Private Sub Detail_AddNewRowClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataGridView.AddNewRow()
    End Sub
    Private Sub GridView1_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.ShownEditor
        Try
            ' An Integer column Tag is used as the maximum text length, and Math.Abs turns a
            ' negative Tag into the same limit, so a Tag of -50 allows 50 characters.
            If TypeOf DataGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(DataGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(DataGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Pre-fills Diresk with FilterKeyValue, which also satisfies the required-column check when
    ''' FilterKeyValue is not empty.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataGridView.InitNewRow
        DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("Diresk"), FilterKeyValue)
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar item.
    ''' </summary>
    Private Sub Detail_FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            Detail_AddNewRowClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Detail_SaveClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Detail_DeleteClick(Nothing, Nothing)
        End If

    End Sub

End Class
