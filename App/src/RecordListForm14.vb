' Shows the rows of one database table in an editable DevExpress grid where the user adds, edits,
' deletes and saves records, and can browse for or open a file path stored on each row. Load
' checks a feature permission, reads the table schema into columnLayout, builds loadQuery, fills
' the grid and records the starting row count. Deleted rows queue their keys in deletedKeys, and
' SaveChanges passes that list with the grid, schema and original values to
' GridHelper.SaveModifiedGridRows. Because LoadData clears deletedKeys, a reload drops any queued
' deletions. Closing asks about unsaved changes, and after a successful save the caller's lookup
' editor is refreshed and may receive a new value.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordListForm14 : Inherits DevExpress.XtraEditors.XtraForm

    Private targetLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The table name feeds the schema lookup, the select query, the save routine and the scalar
    ''' query run on close.
    ''' </summary>
    Private tableName As String = "-1144894471"
    Private columnLayout As New ProcessingState.ColumnLists
    Private columnNames As New List(Of String)
    Private keyFieldName As String
    Private valueToFocus As String
    Private selectQuery As String
    Private loadQuery As String
    Private filterText As String
    Private orderField As String
    ''' <summary>
    ''' Both lists are resized in Load to one blank string per entry of columnNames; only
    ''' originalValues is handed to the save routine.
    ''' </summary>
    Private originalValues As New List(Of String)
    Private currentValues As New List(Of String)
    Private deletedKeys As New List(Of String)
    ''' <summary>
    ''' Grid data row count taken right after the first load; FormClosed compares against it to tell
    ''' whether rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when the save routine reports success, and it gates the lookup update in
    ''' FormClosed.
    ''' </summary>
    Private dataSaved As Boolean = False
    ''' <summary>
    ''' Set before Load closes the form for a missing permission, so FormClosing returns without the
    ''' save prompt.
    ''' </summary>
    Private closingWithoutPrompt As Boolean = False

    ''' <summary>
    ''' A focusValue of "-1" means no row is focused after loading, and a Nothing lookUp skips the
    ''' close-time lookup update.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id", Optional ByVal formTitle As String = "", Optional ByVal focusValue As String = "-1",
                   Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal extraOption As Boolean = True,
                   Optional ByVal lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)
        MyBase.New()
        Me.InitializeComponent()
        Me.keyFieldName = keyField
        If formTitle.Length > 0 Then Me.Text = formTitle
        Me.targetLookUp = lookUp
        Me.valueToFocus = focusValue

        If showFindPanel Then
            Me.ShowFindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.ShowFindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            Me.ShowAutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.ShowAutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordListForm14_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If Not (Me.targetLookUp Is Nothing) Then
                Call GridHelper.RefreshLookUpValue(Me.targetLookUp)
                ' The lookup gets a value only when its current value fails validation and the
                ' grid gained rows, for example 5 rows at load and 6 at close. The value comes
                ' from a scalar query built from keyFieldName and tableName.
                If Not GridHelper.ValidateLookUpEdit(Me.targetLookUp, String.Empty, False, False) And Me.RecordGridView.DataRowCount > Me.initialRowCount Then Me.targetLookUp.EditValue = DataAccess2.ExecuteScalarInt("Click " + Me.keyFieldName + ": " + Me.tableName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here, so an error while checking or saving lets the form close.
    ''' </summary>
    Private Sub RecordListForm14_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Me.closingWithoutPrompt Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.RecordGridView, Me.deletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("Vuoi salvare le modifiche apportate?"), TranslationModule.Translate("Salva"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' On No the form closes without saving.
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor commits the cell being edited and UpdateCurrentRow posts the
                    ' focused row. If posting fails, for example because ValidateRow rejects an
                    ' empty Data cell, the close is cancelled so the row can be fixed. Saving
                    ' passes False because the form is going away and needs no reload.
                    Me.RecordGridView.CloseEditor()
                    If Me.RecordGridView.UpdateCurrentRow Then Call SaveChanges(False) Else e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            ' Each column name must exist in the loaded data; if one is missing the throw skips
            ' the remaining settings silently.
            RecordGridView.Columns("Id").Visible = False
            RecordGridView.Columns("Data").Width = 130
            RecordGridView.Columns("Percorso").Width = 300
        Catch
        End Try
    End Sub

    Private Sub RecordListForm14_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(73, "Memo di sistema (Attività)") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Funzione non abilitata. Visionare ") + CStr(73) + " - Profili utenti e funzioni" + AppHelper.AppInfo, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closingWithoutPrompt = True
                Me.Close()
            End If
            ' 690 and 600 are handed to RestoreFormBounds alongside the form.
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            columnLayout = DataAccess2.GetTableSchema(tableName)
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare i parametri della tabella."), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Layout captions are set before ApplyColumnLayout reads columnLayout further down.
            GridHelper.SetColumnLayoutValue("Data", "Data", columnLayout)
            GridHelper.SetColumnLayoutValue("Percorso", "Percorso file", columnLayout)
            selectQuery = "Select * From " + tableName
            filterText = String.Empty
            orderField = "Id"
            ' loadQuery is the select with an empty filter and ordering by Id, joined by
            ' DataAccess.JoinNonEmpty.
            loadQuery = DataAccess.JoinNonEmpty(selectQuery, filterText, orderField)
            LoadData()
            ' Captured before any user edits, so FormClosed can detect added rows.
            initialRowCount = Me.RecordGridView.DataRowCount
            ' ApplyColumnLayout fills columnNames, so the value lists built next match its count.
            GridHelper.ApplyColumnLayout(Me.RecordGridView, columnLayout, columnNames)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)
            Me.RecordGridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the grid matches the bar items' checked state at
            ' start; they read only the items, so the Nothing arguments are never used.
            ShowFindPanelItem_CheckedChanged(Nothing, Nothing)
            ShowAutoFilterItem_CheckedChanged(Nothing, Nothing)
            Call SetColumnWidths(RecordGridView)
            Me.RecordGrid.ForceInitialize()
            ' Row focusing happens only after ForceInitialize, once the grid has built its rows.
            If Not (Me.valueToFocus = "-1") Then Call GridHelper.FocusRowByValue(Me.RecordGridView, valueToFocus, Me.keyFieldName)
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading failed.
            Call TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloaded rows replace the grid contents, so keys queued for deletion are discarded
            ' rather than applied on the next save.
            Me.deletedKeys.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(Me.loadQuery, "Memo di sistema (Tutor) ==> Caricamento memo...")

        Catch
        Finally
            ' The wait form is closed in Finally even when the query fails, whose exception is
            ' otherwise swallowed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Call LoadData()
    End Sub

    Private Sub DeleteRowsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Eliminare le righe selezionate?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.RecordGridView, Me.deletedKeys, Me.keyFieldName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print preview and the add row bar items open the print preview.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, AddRowItem.ItemClick
        Me.RecordGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' The find panel is allowed and forced visible together, or disallowed and hidden together.
    ''' </summary>
    Private Sub ShowFindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowFindPanelItem.CheckedChanged
        If Me.ShowFindPanelItem.Checked Then
            Me.RecordGridView.OptionsFind.AllowFindPanel = True
            Me.RecordGridView.OptionsFind.AlwaysVisible = True
            Me.RecordGridView.ShowFindPanel()
        Else
            Me.RecordGridView.OptionsFind.AllowFindPanel = False
            Me.RecordGridView.OptionsFind.AlwaysVisible = False
            Me.RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub ShowAutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowAutoFilterItem.CheckedChanged
        Me.RecordGridView.OptionsView.ShowAutoFilterRow = Me.ShowAutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.RecordGridView.CloseEditor()
        ' Nothing is saved when the focused row cannot be posted. Passing True reloads afterwards
        ' so the grid shows the database state.
        If Me.RecordGridView.UpdateCurrentRow Then Call SaveChanges(True)
    End Sub

    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            ' The save button is disabled for the duration and re-enabled in Finally even if
            ' saving throws.
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.RecordGridView, Me.tableName, Me.selectQuery, Me.keyFieldName, Me.columnLayout, Me.columnNames, Me.originalValues, Me.deletedKeys, Nothing, Nothing, False) Then
                Me.dataSaved = True
                If reload Then Call LoadData()
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a row rejected by ValidateRow, so
        ' the row is neither discarded nor reported by the grid.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub RecordGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' A row is rejected when its Data cell is empty.
            GridHelper.ValidateColumnNotEmpty(view, "Data", e, True)
        Catch
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Only Yes proceeds; No and Cancel both leave the rows untouched.
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Eliminare le righe selezionate?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.RecordGridView, Me.deletedKeys, Me.keyFieldName)
        End If
    End Sub

