' Loads one database table into an editable DevExpress grid, lets the user add, delete and edit
' rows, and writes the changes back through GridHelper.SaveModifiedGridRows. The Load handler
' reads the schema into columnLists, builds selectQuery once and fills the grid through
' RefreshData. Every later refresh and save reuses that table name, field list and schema. Delete
' actions add keys to deletedKeysList_, saving passes that list on, and RefreshData clears it, so
' a reload drops any deletions not yet saved. Closing asks about unsaved work, then refreshes the
' lookup editors the caller passed in so they show the edited rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm6

    ''' <summary>
    ''' Editor that opened this form, if any; it is refreshed in FormClosed and stays Nothing when
    ''' the caller passed none.
    ''' </summary>
    Private consoleOideLookupEdit As LookUpEdit
    Private OideName As String
    ''' <summary>
    ''' Schema set in Load and shared by column layout, field-list building and saving; it is
    ''' Nothing until Load runs.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout and SaveModifiedGridRows; its Count right after the layout call
    ''' sets the length of both cache lists.
    ''' </summary>
    Private dicWorkingMonth As List(Of String) = New List(Of String)
    Private keyFieldName As String
    Private layoutName As String = ""
    ''' <summary>
    ''' Defaults to "-1", which is not empty, so Load tries to focus a row even when the caller gave
    ''' no key.
    ''' </summary>
    Private selectedKeyValue As String
    ''' <summary>
    ''' Field list built from the schema in Load; saving reuses it so the columns it writes match
    ''' the ones it read.
    ''' </summary>
    Private OideField As String
    ''' <summary>
    ''' Built once in Load and rerun unchanged by every RefreshData call.
    ''' </summary>
    Private selectQuery As String
    Private filterClause As String
    Private keyColumnName As String
    Private cachedCodes_ As List(Of String) = New List(Of String)
    Private cachedFormulas_ As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows the user deleted, waiting for the next save; RefreshData clears it before
    ''' rebinding.
    ''' </summary>
    Private deletedKeysList_ As List(Of String) = New List(Of String)
    Private repositoryTextEdit As RepositoryItemTextEdit
    Private repositoryLookupEdit As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Only stores the arguments and sets whether the find-panel and filter-row bar items are
    ''' visible; no data loads until the Load event. An empty caption keeps the designer's form
    ''' text.
    ''' </summary>
    Public Sub New(ByVal tableName As String, Optional ByVal keyField As String = "Id", Optional ByVal caption As String = "", Optional ByVal selectedKey As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilterRow As Boolean = True, Optional ByVal allowEditing As Boolean = True, Optional ByVal ownerLookUpEdit As LookUpEdit = Nothing, Optional ByVal ownerRepositoryItem As RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()

        OideName = tableName
        keyFieldName = keyField
        If caption.Length > 0 Then Text = caption
        consoleOideLookupEdit = ownerLookUpEdit
        repositoryLookupEdit = ownerRepositoryItem
        selectedKeyValue = selectedKey

        If showFindPanel Then findPanelItem.Visibility = BarItemVisibility.Always Else findPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilterRow Then autoFilterRowItem.Visibility = BarItemVisibility.Always Else autoFilterRowItem.Visibility = BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Runs only when FormClosing did not cancel. It saves the window bounds, then reloads the
    ''' owner's lookup sources so new or renamed rows show up in the calling editor.
    ''' </summary>
    Private Sub DataGridForm6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If Not consoleOideLookupEdit Is Nothing Then GridHelper.RefreshLookUpValue(consoleOideLookupEdit)
        If Not repositoryLookupEdit Is Nothing Then GridHelper.InitLookUpRepository(repositoryLookupEdit)

    End Sub

    ''' <summary>
    ''' Yes commits the open editor and current row first. If UpdateCurrentRow fails validation, the
    ''' close is cancelled so the invalid row is not lost. The save is then run with reload off,
    ''' because the form is closing. No closes without saving, and Cancel keeps the form open.
    ''' Exceptions are swallowed, so the form still closes.
    ''' </summary>
    Private Sub RashodDetiForm_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            If GridHelper.HasPendingChangesOrDeletions(dataGridView, deletedKeysList_) Then

                ' Button2 (No) is the default, so pressing Enter discards changes instead of
                ' saving.
                Dim state As Integer = XtraMessageBox.Show(TranslationModule.Translate("#langres#printStateSaving"), TranslationModule.Translate("#langres#formCloseSaving"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If state = DialogResult.Yes Then

                    dataGridView.CloseEditor()
                    If dataGridView.UpdateCurrentRow() Then RashodDetiForm_Saving(False) Else e.Cancel = True

                ElseIf (state = DialogResult.Cancel) Then

                    e.Cancel = True

                End If

            End If

        Catch

        End Try

    End Sub

    Private Sub DeleteButton_Click()

        Try

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Sets column widths, then attaches editors and tooltips by column name. A lookup that throws
    ''' ends the method silently, so later columns stay unconfigured.
    ''' </summary>
    Private Sub SetColumns(view As GridView)

        Try

            GridHelper.ApplyColumnWidths(dataGrid, dataGridView, Me, layoutName, False, False)

            ' Kept in a field so the editor can be swapped; the F9 and Alt+Shift+F10 keys later
            ' replace column editors with Nothing.
            repositoryTextEdit = GridHelper.CreatePasswordTextEdit(True, 10)

            dataGridView.Columns("").ColumnEdit = repositoryTextEdit

            dataGridView.Columns("SES_NOMER").ColumnEdit = GridHelper.CreatePasswordTextEdit(True, 0)

            dataGridView.Columns("").ToolTip = TranslationModule.Translate("#langres#_toolTipChangeStatusToText")

            dataGridView.Columns("SES_NOMER").ToolTip = TranslationModule.Translate("#langres#_toolTipRepositoryLookupEdit")

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: the schema and per-column layout values come first, the query is built from
    ''' them, and the data is bound. Only then is the column layout applied, because grid columns
    ''' exist only after binding. Any failure shows a ten-second alert, and translation runs in
    ''' Finally either way.
    ''' </summary>
    Private Sub RashodDetiForm_Initializing(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' 660 by 490 is the size used when no saved bounds apply.
            FormLauncher.RestoreFormBounds(Me, 660, 490)

            columnLists = DataAccess2.GetTableSchema(OideName)

            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("SES_Q", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("SES_NOMER", "", columnLists)

            filterClause = String.Empty
            keyColumnName = ""
            OideField = ""

            ' OideField was just set to empty, so the field list is always built from the schema
            ' here.
            If OideField.Length = 0 Then OideField = SqlClauseBuilder.BuildArrayValueList(OideName, columnLists.Fields, True)

            selectQuery = DataAccess.JoinNonEmpty(OideField, filterClause, keyColumnName)

            RefreshData()

            GridHelper.ApplyColumnLayout(dataGridView, columnLists, dicWorkingMonth)

            dataGridView.Columns("").Visible = False

            ' Both caches get one blank entry per item left in dicWorkingMonth by
            ' ApplyColumnLayout, e.g. three items give three empty strings each.
            cachedCodes_ = DataAccess.CreateBlankStrings(dicWorkingMonth.Count)
            cachedFormulas_ = DataAccess.CreateBlankStrings(dicWorkingMonth.Count)

            dataGridView.OptionsView.ColumnAutoWidth = True

            ' Applies the bar items' current checked state to the view at startup; both handlers
            ' ignore their arguments, so passing Nothing is harmless.
            findPanelItem_CheckedChanged(Nothing, Nothing)

            autoFilterRowItem_CheckedChanged(Nothing, Nothing)

            DeleteButton_Click()

            SetColumns(dataGridView)

            If selectedKeyValue <> "" Then GridHelper.FocusRowByValue(dataGridView, selectedKeyValue, keyFieldName)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            TranslationModule.TranslateForm(Me, mainBarManager, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Shows the wait form, drops pending deletions and rebinds to a fresh table from selectQuery.
    ''' Errors are swallowed, and the wait form always closes in Finally.
    ''' </summary>
    Private Sub RefreshData()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Cleared before binding because the old keys refer to rows of the table being
            ' discarded.
            deletedKeysList_.Clear()
            dataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "")

        Catch

        Finally

            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As ItemClickEventArgs) Handles refreshItem.ItemClick

        RefreshData()

    End Sub

    ''' <summary>
    ''' Only Yes deletes; No and Cancel both leave. Deleted keys go into deletedKeysList_ and reach
    ''' the database only on the next save.
    ''' </summary>
    Private Sub DeleteRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles deleteRowsItem.ItemClick

        Try

            If XtraMessageBox.Show(TranslationModule.Translate("#langres#_changeStatusTo"), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(dataGridView, deletedKeysList_, keyFieldName)

            Else

                Exit Sub

            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Both the reload and print-preview bar items open the grid's print preview.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles reloadItem.ItemClick, printPreviewItem.ItemClick

        dataGridView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Turning on sets AllowFindPanel and AlwaysVisible before showing the panel; turning off
    ''' clears both and hides it.
    ''' </summary>
    Private Sub findPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles findPanelItem.CheckedChanged

        If findPanelItem.Checked Then

            dataGridView.OptionsFind.AllowFindPanel = True
            dataGridView.OptionsFind.AlwaysVisible = True
            dataGridView.ShowFindPanel()

        Else

            dataGridView.OptionsFind.AllowFindPanel = False
            dataGridView.OptionsFind.AlwaysVisible = False
            dataGridView.HideFindPanel()

        End If

    End Sub

    Private Sub autoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles autoFilterRowItem.CheckedChanged

        dataGridView.OptionsView.ShowAutoFilterRow = autoFilterRowItem.Checked

    End Sub

    ''' <summary>
    ''' CloseEditor pushes the typed value into the row, and UpdateCurrentRow commits and validates
    ''' it. Saving runs only if that succeeds, and then reloads.
    ''' </summary>
    Private Sub saveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles saveItem.ItemClick

        dataGridView.CloseEditor()

        If dataGridView.UpdateCurrentRow() Then RashodDetiForm_Saving(True)

    End Sub

    ''' <summary>
    ''' Reloads only when the save reports success and the caller asked for it. The reload also
    ''' clears deletedKeysList_ and picks up values the database generated.
    ''' </summary>
    Private Sub RashodDetiForm_Saving(AllowReloadForm As Boolean)

        Try

            If GridHelper.SaveModifiedGridRows(Me, dataGridView, OideName, OideField, keyFieldName, columnLists, dicWorkingMonth, cachedCodes_, deletedKeysList_, Nothing, Nothing, False) Then

                If AllowReloadForm Then RefreshData()

            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Fills defaults into every new row, e.g. SES_Q starts as True.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles dataGridView.InitNewRow

        Try

            dataGridView.SetRowCellValue(e.RowHandle, dataGridView.Columns("SES_Q"), True)

            dataGridView.SetRowCellValue(e.RowHandle, dataGridView.Columns(""), False)

            dataGridView.SetRowCellValue(e.RowHandle, dataGridView.Columns(""), False)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' NoAction stops the grid's own error dialog for rows that fail ValidateRow; UpdateCurrentRow
    ''' just returns False, and callers act on that.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles dataGridView.InvalidRowException

        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction

    End Sub

    ''' <summary>
    ''' Each call checks one required column against e with True passed. An exception in one check
    ''' skips the remaining ones.
    ''' </summary>
    Private Sub RashodDetiForm_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles dataGridView.ValidateRow

        Try

            Dim currentView As GridView = CType(sender, GridView)

            GridHelper.ValidateColumnNotEmpty(currentView, "", e, True)

            GridHelper.ValidateColumnNotEmpty(currentView, "", e, True)

            GridHelper.ValidateColumnNotEmpty(currentView, "SES_Q", e, True)

            GridHelper.ValidateColumnNotEmpty(currentView, "", e, True)

            GridHelper.ValidateColumnNotEmpty(currentView, "", e, True)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Same confirm-and-collect flow as the delete bar item, fired by the Delete key on the grid
    ''' control.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles dataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then

            If XtraMessageBox.Show(TranslationModule.Translate("#langres#_changeStatusTo"), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(dataGridView, deletedKeysList_, keyFieldName)

            Else

                Exit Sub

            End If

        End If

    End Sub

    Private Sub contextSaveMenuItem_Click(sender As Object, e As EventArgs) Handles contextSaveMenuItem.Click

        saveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub contextRefreshMenuItem_Click(sender As Object, e As EventArgs) Handles contextRefreshMenuItem.Click

        ' This context item runs the delete flow, not a refresh.
        DeleteRowsItem_ItemClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' This context item adds a new row.
    ''' </summary>
    Private Sub AddRowMenuClick(sender As Object, e As EventArgs) Handles contextFindMenuItem.Click

        dataGridView.AddNewRow()

    End Sub

    ''' <summary>
    ''' This context item selects all rows, not the filter row.
    ''' </summary>
    Private Sub ChekitemSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles contextAutoFilterMenuItem.Click

        dataGridView.SelectAll()

    End Sub

    Private Sub contextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles contextClearSelectionMenuItem.Click

        dataGridView.ClearSelection()

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles addRowItem.ItemClick

        dataGridView.AddNewRow()

    End Sub

    ''' <summary>
    ''' Opens DataGridForm12 for the focused row only when its cell is not DBNull, passing the value
    ''' through CInt. If an owned DataGridForm12 already exists, it is activated instead. Owned
    ''' forms close along with this form.
    ''' </summary>
    Private Sub StatusBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles openDetailsItem.ItemClick

        If dataGridView.GetRowCellValue(dataGridView.FocusedRowHandle, dataGridView.Columns("")) IsNot DBNull.Value Then

            Try

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, "DataGridForm12") Then
                    Dim open As New DataGridForm12("", "", String.Empty, "", True, True, True, Nothing, CInt(dataGridView.GetRowCellValue(dataGridView.FocusedRowHandle, dataGridView.Columns(""))), 0)
                    Me.AddOwnedForm(open)
                    open.Show()
                End If

            Catch

            Finally

                SplashScreenManager.CloseForm(False)

            End Try

        End If

    End Sub

    Private Sub contextAddRowMenuItem_Click(sender As Object, e As EventArgs) Handles contextAddRowMenuItem.Click

        StatusBarButtonItem_ItemClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' A column whose Tag is an Integer limits the active text editor to that many characters.
    ''' Math.Abs lets a negative tag work too, e.g. Tag -50 gives MaxLength 50. Other tags are
    ''' ignored.
    ''' </summary>
    Private Sub dataGridView_ShownEditor(sender As Object, e As EventArgs) Handles dataGridView.ShownEditor

        Try

            If TypeOf dataGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf dataGridView.ActiveEditor Is TextEdit Then

                Dim tempDB As RepositoryItemTextEdit = CType(dataGridView.ActiveEditor, TextEdit).Properties

                tempDB.MaxLength = Math.Abs(dataGridView.FocusedColumn.Tag)

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Ошибка при изменени длинны текста!" & ex.Message.ToString(), 10000)

        End Try

    End Sub

    Private Sub XtraMDIForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F9 when the license check passes, or Alt+Shift+F10 at any time, removes the custom
        ' column editor so the raw cell value shows.
        If AppHelper.IsLicenseValid And e.KeyCode = Keys.F9 Then dataGridView.Columns("").ColumnEdit = Nothing

        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then dataGridView.Columns("").ColumnEdit = Nothing

    End Sub

    ''' <summary>
    ''' Opens CheckedOptionsForm for a non-null focused row, or activates an open one. Its caption
    ''' is a translated prefix plus the cell value, and it receives the grid view and SES_NOMER as a
    ''' string.
    ''' </summary>
    Private Sub rashodDetiKartochkaStatusItem_Click(sender As Object, e As EventArgs) Handles contextOpenMenuItem.Click

        Try

            If dataGridView.GetRowCellValue(dataGridView.FocusedRowHandle, dataGridView.Columns("")) IsNot DBNull.Value Then

                Try

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If Not FormLauncher.ActivateOwnedForm(Me, "CheckedOptionsForm") Then
                        Dim open As New CheckedOptionsForm(CStr(TranslationModule.Translate("#langres#_monthRepInfo") & dataGridView.GetRowCellValue(dataGridView.FocusedRowHandle, "")), dataGridView, AppHelper.ToStringOrEmpty(dataGridView.GetRowCellValue(dataGridView.FocusedRowHandle, "SES_NOMER")))
                        Me.AddOwnedForm(open)
                        open.Show()
                    End If

                Catch

                Finally

                    SplashScreenManager.CloseForm(False)

                End Try

            End If

        Catch

        End Try

    End Sub

    Private Sub openRashodDetiKartochkaStatusItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles openEditItem.ItemClick

        ' The open-edit bar item and contextOpenMenuItem share this single handler.
        rashodDetiKartochkaStatusItem_Click(Nothing, Nothing)

    End Sub

End Class
