' An editable grid form for one database table, where the user adds, edits and deletes rows and
' saves them in one batch. Load checks a feature permission and reads the table schema into
' columnLayout, then builds selectQuery, fills the grid through LoadData, applies the layout and
' attaches three lookup editors to their columns. Removed rows are only recorded in deletedKeys
' until SaveChanges passes them, together with columnLayout, columnNames and oldValues, to
' GridHelper.SaveModifiedGridRows. Each LoadData clears deletedKeys. FormClosing offers to save
' pending work unless skipClosePrompt is set.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars

Public NotInheritable Class RecordGridForm59
    ''' <summary>
    ''' Lookup editor supplied by the caller; FormClosed refreshes it so it shows rows changed here.
    ''' It stays Nothing when the form is opened without one.
    ''' </summary>
    Private sourceLookUp As LookUpEdit
    ''' <summary>
    ''' Table whose schema is read in Load and whose name is handed to SaveModifiedGridRows as the
    ''' save target.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144440362)
    ''' <summary>
    ''' Nothing until Load fills it from GetTableSchema; a result whose Fields is Nothing makes Load
    ''' close the form.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sets the length of oldValues and newValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private auxTextOne As String
    Private keyColumn As String
    Private auxTextTwo As String
    Private focusValue As String
    Private sourceTable As String
    Private selectQuery As String
    Private filterClause As String
    Private orderColumn As String
    Private oldValues As New List(Of String)
    Private newValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet deleted in the database; they are written
    ''' only by SaveChanges, and LoadData empties the list.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private extraListOne As New List(Of String)
    Private extraListTwo As New List(Of String)
    ''' <summary>
    ''' Repository editors for three grid columns; each one's Tag holds the source string it was
    ''' bound from in ConfigureColumns, and firstLookUp is also handed to the editor form opened by
    ''' EditItem.
    ''' </summary>
    Private firstLookUp As New RepositoryItemLookUpEdit()
    Private secondLookUp As New RepositoryItemLookUpEdit()
    Private thirdLookUp As New RepositoryItemLookUpEdit()

    ''' <summary>
    ''' Set only on the two early-close paths in Load, so FormClosing returns before checking for
    ''' changes.
    ''' </summary>
    Private skipClosePrompt As Boolean = False

    ''' <summary>
    ''' Load compares selectedValue with a fixed string and focuses a row only when they differ, so
    ''' the default means no row is preselected.
    ''' </summary>
    Public Sub New(Optional ByVal idColumn As String = "Id", Optional ByVal caption As String = "", Optional ByVal selectedValue As String = "-1",
                   Optional ByVal findPanelVisible As Boolean = True, Optional ByVal autoFilterVisible As Boolean = True,
                   Optional ByVal optionFlag As Boolean = True, Optional ByVal lookUp As LookUpEdit = Nothing)
        InitializeComponent()
        keyColumn = idColumn
        ' An empty caption keeps the title set in the designer.
        If caption.Length > 0 Then Me.Text = caption
        sourceLookUp = lookUp
        focusValue = selectedValue

        ' Only the visibility of the two toggles is set here; Load then calls their CheckedChanged
        ' handlers so the view matches their Checked state.
        If findPanelVisible Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If autoFilterVisible Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Saves the window bounds, which Load restores through RestoreFormBounds on the next opening.
    ''' </summary>
    Private Sub RecordGridForm59_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If sourceLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(sourceLookUp)
    End Sub

    Private Sub RecordGridForm59_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when the licence check or a missing schema closes the window, so no save
            ' question is asked for a form that never loaded data.
            If skipClosePrompt Then
                Exit Sub
            End If
            ' On Yes the rows are saved without a reload, since the form is closing; a row that
            ' fails validation cancels the close so it can be fixed. No closes and drops the
            ' pending edits and deletions, and Cancel keeps the form open. Button2 (No) is the
            ' default.
            If GridHelper.HasPendingChangesOrDeletions(RecordView, deletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' CloseEditor commits the value still in the active cell editor; without it
                    ' UpdateCurrentRow would validate and save the row without the last typed
                    ' value.
                    RecordView.CloseEditor()
                    If RecordView.UpdateCurrentRow Then
                        SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each lookup gets a Tag built from three parts, is bound from that source with the same value
    ''' column and its own display column, is registered with the grid control and becomes a
    ''' column's editor. Columns are fetched by name, so this must run after LoadData and
    ''' ApplyColumnLayout have created them; any exception skips the rest of the setup.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
        Try
            thirdLookUp.Tag = CallerVerifier.GetString2(-1144877137) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindRepositoryLookUpFromFile(thirdLookUp, CStr(thirdLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 14)
            ' Registering the item with the grid control lets it be used as a ColumnEdit.
            DataGrid.RepositoryItems.Add(thirdLookUp)
            RecordView.Columns(CallerVerifier.GetString2(-1144149713)).ColumnEdit = thirdLookUp
            firstLookUp.Tag = CallerVerifier.GetString2(-1142508041) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144440391), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindRepositoryLookUpFromFile(firstLookUp, CStr(firstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(firstLookUp)
            RecordView.Columns(CallerVerifier.GetString2(-1144440471)).ColumnEdit = firstLookUp
            secondLookUp.Tag = CallerVerifier.GetString2(-1143611839) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144256192), String.Empty, False) & CallerVerifier.GetString2(-1144256213)
            GridHelper.BindRepositoryLookUpFromFile(secondLookUp, CStr(secondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256242), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(secondLookUp)
            RecordView.Columns(CallerVerifier.GetString2(-1144232469)).ColumnEdit = secondLookUp

            ' The hidden column is the one used as the sort column, as the value member of all
            ' three lookups and as the key argument of both child forms.
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' ColumnAutoWidth is on, so these widths work as proportions of the visible width:
            ' 220+120+100+100+370 = 910, and the last column gets 370/910, about 41 %.
            RecordView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 220
            RecordView.Columns(CallerVerifier.GetString2(-1144149713)).Width = 120
            RecordView.Columns(CallerVerifier.GetString2(-1144440471)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144232469)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144133894)).Width = 370
            RecordView.Columns(CallerVerifier.GetString2(-1144440471)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1142508184))
            RecordView.Columns(CallerVerifier.GetString2(-1144232469)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1142507837))
            RecordView.Columns(CallerVerifier.GetString2(-1144133894)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1142507528)) & CallerVerifier.GetString2(-1142507625)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordGridForm59_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The number 85 is passed to the permission check and repeated in the error text with
            ' AppInfo; the splash form is closed first so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(85, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 85 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 820, 600)

            ' On a failed schema read the form closes here, before any data load, with
            ' skipClosePrompt set so closing asks nothing.
            columnLayout = DataAccess2.GetTableSchema(tableName)
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
                Exit Sub
            End If
            ' These calls change entries in columnLayout, so they must come before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144133894), CallerVerifier.GetString2(-1144146270), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1142507709), columnLayout)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144440471), CallerVerifier.GetString2(-1142507728), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1142507755), columnLayout)

            ' The query is put together from the source, an empty filterClause and the order
            ' column.
            sourceTable = CallerVerifier.GetString2(-1142507328)
            filterClause = String.Empty
            orderColumn = CallerVerifier.GetString2(-1144101327)
            selectQuery = DataAccess.JoinNonEmpty(sourceTable, filterClause, orderColumn)

            ' Data is loaded before ApplyColumnLayout so the grid already has the columns it
            ' formats and lists into columnNames.
            LoadData()

            GridHelper.ApplyColumnLayout(RecordView, columnLayout, columnNames)
            ' Both lists get one blank entry per column, e.g. five columns give five empty strings
            ' each.
            oldValues = DataAccess.CreateBlankStrings(columnNames.Count)
            newValues = DataAccess.CreateBlankStrings(columnNames.Count)

            RecordView.OptionsView.ColumnAutoWidth = True

            ' Passing Nothing runs the handlers as plain calls, so find-panel and auto-filter
            ' options follow the initial Checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ConfigureColumns(RecordView)
            ' ForceInitialize builds the view now, so FocusRowByValue can find rows before the
            ' form is shown.
            DataGrid.ForceInitialize()

            If focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(RecordView, focusValue, keyColumn)
            End If

        Catch ex As Exception
            ' Any load error ends up here as a timed alert, with 10000 passed as its duration.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs on success and on failure, so the captions are always translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form, replaces the DataSource with a fresh table from selectQuery and clears
    ''' deletedKeys, so a reload drops deletions that were not saved. Finally closes the wait form
    ''' even when the query throws, and the exception goes on to the caller.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The focused row handle, not the record key, is restored: if handle 5 was focused, the row at
    ''' handle 5 of the new data is focused, which can be another record if rows changed.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim focusedRow As Integer = RecordView.FocusedRowHandle
            LoadData()
            RecordView.FocusedRowHandle = focusedRow
            RecordView.MakeRowVisible(RecordView.FocusedRowHandle)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                ' Removes the selected rows from the view and adds their keyColumn values to
                ' deletedKeys; the database is changed only on the next save.
                GridHelper.CollectAndDeleteSelectedRows(RecordView, deletedKeys, keyColumn)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both print items open the same preview of the current view.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, SecondPrintItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' The save runs only when the focused row passes ValidateRow; it reloads afterwards.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordView.CloseEditor()
        If RecordView.UpdateCurrentRow Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled for the duration, so it cannot start a second save, and Finally turns
    ''' it back on. The capacity warning and the optional reload follow only a save that returns
    ''' True, and errors are shown in a message box.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordView, tableName, sourceTable, keyColumn, columnLayout, columnNames, oldValues, deletedKeys, Nothing, Nothing, False) Then
                ExportHelper.ShowCapacityWarning()
                If reload Then
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction hides the grid's own error dialog; the invalid row keeps focus until its required
    ''' cells are filled.
    ''' </summary>
    Private Sub RecordView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Four columns are required: the first-width column and the three lookup columns.
    ''' </summary>
    Private Sub RecordView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim grid As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144149713), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144440471), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144232469), e, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key asks the same question as DeleteItem and removes rows the same way.
        If e.KeyCode = Keys.Delete Then
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(RecordView, deletedKeys, keyColumn)
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The context-menu items reuse the toolbar handlers, so both paths behave alike.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddMenuItem.Click
        RecordView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        RecordView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddItem.ItemClick
        RecordView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes through the same handlers as the toolbar items.
    ''' </summary>
    Private Sub RecordGridForm59_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' If the owned editor form is already open, ActivateOwnedForm returns True and nothing new is
    ''' created. Otherwise a RecordGridForm6 is opened on the focused row's first-lookup value, with
    ''' firstLookUp as its last argument.
    ''' </summary>
    Private Sub EditItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles EditItem.ItemClick
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618581)) Then
                Exit Sub
            End If
            ' An empty or non-numeric cell gives -1.
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144440471))), -1)
            Dim editorForm As New RecordGridForm6(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142507415)), CStr(selectedId), True, True, True, Nothing, firstLookUp)
            AddOwnedForm(editorForm)
            editorForm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditMenuItem.Click
        EditItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub OpenLinkMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenLinkMenuItem.Click
        Try
            ' A DBNull path is skipped; any other value is given to Process.Start, which opens it
            ' with the program associated with it.
            If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144133894))) Is DBNull.Value Then
            Else
                Process.Start(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144133894))))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a file browser that starts from the cell's current value (empty for DBNull) and writes
    ''' the returned value into the cell. The change stays in the grid until it is saved.
    ''' </summary>
    Private Sub ReformatMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReformatMenuItem.Click
        Try
            Dim currentValue As String = String.Empty
            If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144133894))) Is DBNull.Value Then
            Else
                currentValue = CStr(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144133894))))
            End If
            RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144133894)), AppHelper.BrowseForExistingFile(currentValue, False, String.Empty))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ValidateAndOpenMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ValidateAndOpenMenuItem.Click
        Try
            ' The focused row's first-lookup value, or -1, is put into a scalar query that yields
            ' the record id passed on to the export.
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, CallerVerifier.GetString2(-1144440471)), -1)
            Dim recordId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142507406) & selectedId & CallerVerifier.GetString2(-1144100262))

            ' The file is opened only when ExportGridRows returns True; a DBNull path or detail id
            ' makes the casts throw, and the empty Catch ends the action.
            If ExportHelper.ExportGridRows(recordId, CStr(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, CallerVerifier.GetString2(-1144133894))), CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, CallerVerifier.GetString2(-1144232469))), True, Nothing) Then
                OpenLinkMenuItem_Click(Nothing, Nothing)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ValidateAndOpenItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ValidateAndOpenItem.ItemClick
        ValidateAndOpenMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The detail id is read before the wait form is shown. The Finally closes the wait form on
    ''' every path, including the early Exit Sub when a detail form is already open.
    ''' </summary>
    Private Sub OpenDetailsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenDetailsMenuItem.Click
        Try
            Dim detailId As Integer = CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, CallerVerifier.GetString2(-1144232469)))
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618719)) Then
                Exit Sub
            End If
            ' The detail form receives the focused row's detail id as its last argument.
            Dim detailForm As New DataGridForm37(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, detailId)
            AddOwnedForm(detailForm)
            detailForm.Show()
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
