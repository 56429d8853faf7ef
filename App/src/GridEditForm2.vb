' Loads every row of one table into an editable grid, lets the user add, change and delete rows,
' and writes the changes back through GridHelper.SaveModifiedGridRows. Load reads the table schema
' into columnLists, builds dataQuery, fills the grid with LoadData and records initialRowCount.
' After that, columnLists, columnFields, blankValues and deletedKeys are shared by loading,
' deleting and saving. Deleting only gathers keys into deletedKeys until a save, and LoadData
' clears that list, so a refresh drops deletions that were not saved. On close, pending changes
' trigger a save prompt, and after any successful save the caller's lookup editors are refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class GridEditForm2
    ''' <summary>
    ''' Editor owned by the caller. After a successful save it is refreshed on close and may be
    ''' given a key read from the table.
    ''' </summary>
    Private lookUpTarget As LookUpEdit
    ''' <summary>
    ''' The edited table. It is used in the schema read, the select query, the save call and the
    ''' scalar query on close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144863487)
    ''' <summary>
    ''' Filled by the schema read in Load. Fields being Nothing means the read failed and the form
    ''' closes. It is passed to the layout and save helpers.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Handed to ApplyColumnLayout in Load. Its Count afterwards sizes the blank value lists, and
    ''' it is passed to the save helper.
    ''' </summary>
    Private columnFields As List(Of String) = New List(Of String)
    Private spareText As String
    ''' <summary>
    ''' Key column name, "Id" by default. It is used to focus a row, to collect deleted keys, to
    ''' save, and in the scalar query on close.
    ''' </summary>
    Private keyColumn As String
    ''' <summary>
    ''' Written into one column of every new row by MainView_InitNewRow.
    ''' </summary>
    Private newRowTypeValue As String
    Private spareText2 As String
    ''' <summary>
    ''' Row to focus after the first load. The focus step is skipped when it equals the fixed value
    ''' compared at the end of Load.
    ''' </summary>
    Private focusKeyValue As String
    ''' <summary>
    ''' Select text plus the table name. It is the start of dataQuery and is also passed to the save
    ''' helper.
    ''' </summary>
    Private baseQuery As String
    Private dataQuery As String
    Private whereClause As String
    Private orderClause As String
    Private blankValues As List(Of String) = New List(Of String)
    Private blankValues2 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet deleted from the table. Both the closing
    ''' check and the save read it.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private spareList As List(Of String) = New List(Of String)
    Private spareList2 As List(Of String) = New List(Of String)
    Private repositoryTarget As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Created with the form so it already exists when SetupValueLookUp registers it with the grid
    ''' and assigns it to a column.
    ''' </summary>
    Private valueLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Taken right after the first load. On close, a higher DataRowCount shows that rows were
    ''' added.
    ''' </summary>
    Private initialRowCount As Integer = 0 'satır sayısı
    ''' <summary>
    ''' Set only when SaveChanges succeeds, including a save made from the closing prompt.
    ''' FormClosed refreshes the targets only when it is True.
    ''' </summary>
    Private saved As Boolean = False
    Private skipClosePrompt As Boolean = False

    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional newRowValue As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional extraOption As Boolean = True, Optional targetLookUp As LookUpEdit = Nothing, Optional targetRepositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyColumn = keyField
        ' An empty title keeps the designer caption.
        If title.Length > 0 Then Me.Text = title
        lookUpTarget = targetLookUp
        repositoryTarget = targetRepositoryLookUp
        focusKeyValue = focusValue
        newRowTypeValue = newRowValue

        ' Only hides or shows the toolbar items. Load calls their CheckedChanged handlers to apply
        ' the checked state to the view.
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub GridEditForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, before any refresh work, so RestoreFormBounds in Load
        ' gets them next time.
        FormLauncher.SaveFormBounds(Me)
        If saved Then
            If lookUpTarget IsNot Nothing Then
                GridHelper.RefreshLookUpValue(lookUpTarget)
                ' The editor value is replaced only if it no longer validates and rows were added.
                ' Example: 5 rows loaded, 2 added and saved, so DataRowCount 7 > 5 and the editor
                ' gets the integer returned by the scalar query built from keyColumn and
                ' tableName.
                If Not GridHelper.ValidateLookUpEdit(lookUpTarget, String.Empty, False, False) And MainView.DataRowCount > initialRowCount Then
                    lookUpTarget.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyColumn & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If
            ' The repository lookup is re-initialised after any save, whether or not rows were
            ' added.
            If repositoryTarget IsNot Nothing Then GridHelper.InitLookUpRepository(repositoryTarget)
        End If
    End Sub

    Private Sub GridEditForm2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when the feature check or the schema read fails in Load, so closing from there
            ' skips the pending-changes prompt.
            If skipClosePrompt Then Exit Sub

            ' The check covers deletedKeys too, so a session with only deletions still prompts.
            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedKeys) Then

                ' Button2 is No, so Enter closes without saving. Cancel keeps the form open.
                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    Case DialogResult.Yes
                        MainView.CloseEditor()
                        ' UpdateCurrentRow must commit the focused row through ValidateRow before
                        ' SaveChanges runs. reload is False because the form is closing. A rejected
                        ' row or a failed save keeps the form open.
                        If MainView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                        ' SaveChanges swallows its own exceptions and returns nothing, so the
                        ' pending check is repeated to find out whether the save actually went
                        ' through.
                        If GridHelper.HasPendingChangesOrDeletions(MainView, deletedKeys) Then e.Cancel = True

                    Case DialogResult.Cancel
                        e.Cancel = True

                End Select

            End If
        Catch
        End Try
    End Sub

    Private Sub SetupValueLookUp()
        Try
            ' Tag keeps the composed text, and the same Tag is the source handed to
            ' BindRepositoryLookUpFromFile, so the two stay in step.
            valueLookUp.Tag = CallerVerifier.GetString2(-1144244454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244089), String.Empty, False) & CallerVerifier.GetString2(-1144244113)
            GridHelper.BindRepositoryLookUpFromFile(valueLookUp, CStr(valueLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(valueLookUp)
            ' The editor is registered in the grid's RepositoryItems before becoming a column's
            ' ColumnEdit. Any failure leaves the column with its default editor.
            MainView.Columns(CallerVerifier.GetString2(-1144231981)).ColumnEdit = valueLookUp
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(view As GridView)
        Try
            ' The hidden column is the same one used as the order clause in Load and as a field of
            ' the lookup binding. One Try covers all steps, so a missing column skips every width
            ' after it.
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 240
            MainView.Columns(CallerVerifier.GetString2(-1144231981)).Width = 200
            MainView.Columns(CallerVerifier.GetString2(-1144295311)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch
        End Try
    End Sub

    Private Sub GridEditForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' On a failed feature check, skipClosePrompt is set before Close so FormClosing exits
            ' without prompting.
            If Not MainMenuHelper.IsFeatureAllowed(64, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 64 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                skipClosePrompt = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 760, 820)

            ' The schema must be read before the layout values, ApplyColumnLayout and saving,
            ' since all of them use columnLists.
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                skipClosePrompt = True
                Me.Close()
                Exit Sub
            End If

            ' Column layout values are stored in columnLists first; ApplyColumnLayout later
            ' applies them to the grid.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144863267), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144231981), CallerVerifier.GetString2(-1144863020), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144295311), CallerVerifier.GetString2(-1144863346), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144863385), columnLists)

            baseQuery = CallerVerifier.GetString2(-1144863101) & tableName
            whereClause = String.Empty
            ' Rows are ordered by the same column that SetColumnWidths hides.
            orderClause = CallerVerifier.GetString2(-1144101327)
            dataQuery = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderClause)

            LoadData()
            ' Captured before the user can edit, so it counts only rows that came from the table.
            initialRowCount = MainView.DataRowCount

            GridHelper.ApplyColumnLayout(MainView, columnLists, columnFields)

            ' The blank value lists must match the column count produced by the layout step.
            blankValues = DataAccess.CreateBlankStrings(columnFields.Count)
            blankValues2 = DataAccess.CreateBlankStrings(columnFields.Count)
            MainView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing to push the toolbar items' current checked state into the view
            ' options.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupValueLookUp()
            SetColumnWidths(MainView)
            ' Forces the grid to build its columns and rows before FocusRowByValue searches them.
            DataGrid.ForceInitialize()

            If focusKeyValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(MainView, focusKeyValue, keyColumn)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form is translated in Finally, so captions are translated even when a step above
            ' threw.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    Private Sub LoadData()
        Try
            ' The wait form stays up during the query and is closed in Finally even when the fill
            ' fails. A failed fill keeps the previous DataSource.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared because the refilled rows replace any rows whose keys were waiting for
            ' deletion.
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(dataQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub ResetItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ResetItem.ItemClick
        Try
            ' Only Yes continues. No and Cancel both leave the selection untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Only records the keys and removes the rows from the grid. The table changes on the
            ' next save.
            GridHelper.CollectAndDeleteSelectedRows(MainView, deletedKeys, keyColumn)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both print toolbar items share this preview.
    ''' </summary>
    Private Sub PrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Load also calls this with Nothing arguments, so it must not depend on sender or e.
    ''' </summary>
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor pushes the open cell value into the row. UpdateCurrentRow then runs
        ' ValidateRow, and a rejected row blocks the save.
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The Save item is disabled during the call to block a second save and is re-enabled in
    ''' Finally. On success the grid reloads only when reload is True, which also clears
    ''' deletedKeys.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainView, tableName, baseQuery, keyColumn, columnLists, columnFields, blankValues, deletedKeys, Nothing, Nothing, False) Then
                saved = True
                If reload Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged

    End Sub

    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog and leaves the invalid row focused for
        ' correction.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Two columns must be filled. These checks decide whether UpdateCurrentRow succeeds in
            ' both the save and the closing paths.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144295311), e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key follows the same confirm-then-collect path as ResetItem_ItemClick.
        If e.KeyCode = Keys.Delete Then

            Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.Yes
                    GridHelper.CollectAndDeleteSelectedRows(MainView, deletedKeys, keyColumn)
                Case Else : Exit Sub
            End Select

        End If
    End Sub

    Private Sub LookupMenuItem_Click(sender As Object, e As EventArgs) Handles LookupMenuItem.Click
        ' Context menu items below reuse the toolbar handlers or grid actions with Nothing
        ' arguments.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        ResetItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub

    Private Sub MainView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainView.InitNewRow
        ' The second column set here is one that ValidateRow requires, so a new row starts at 0.0
        ' and passes that check unless it is cleared.
        MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144246894)), newRowTypeValue)
        MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311)), 0.0#)
    End Sub

    Private Sub GridEditForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 runs the confirm-and-delete path.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then ResetItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub FormatValueItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FormatValueItem.ItemClick
        Try
            Dim filePath As String = String.Empty
            ' A DBNull cell becomes an empty starting path. The browse result is written back to
            ' the same column of the focused row.
            If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                filePath = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If

            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        FormatValueItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            ' An Integer Tag on the focused column becomes the text editor's MaxLength. For
            ' example, a Tag of 50 limits input to 50 characters. Other Tag types leave the limit
            ' unchanged.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is TextEdit Then
                Dim properties As RepositoryItemTextEdit = CType(MainView.ActiveEditor, TextEdit).Properties
                properties.MaxLength = CInt(Math.Truncate(MainView.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ProcessMenuItem_Click(sender As Object, e As EventArgs) Handles ProcessMenuItem.Click
        Try
            ' DBNull cells are skipped. Any exception from starting the stored path is swallowed.
            If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                Process.Start(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenFileItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFileItem.ItemClick
        ' The toolbar item shares the context menu's open action.
        ProcessMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
