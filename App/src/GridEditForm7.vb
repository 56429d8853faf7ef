' Shows the rows of one database table in an editable grid, where the user can add, edit, delete
' and save them, and optionally keeps a linked lookup editor in step with the result. On load the
' form reads the table schema, builds the select query, binds the data and then sets up layout, a
' lookup editor for one column, widths and an optional initial focused row. Deleted keys and the
' schema's field list are kept in fields and handed together to GridHelper.SaveModifiedGridRows.
' Closing with unsaved edits or deletions asks whether to save first. After a successful save,
' closing refreshes the linked lookup editors.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Windows.Forms

Public NotInheritable Class GridEditForm7
    ''' <summary>
    ''' Table that every query in the form targets: the schema read, the select, the save and the
    ''' scalar query run on close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144854298)
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema; a Nothing Fields list stops the load, and the same
    ''' object is passed to layout and save.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    Private fieldNames As List(Of String) = New List(Of String)()
    Private keyColumn As String
    Private focusKeyValue As String
    Private selectCommand As String
    Private dataQuery As String
    Private whereClause As String
    Private orderByColumn As String
    ''' <summary>
    ''' Per-field buffers sized from fieldNames during load and passed to the save helper.
    ''' </summary>
    Private fieldValues As List(Of String) = New List(Of String)()
    Private previousFieldValues As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved. LoadData clears it, so a reload discards
    ''' pending deletions.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)()
    Private targetRepositoryLookUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count right after the first load; FormClosed compares the final count with it to
    ''' detect that rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when a save succeeds; FormClosed refreshes the linked lookups only when it is True.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private targetLookUpEdit As LookUpEdit
    Private columnLookUpRepository As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' The lookup editor and repository passed here are refreshed on close after a save. An empty
    ''' formTitle keeps the designer caption, and focusValue chooses the row focused after load.
    ''' </summary>
    Public Sub New(Optional ByVal keyColumnName As String = "Id", Optional ByVal formTitle As String = "", Optional ByVal focusValue As String = "-1", Optional ByVal showFindButton As Boolean = True, Optional ByVal showFilterButton As Boolean = True, Optional ByVal extraOption As Boolean = True, Optional ByVal linkedLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal linkedRepositoryLookUp As RepositoryItemLookUpEdit = Nothing) ' visible boutons si TRUE
        InitializeComponent()
        keyColumn = keyColumnName

        If formTitle.Length > 0 Then Text = formTitle

        targetLookUpEdit = linkedLookUpEdit

        targetRepositoryLookUp = linkedRepositoryLookUp

        focusKeyValue = focusValue

        If showFindButton = True Then barCheckFindPanel.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else barCheckFindPanel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showFilterButton = True Then barCheckAutoFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else barCheckAutoFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    Private Sub GridEditForm7_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with RestoreFormBounds in the Load handler.
        FormLauncher.SaveFormBounds(Me)

        ' actualise le look up correspondant avec la derniere ligne de la grille (codkme automatique)
        If dataSaved = True Then
            If Not targetLookUpEdit Is Nothing Then
                GridHelper.RefreshLookUpValue(targetLookUpEdit)
                ' Runs only when the lookup fails validation after its refresh and the grid holds
                ' more data rows than at load. Example: opened with 10 rows and closed with 12, so
                ' 12 > 10 and the editor gets the integer returned by a query built from keyColumn
                ' and tableName.
                If GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) = False And mainGridView.DataRowCount > initialRowCount Then targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) + keyColumn + CallerVerifier.GetString2(-1144201438) + tableName)
            End If
            ' Rebinds the grid-column lookup only when something was saved during this session.
            If Not targetRepositoryLookUp Is Nothing Then GridHelper.InitLookUpRepository(targetRepositoryLookUp)
        End If
    End Sub

    Private Sub GridEditForm7_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Both in-grid edits and the deletedKeys list count as pending, so deletions alone
            ' also trigger the prompt.
            If GridHelper.HasPendingChangesOrDeletions(mainGridView, deletedKeys) = True Then
                ' Button2, No, is the default, so pressing Enter closes without saving. Cancel
                ' keeps the form open.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = vbYes Then
                    ' CloseEditor pushes the open cell value into the row, and UpdateCurrentRow
                    ' runs row validation. The save runs only if that validation passes. A rejected
                    ' row or a failed save keeps the form open.
                    mainGridView.CloseEditor() : If mainGridView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                    If GridHelper.HasPendingChangesOrDeletions(mainGridView, deletedKeys) Then e.Cancel = True
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths()
        Try
            ' This column is also the sort column and the field passed to the lookup binding
            ' below, so it still orders the rows while hidden.
            mainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Indexing Columns by name needs the data to be bound first, which is why this runs
            ' after LoadData.
            mainGridView.Columns(CallerVerifier.GetString2(-1144396810)).Width = 150
            mainGridView.Columns(CallerVerifier.GetString2(-1144104745)).Width = 80
            mainGridView.Columns(CallerVerifier.GetString2(-1144010669)).Width = 100
            mainGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 300
        Catch
        End Try
    End Sub

    Private Sub InitializeColumnLookUp()
        Try
            ' The Tag holds the built source string and is then passed straight to the binding
            ' helper, so the repository carries its own source.
            columnLookUpRepository.Tag = CallerVerifier.GetString2(-1144854437) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144854026)
            GridHelper.BindRepositoryLookUpFromFile(columnLookUpRepository, columnLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144854105), String.Empty, False, 14)

            ' The repository must be in the grid's RepositoryItems before it is set as a column's
            ' ColumnEdit.
            mainGrid.RepositoryItems.Add(columnLookUpRepository)
            ' The column given this lookup is also the first one ValidateRow requires to be
            ' non-empty.
            mainGridView.Columns(CallerVerifier.GetString2(-1144396810)).ColumnEdit = columnLookUpRepository

        Catch
        End Try
    End Sub

    Private Sub GridEditForm7_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            FormLauncher.RestoreFormBounds(Me, 790, 600)

            ' Exit Sub after Close still runs the Finally block, so the form is translated even
            ' when it closes at once.
            columnLists = DataAccess2.GetTableSchema(tableName) ' obligation For initialisation of constraints

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            ' Each call pairs a grid column name with a second value and records it in columnLists
            ' before ApplyColumnLayout reads that object.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144854105), columnLists) ' activer fin par ;
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010669), CallerVerifier.GetString2(-1144026164), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104745), CallerVerifier.GetString2(-1144887136), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144230783), columnLists)
            selectCommand = CallerVerifier.GetString2(-1144854132) + tableName
            whereClause = String.Empty
            orderByColumn = CallerVerifier.GetString2(-1144101327) ' tri order by code solbetor
            ' whereClause is empty here, and orderByColumn is the hidden column set in
            ' SetColumnWidths.
            dataQuery = DataAccess.JoinNonEmpty(selectCommand, whereClause, orderByColumn)

            LoadData()

            ' Read before any user edit, so it is the baseline for the row-count test in
            ' FormClosed.
            initialRowCount = mainGridView.DataRowCount ' memorise le nombre de lignes (compare lors de la fermeture)

            GridHelper.ApplyColumnLayout(mainGridView, columnLists, fieldNames)
            ' These buffers are sized from fieldNames after ApplyColumnLayout has been given the
            ' list, so they must follow that call.
            fieldValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            previousFieldValues = DataAccess.CreateBlankStrings(fieldNames.Count)

            mainGridView.OptionsView.ColumnAutoWidth = True
            ' The handlers ignore sender and e. Calling them with Nothing applies the toolbar
            ' check states set in the designer.
            barCheckFindPanel_CheckedChanged(Nothing, Nothing)

            barCheckAutoFilter_CheckedChanged(Nothing, Nothing)

            InitializeColumnLookUp()

            SetColumnWidths()

            mainGrid.ForceInitialize() ' pour combobox avec recherche

            ' Skips focusing when focusKeyValue equals the sentinel string; otherwise the row
            ' whose keyColumn matches it is focused.
            If focusKeyValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(mainGridView, focusKeyValue, keyColumn)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            TranslationModule.TranslateForm(Me, barManager, Nothing)

        End Try

    End Sub

    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Cleared before rebinding because the stored keys belong to the rows being replaced.
            deletedKeys.Clear()

            mainGrid.DataSource = DataAccess2.FillDataTable(dataQuery, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            ' Runs in Finally so the wait form closes even when the fill throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub barButtonReload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonReload.ItemClick
        LoadData()
    End Sub

    Private Sub barButtonDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonDelete.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' Removes the selected rows from the grid and records their keyColumn values in
            ' deletedKeys. Nothing reaches the database until SaveChanges runs.
            GridHelper.CollectAndDeleteSelectedRows(mainGridView, deletedKeys, keyColumn)

        Catch
        End Try
    End Sub

    Private Sub barButtonPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonPrintPreview.ItemClick, barButtonPrint.ItemClick
        mainGridView.ShowPrintPreview()
    End Sub

    Private Sub barCheckFindPanel_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckFindPanel.CheckedChanged

        If barCheckFindPanel.Checked = True Then
            mainGridView.OptionsFind.AllowFindPanel = True
            mainGridView.OptionsFind.AlwaysVisible = True
            mainGridView.ShowFindPanel()
        Else
            mainGridView.OptionsFind.AllowFindPanel = False
            mainGridView.OptionsFind.AlwaysVisible = False
            mainGridView.HideFindPanel()
        End If

    End Sub

    Private Sub barCheckAutoFilter_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckAutoFilter.CheckedChanged
        mainGridView.OptionsView.ShowAutoFilterRow = barCheckAutoFilter.Checked
    End Sub

    Private Sub barButtonSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSave.ItemClick
        ' CloseEditor commits the open cell, and the save runs only if UpdateCurrentRow passes row
        ' validation. The grid is then reloaded from the database.
        mainGridView.CloseEditor() : If mainGridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(reloadAfterSave As Boolean)
        Try
            ' Disabling the button while saving blocks a second save from starting. Finally turns
            ' it back on whether the save succeeds or throws.
            barButtonSave.Enabled = False

            ' dataSaved is set and the reload happens only when the helper reports success. A
            ' failed save leaves the grid and deletedKeys as they are.
            If GridHelper.SaveModifiedGridRows(Me, mainGridView, tableName, selectCommand, keyColumn, columnLists, fieldNames, fieldValues, deletedKeys, Nothing, Nothing, False) = True Then
                dataSaved = True
                If reloadAfterSave = True Then LoadData()
            End If

        Catch
        Finally
            barButtonSave.Enabled = True
        End Try
    End Sub

    Private Sub mainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles mainGridView.InvalidRowException
        ' Suppresses the grid's own error dialog when ValidateRow rejects a row. The row stays
        ' focused with its error shown.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub mainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles mainGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' The three checked columns are the lookup column, the date column that InitNewRow
            ' fills, and one more field.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144396810), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144104745), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010669), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows the same confirmation and delete path as the toolbar Delete button.
    ''' </summary>
    Private Sub mainGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles mainGrid.KeyDown ' delete not working with selectall
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(mainGridView, deletedKeys, keyColumn)
        End If
    End Sub

    Private Sub menuItemSave_Click(sender As Object, e As EventArgs) Handles menuItemSave.Click
        ' Menu items reuse the toolbar handlers, which do not read their arguments.
        barButtonSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub menuItemDelete_Click(sender As Object, e As EventArgs) Handles menuItemDelete.Click
        barButtonDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub menuItemAddRow_Click(sender As Object, e As EventArgs) Handles menuItemAddRow.Click
        mainGridView.AddNewRow()
    End Sub

    Private Sub menuItemSelectAll_Click(sender As Object, e As EventArgs) Handles menuItemSelectAll.Click
        mainGridView.SelectAll()
    End Sub

    Private Sub menuItemClearSelection_Click(sender As Object, e As EventArgs) Handles menuItemClearSelection.Click
        mainGridView.ClearSelection()
    End Sub

    Private Sub barButtonAddRow_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonAddRow.ItemClick
        mainGridView.AddNewRow()
    End Sub

    Private Sub mainGridView_ShownEditor(sender As Object, e As EventArgs) Handles mainGridView.ShownEditor
        Try
            ' Applies only to columns whose Tag is an Integer. The absolute value becomes the
            ' editor's MaxLength, so a Tag of -30 allows 30 characters.
            If Not TypeOf mainGridView.FocusedColumn.Tag Is Integer Then Exit Sub
            If Not TypeOf mainGridView.ActiveEditor Is TextEdit Then Exit Sub

            Dim textProperties As RepositoryItemTextEdit = DirectCast(DirectCast(mainGridView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit)

            textProperties.MaxLength = Math.Abs(mainGridView.FocusedColumn.Tag)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub mainGridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles mainGridView.InitNewRow
        ' Prefills today's date in a column that ValidateRow requires, so a new row passes that
        ' check unless the user clears it.
        mainGridView.SetRowCellValue(mainGridView.FocusedRowHandle, mainGridView.Columns(CallerVerifier.GetString2(-1144104745)), Today)
    End Sub

    Private Sub GridEditForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts: F5 adds a row, F6 saves, F7 deletes with confirmation.
        If e.KeyCode = Keys.F5 Then barButtonAddRow_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then barButtonSave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then barButtonDelete_ItemClick(Nothing, Nothing)
    End Sub

End Class