#Region "_CONTEXT_MENU__"
    Private Sub ContextSaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSaveMenuItem.Click
        Call SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextPrintMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextPrintMenuItem.Click
        ' The print context item runs the delete routine, confirmation included.
        DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextAddMenuItem.Click
        Me.RecordGridView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        Me.RecordGridView.SelectAll()
    End Sub

    Private Sub ContextClearMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextClearMenuItem.Click
        Me.RecordGridView.ClearSelection()
    End Sub

    Private Sub ExportItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Me.RecordGridView.AddNewRow()
    End Sub

    Private Sub RecordListForm14_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 goes through ExportItem_ItemClick, which adds a new row, F6 saves and F7 deletes with
        ' confirmation.
        If e.KeyCode = Keys.F5 Then ExportItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub


#End Region

#Region "_BAR_EVENT_"
    Private Sub HelpItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles HelpItem.ItemClick
        Try
            Dim filePath As String = String.Empty
            ' A DBNull path becomes an empty starting path for the file browser. The chosen path
            ' is written back into the focused row's Percorso cell, which marks that row as
            ' modified.
            If Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Percorso")) IsNot DBNull.Value Then filePath = CStr(Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Percorso")))
            Me.RecordGridView.SetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Percorso"), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub ContextExportMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextExportMenuItem.Click
        Call HelpItem_ItemClick(Nothing, Nothing)
    End Sub

#End Region

#Region "_EVENTI_GRIGLIA_"
    Private Sub RecordGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles RecordGridView.ShownEditor
        Try
            ' A column whose Tag holds an Integer limits the text editor's length, and Math.Abs
            ' makes a negative tag count too, so a tag of -50 gives MaxLength 50.
            If TypeOf Me.RecordGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.RecordGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(Me.RecordGridView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Abs(Me.RecordGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Event ShownEditor dxgrid.Tag: " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ContextHelpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextHelpMenuItem.Click
        Try
            ' A DBNull path is skipped, and the path is opened through Process.Start with its
            ' associated program. Any failure, such as a missing file, is swallowed.
            If Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Percorso")) IsNot DBNull.Value Then
                Process.Start(Me.RecordGridView.GetRowCellValue(Me.RecordGridView.FocusedRowHandle, Me.RecordGridView.Columns("Percorso")))
            End If
        Catch
        End Try
    End Sub
#End Region

    Private Sub CloseItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseItem.ItemClick
        ' The close bar item opens the focused row's file through the same handler.
        Call ContextHelpMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
