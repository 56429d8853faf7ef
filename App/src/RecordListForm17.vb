' A dialog that loads one table's rows into an editable DevExpress grid, tracks added, edited and
' deleted rows, and writes them back through GridHelper.SaveModifiedGridRows. Form_Load reads the
' table schema for formKey, builds the select text, fills the grid, records the starting row count
' and sizes the value lists from the laid-out columns. Deleted keys wait in deletedKeys until a
' save, and every LoadData clears them. On close, pending changes prompt a save, and after any
' successful save a LookUpEdit passed by the caller is refreshed and may receive a new key.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public Class RecordListForm17
    ''' <summary>
    ''' formKey names the table: it feeds the schema lookup, sourceName, the save routine and the
    ''' scalar query run on close.
    ''' </summary>
    Private formKey As String = "ts"

    ''' <summary>
    ''' GetTableSchema fills this on load, and a Nothing Fields list there shuts the form.
    ''' </summary>
    Private columnLists As New ProcessingState.ColumnLists
    Private layoutColumns As New List(Of String)
    Private keyFieldName As String
    Private focusValue As String
    Private sourceName As String
    Private selectQuery As String
    Private queryFilter As String
    Private queryKeyColumn As String
    Private defaultValues As New List(Of String)
    Private originalValues As New List(Of String)
    ''' <summary>
    ''' Holds key values of rows removed from the grid but not yet deleted in the database. LoadData
    ''' clears it, so a refresh drops any deletions that were not saved.
    ''' </summary>
    Private deletedKeys As New List(Of String)

    ''' <summary>
    ''' Set to the row count right after the first load. On close, a higher DataRowCount shows that
    ''' rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after a successful save and never reset, so the close handler still refreshes the
    ''' lookup even if later edits were discarded.
    ''' </summary>
    Private dataSaved As Boolean = False


    Private targetLookUpEdit As LookUpEdit

    ''' <summary>
    ''' Only stores settings and sets toolbar item visibility; the grid is filled in Form_Load. A
    ''' focusRowValue of "-1" means no row is focused.
    ''' </summary>
    Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional focusRowValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional optionFlag As Boolean = True, Optional lookUpEdit As LookUpEdit = Nothing)
        InitializeComponent()
        keyFieldName = keyField
        ' An empty title keeps the caption from the designer.
        If title.Length > 0 Then Me.Text = title
        targetLookUpEdit = lookUpEdit
        focusValue = focusRowValue
        If showFindPanel = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If dataSaved = True Then
            If Not IsNothing(targetLookUpEdit) Then
                GridHelper.RefreshLookUpValue(targetLookUpEdit)
                ' With And rather than AndAlso, both sides are evaluated. The value is replaced
                ' only when ValidateLookUpEdit returns False and rows were added: for example, 10
                ' rows at load and 11 at close.
                If Not GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) And Me.RecordGridView.DataRowCount > initialRowCount Then
                    targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("" & keyFieldName & "" & formKey)
                End If
            End If
        End If
    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only when GridHelper reports unsaved edits or queued deletions.
            If GridHelper.HasPendingChangesOrDeletions(Me.RecordGridView, Me.deletedKeys) Then
                Dim answer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No closes without saving.
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor pushes any open cell editor's text into the row, and
                    ' UpdateCurrentRow then validates and commits that row. If the row is
                    ' rejected, the close is cancelled so the user can correct it.
                    RecordGridView.CloseEditor()
                    If RecordGridView.UpdateCurrentRow Then
                        ' The save does not reload, because the form is closing anyway.
                        SaveChanges(False)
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
    ''' Any exception stops the remaining column settings without notice.
    ''' </summary>
    Private Sub SetupColumns(ByVal view As GridView)
        Try
            RecordGridView.Columns("").Visible = False
            RecordGridView.Columns("").Width = 130
            RecordGridView.Columns("").Visible = False
            RecordGridView.Columns("").Width = 90
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs in order: schema, layout values, query, data, row count, column layout, panels, focus.
    ''' Translation runs in Finally, so it applies even when loading fails.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 600, 600)

            '001 CONTROLLO ESQUENZA DATI            
            columnLists = DataAccess2.GetTableSchema(formKey)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            '002 - CONTROLLI PERSONALIZZATI COLONNE & PROPRIETÀ PERSONALIZZATE
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)

            sourceName = "" & formKey
            queryFilter = String.Empty

            '003 - FORMATTAZIONI ESEGUITE TRAMITE SQL
            queryKeyColumn = ""
            ' DataAccess.JoinNonEmpty builds the select text from the source name, the filter
            ' (empty here) and the key column.
            selectQuery = DataAccess.JoinNonEmpty(sourceName, queryFilter, queryKeyColumn)

            '004 - CARICAMENTO DATI SU GRID
            LoadData()

            '005 - RECUPERO NUMERO RECORD IN GRID PER INSERIMENTO NUOVO DATO DI PROVA
            initialRowCount = RecordGridView.DataRowCount

            ' This must run before the two lists below, because they are sized from
            ' layoutColumns.Count.
            GridHelper.ApplyColumnLayout(RecordGridView, columnLists, layoutColumns)
            ' One blank entry per layout column; defaultValues is passed to the save routine.
            defaultValues = DataAccess.CreateBlankStrings(layoutColumns.Count)

            originalValues = DataAccess.CreateBlankStrings(layoutColumns.Count)

            RecordGridView.OptionsView.ColumnAutoWidth = True

            '008 - ABILITAZIONE PANNELLO RICERCA & RIGA FILTRO AUTOMATICO
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupColumns(RecordGridView)

            ' ForceInitialize makes the grid build its rows before FocusRowByValue searches them
            ' by keyFieldName.
            Me.RecordGrid.ForceInitialize()

            If focusValue <> "-1" Then
                GridHelper.FocusRowByValue(RecordGridView, focusValue, keyFieldName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' A wait form stays up while the query runs. A failed query is swallowed and leaves
            ' the previous data source in place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The reloaded table no longer holds the removed rows, so the queued keys are dropped.
            deletedKeys.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "")
        Catch
        Finally
            ' Closing in Finally ensures the wait form never stays open after an error.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' GridHelper records the selected rows' keyFieldName values in deletedKeys; the
            ' database delete happens on the next save.
            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, deletedKeys, keyFieldName)
        Catch
        End Try
    End Sub

    Private Sub PrintPreview_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, MenuPrintPreviewItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        ' Setting both options and calling Show or Hide keeps the panel in step with the toolbar
        ' item's state.
        If FindPanelItem.Checked = True Then
            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()

        Else

            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()

        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick

        RecordGridView.CloseEditor()
        ' Uses the same commit step as closing, so a row rejected by ValidateRow means nothing is
        ' saved.
        If RecordGridView.UpdateCurrentRow Then
            SaveChanges(True)
        End If

    End Sub

    Private Sub SaveChanges(ByVal reload As Boolean)
        Try

            ' The Save button is disabled while saving to block a second click. Finally re-enables
            ' it even after an exception.
            SaveItem.Enabled = False
            ' The helper receives all of the form's edit state and returns True on success. Only
            ' then are dataSaved set and the grid reloaded.
            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, formKey, sourceName, keyFieldName, columnLists, layoutColumns, defaultValues, deletedKeys, Nothing, Nothing, False) Then

                dataSaved = True

                ' Reloading re-reads the table and empties deletedKeys, so the grid matches the
                ' stored data.
                If reload = True Then LoadData()

            End If

        Catch

        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    Private Sub RecordGridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles RecordGridView.CellValueChanged

    End Sub


    Private Sub RecordGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a rejected row. The row stays
        ' focused and UpdateCurrentRow returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    Private Sub RecordGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As GridView = sender
            ' The check of one column is left to GridHelper, which receives e so it can mark the
            ' row invalid.
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
        Catch
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RecordGrid.KeyDown

        ' The Delete key asks the same confirmation as the toolbar, and only Yes proceeds.
        If e.KeyCode = Keys.Delete Then
            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, deletedKeys, keyFieldName)
        End If

    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        ' Menu items reuse the toolbar handlers and pass Nothing, because those handlers do not
        ' read their arguments.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshMenuItem.Click
        RefreshItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddMenuItem.Click
        ' AddNewRow raises InitNewRow, whose handler sets no defaults.
        RecordGridView.AddNewRow()
    End Sub


    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub


    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub NewRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewRowItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    Private Sub RecordGridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles RecordGridView.InitNewRow

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5, F6 and F7 add, save and delete.
        If e.KeyCode = Keys.F5 Then NewRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes the focused cell's value to Process.Start, which opens it through the shell. DBNull
    ''' cells are skipped and errors are ignored.
    ''' </summary>
    Private Sub OpenLinkedFile(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("")) Is DBNull.Value = False Then
                Process.Start(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("")))
            End If
        Catch
        End Try
    End Sub

    Private Sub RecordGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles RecordGridView.ShownEditor

        Try
            ' An Integer Tag on the focused column limits the editor's text length. Math.Abs turns
            ' a Tag of -50 into a limit of 50 characters.
            If TypeOf RecordGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf RecordGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(Me.RecordGridView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Abs(RecordGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DetailsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsMenuItem.Click
        Try
            ' When the focused row's value is present, a web address is built from it and stored
            ' in the shared DataAccess.ControlTypeName. FormLauncher then opens it with a
            ' translated caption. A DBNull value shows an error instead.
            If RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, "") Is DBNull.Value = False Then
                DataAccess.ControlTypeName = "https://crm.example:8017/index/customers/edit/id/" & RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, "") & "/"
                FormLauncher.OpenFilteredReportWithWait(Me, String.Empty, TranslationModule.Translate("") + "" & RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, ""), DataAccess.ControlTypeName, False, False, False, False)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub DetailsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DetailsItem.ItemClick
        ' The toolbar button reuses the menu handler.
        DetailsMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
