' Shows the rows of one database table in an editable DevExpress grid and writes edits and
' deletions back through GridHelper. Load reads the table schema, builds the select statement
' once, fills the grid via LoadData, and then applies the layout, toolbar options, a lookup editor
' on the Flyttes column and column widths. The delete handlers queue key values in deletedKeys,
' and SaveChanges sends them with the row edits. LoadData empties that queue on every refresh.
' When closing, pending work triggers a save prompt, and after closing the calling LookUpEdit, if
' any, is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class LookupGridForm2
    ''' <summary>
    ''' Editor that opened this form; it is refreshed in FormClosed. Nothing when the form is opened
    ''' on its own.
    ''' </summary>
    Private parentLookUpEdit As LookUpEdit
    Private sourceTable As String
    ''' <summary>
    ''' Schema of sourceTable, read in Load; its Fields feed both the select statement and the grid
    ''' column layout.
    ''' </summary>
    Private columnLayout As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout in Load; its Count then sizes currentValues and
    ''' previousValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private filterClause As String
    Private keyColumn As String
    ''' <summary>
    ''' Layout key passed to GridHelper.ApplyColumnWidths.
    ''' </summary>
    Private layoutKey As String = "IdSavn"
    ''' <summary>
    ''' Key value of the row to focus after loading; the default "-1" means no row is focused.
    ''' </summary>
    Private initialValue As String
    ''' <summary>
    ''' Empty until Load builds it from the schema; the same statement is then used by every
    ''' LoadData and passed to the save.
    ''' </summary>
    Private selectSql As String = ""
    ''' <summary>
    ''' One blank string per grid column, created in Load and handed to
    ''' GridHelper.SaveModifiedGridRows.
    ''' </summary>
    Private currentValues As New List(Of String)

    Private previousValues As New List(Of String)
    ''' <summary>
    ''' Key values of rows removed from the grid but not yet saved; filled by
    ''' CollectAndDeleteSelectedRows, passed to the save and the pending-changes check, and emptied
    ''' on every LoadData.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    ''' <summary>
    ''' Lookup editor used by the Flyttes column and also passed to the child form opened from
    ''' AddMenuItem.
    ''' </summary>
    Private lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the feature check in Load fails, so FormClosing returns before asking about unsaved
    ''' changes.
    ''' </summary>
    Private closeWithoutPrompt As Boolean = False

    ''' <summary>
    ''' Stores the table, key column, caption, calling editor and initial key; no data is read until
    ''' Load. The find-panel and auto-filter switches only set whether their toolbar check items are
    ''' visible; whether the panels appear depends on the items' Checked state, applied in Load.
    ''' </summary>
    Public Sub New(ByVal tableName As String, Optional ByVal keyField As String = "Id", Optional ByVal caption As String = "", Optional ByVal selectedValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal allowEdit As Boolean = True, Optional ByVal targetLookUpEdit As LookUpEdit = Nothing, Optional ByVal targetRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.sourceTable = tableName
        keyColumn = keyField
        Me.Text = caption
        parentLookUpEdit = targetLookUpEdit
        initialValue = selectedValue
        If showFindPanel Then Me.FindPanelCheckItem.Visibility = BarItemVisibility.Always Else Me.FindPanelCheckItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs once closing is confirmed: stores the window bounds and refreshes the calling lookup so
    ''' it reflects what was saved.
    ''' </summary>
    Private Sub LookupGridForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If parentLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(parentLookUpEdit)
    End Sub

    ''' <summary>
    ''' Prompts only when GridHelper reports pending edits or queued deletions. Yes saves, No closes
    ''' without saving, and Cancel keeps the form open. Any exception is swallowed and the close
    ''' then proceeds.
    ''' </summary>
    Private Sub LookupGridForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If closeWithoutPrompt Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, deletedKeys) Then
                Dim answer = XtraMessageBox.Show(TranslationModule.Translate("Det har skjedd endringer.|Ønsker du å lagre endringene før du lukker?"), TranslationModule.Translate("Bekreft"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then
                    DataGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, so closing
                    ' is cancelled instead of saving an invalid row.
                    If DataGridView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Binds a lookup built from the Id and Navn columns into lookUpRepository, registers it with
    ''' the grid and uses it as the Flyttes editor. Any failure, such as a missing Flyttes column,
    ''' is ignored.
    ''' </summary>
    Private Sub SetupLookUpColumn()
        Try
            ' Tag holds the lookup query text, which the next call receives as its query argument.
            lookUpRepository.Tag = "Select " & DataAccess.FormatLabelText("Id,Navn", "", False) & ""
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, lookUpRepository.Tag, "Id", "Navn", "Valgt ajg", False, 14)
            DataGridControl.RepositoryItems.Add(lookUpRepository)
            DataGridView.Columns("Flyttes").ColumnEdit = lookUpRepository
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Applies the column widths for layoutKey; any error is ignored and the grid keeps its current
    ''' widths.
    ''' </summary>
    Private Sub ApplyGridColumnWidths(view As GridView)
        Try
            GridHelper.ApplyColumnWidths(DataGridControl, DataGridView, Me, layoutKey, False, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The schema is read before the select is built, and data is loaded before
    ''' the column layout is applied. The grid is also force-initialised before a row is focused by
    ''' value. Any exception is shown for ten seconds, and the form is translated in Finally in
    ''' every case.
    ''' </summary>
    Private Sub LookupGridForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature code 59 gates this form; on failure the splash is closed, an error is shown,
            ' and closeWithoutPrompt stops FormClosing from asking about changes.
            If Not MainMenuHelper.IsFeatureAllowed(59, "MainApp.Ajg") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Programmet stoppes som følge av lisensavtale.|Kode: ") & 59 & ". " & AppHelper.AppInfo, TranslationModule.Translate("Feil"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closeWithoutPrompt = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 550, 500)

            columnLayout = DataAccess2.GetTableSchema(sourceTable)
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Finner ikke noen data"), TranslationModule.Translate("Feil"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Adjusts the layout entries for the Flyttes and Person1Id columns before
            ' ApplyColumnLayout uses them.
            GridHelper.SetColumnLayoutValue("Flyttes", "FlytteJg", columnLayout)
            GridHelper.SetColumnLayoutValue("Person1Id", "FlyttetAv", columnLayout)

            ' Built only while empty, so later refreshes reuse the same statement.
            If selectSql.Length = 0 Then selectSql = SqlClauseBuilder.BuildArrayValueList(sourceTable, columnLayout.Fields, True)
            LoadData()
            GridHelper.ApplyColumnLayout(DataGridView, columnLayout, columnNames)
            DataGridView.Columns(0).Visible = False
            ' Both lists get one blank entry per laid-out column; with five columns, each holds
            ' five empty strings.
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)
            previousValues = DataAccess.CreateBlankStrings(columnNames.Count)
            DataGridView.OptionsView.ColumnAutoWidth = True


            ' Called with Nothing to push the check items' initial state onto the grid; neither
            ' handler reads its arguments.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)


            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            SetupLookUpColumn()
            ApplyGridColumnWidths(DataGridView)

            DataGridControl.ForceInitialize()
            ' With the default "-1" nothing is preselected; otherwise the row whose keyColumn
            ' equals initialValue gets focus.
            If initialValue <> "-1" Then GridHelper.FocusRowByValue(DataGridView, initialValue, keyColumn)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManagerControl, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the wait form while the select runs. The deletion queue is cleared because the
    ''' reloaded rows replace the grid contents. Errors are ignored, and the splash is closed in
    ''' Finally.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()
            DataGridControl.DataSource = DataAccess2.FillDataTable(selectSql, "")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshButtonItem.ItemClick
        LoadData()
    End Sub


    Private Sub DeleteButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteButtonItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Er du sikker på at du vil slette valgte linje(r)?"), TranslationModule.Translate("Bekreft"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Removes the selected rows from the grid and records their key values in
                ' deletedKeys for the next save.
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedKeys, keyColumn)
            End If
        Catch
        End Try
    End Sub

    Private Sub PreviewButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PreviewButtonItem.ItemClick, PrintButtonItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Setting AllowFindPanel and AlwaysVisible together keeps the panel pinned open; clearing both
    ''' and hiding it removes the panel entirely.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub


    ''' <summary>
    ''' CloseEditor moves the open cell edit into the row, and UpdateCurrentRow then validates it; a
    ''' rejected row blocks the save.
    ''' </summary>
    Private Sub SaveButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveButtonItem.ItemClick
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' Hands the table, select, key, layout, column values and the deletedKeys queue to
    ''' GridHelper.SaveModifiedGridRows. Exceptions are swallowed.
    ''' </summary>
    Private Sub SaveChanges(ByVal showMessage As Boolean)
        Try
            GridHelper.SaveModifiedGridRows(Me, DataGridView, sourceTable, selectSql, keyColumn, columnLayout, columnNames, currentValues, deletedKeys, Nothing, Nothing, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog for rows rejected in ValidateRow, leaving
    ''' the column errors set there as the only signal.
    ''' </summary>
    Private Sub DataGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Rejects a row when Person1Id is empty or Flyttes is 0 or DBNull. For example, a DBNull
    ''' Flyttes leaves id at 0, so the row is invalid. If the Person1Id column is missing, Flyttes
    ''' is not checked either.
    ''' </summary>
    Private Sub DataGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim view As GridView = sender
            Dim column As GridColumn = view.Columns("Person1Id")
            If column Is Nothing Then Exit Sub
            Dim value As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, column))
            If value.Length = 0 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate("Feltet må være utfylt."))
            End If
            column = view.Columns("Flyttes")
            If column Is Nothing Then Exit Sub
            Dim id As Integer = 0
            ' DBNull is tested first because CInt throws on it.
            If view.GetRowCellValue(e.RowHandle, column) IsNot System.DBNull.Value Then id = CInt(view.GetRowCellValue(e.RowHandle, column))
            If id = 0 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate("Feltet må være utfylt."))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as the delete button, triggered by the Delete key on the
    ''' grid.
    ''' </summary>
    Private Sub DataGridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Er du sikker på at du vil slette valgte linje(r)?"), TranslationModule.Translate("Bekreft"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedKeys, keyColumn)
            End If
        End If
    End Sub

    Private Sub ContextSaveItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSaveItem.Click
        SaveButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDeleteItem.Click
        DeleteButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextNewItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextNewItem.Click
        DataGridView.AddNewRow()
    End Sub

    Private Sub ContextRefreshItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextRefreshItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub ContextPrintItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextPrintItem.Click
        DataGridView.ClearSelection()
    End Sub

    Private Sub AddButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddButtonItem.ItemClick
        DataGridView.AddNewRow()
    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddMenuItem.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, "Form1") Then Exit Sub
            ' The child form is created as an owned form and receives lookUpRepository. This step
            ' is skipped when ActivateOwnedForm returns True for an owned form named Form1.
            Dim frmInstance As New DataGridForm32("Id,Navn", "Id", TranslationModule.Translate("Velg ajg"), keyColumn, True, True, True, Nothing, lookUpRepository)
            AddOwnedForm(frmInstance)
            frmInstance.Show()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes. Those handlers ignore their arguments, so Nothing is
    ''' passed.
    ''' </summary>
    Private Sub LookupGridForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then AddButtonItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButtonItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub CloseButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseButtonItem.ItemClick
        AddMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A column whose Tag is an Integer limits text entry to the absolute value of that Tag; for
    ''' example, Tag -40 gives MaxLength 40. Other columns and non-text editors are left unchanged.
    ''' </summary>
    Private Sub DataGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView.ShownEditor
        Try
            If TypeOf DataGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties = CType(DataGridView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Abs(DataGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Feil ved innstilling av editor." & ex.Message.ToString, 10000)
        End Try

    End Sub
End Class
