' Shows one database table in an editable DevExpress grid and writes the user's edits back to it.
' It can be opened from a look-up editor or a look-up repository item, which is refreshed when the
' form closes after a save. Load checks a feature permission, reads the table schema, builds the
' select query, loads rows, and then sets up the columns. Row deletions are collected in
' deletedKeys and written only by SaveData. The closing handler offers to save pending edits, and
' the FormClosed handler pushes a newly added key back to the owning look-up.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

''' <summary>
''' Editable grid form for a single table, whose behaviour is set by the constructor's options and
''' the bar and menu handlers.
''' </summary>
Public NotInheritable Class GridForm3

    ''' <summary>
    ''' Keeps an empty title from replacing the designer caption, and stores the owner editors and
    ''' the key value to focus later in Load. The two Boolean options only set whether the find
    ''' panel and auto-filter toggles are visible; their checked state is applied separately in
    ''' Load.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional reserved As Boolean = True, Optional ownerLookUp As LookUpEdit = Nothing, Optional ownerRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        keyColumn = keyField

        If title.Length > 0 Then
            Text = title
        End If

        ownerLookUpEdit = ownerLookUp
        ownerRepositoryItem = ownerRepository
        focusKeyValue = focusValue

        If showFindPanel Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private ownerLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Table name from an encoded string; the select query, the schema read and the FormClosed
    ''' scalar query are all built from it.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144726482)
    ''' <summary>
    ''' Column schema from GetTableSchema. Load stops if its Fields is Nothing, and SaveData hands
    ''' it to the save helper.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    Dim columnNames As List(Of String) = New List(Of String)
    Private keyColumn As String
    Private focusKeyValue As String
    Private baseQuery As String
    Private selectQuery As String
    Private whereClause As String
    Private orderByField As String
    Dim columnValues As List(Of String) = New List(Of String)
    Dim previousValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet written; LoadData clears it, so a reload before
    ''' saving drops those deletions.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    Private ownerRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count after the first load only; reloads leave it unchanged. FormClosed compares against
    ''' it to see whether rows were added.
    ''' </summary>
    Private initialRowCount As Int32 = 0
    ''' <summary>
    ''' Set only after a successful save, and read in FormClosed to decide whether the owner editors
    ''' need refreshing.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private lookUpRepository1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private lookUpRepository2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when Load closes the form itself, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private closingWithoutCheck As Boolean = False

    Private Sub GridForm3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved on every close, including the early close from Load.
        FormLauncher.SaveFormBounds(Me)

        If dataSaved Then
            If ownerLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(ownerLookUpEdit)

                ' Example: five rows were loaded and six exist after saving, and the owner's
                ' current value fails validation; the owner is then set to the result of a scalar
                ' query built from keyColumn and tableName.
                If Not GridHelper.ValidateLookUpEdit(ownerLookUpEdit, String.Empty, False, False) And GridView.DataRowCount > initialRowCount Then
                    ownerLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyColumn & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If

            If ownerRepositoryItem IsNot Nothing Then
                ' The repository item is re-initialized so grids that use it pick up the saved
                ' rows.
                GridHelper.InitLookUpRepository(ownerRepositoryItem)
            End If
        End If
    End Sub

    Private Sub GridForm3_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            If closingWithoutCheck Then
                Exit Sub
            End If

            ' Deleted keys count as pending changes, so a delete with no edits still triggers the
            ' prompt.
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                Dim _confirm As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If _confirm = DialogResult.Yes Then
                    ' Commits the cell being edited so its value is part of the row update and the
                    ' save.
                    GridView.CloseEditor()

                    ' UpdateCurrentRow returns False when ValidateRow rejects the row. The save is
                    ' then skipped and the close is cancelled, as it is when the save fails.
                    If GridView.UpdateCurrentRow Then
                        SaveData(False)
                        ' SaveData(False) skips the reload, so any edits or deletions still
                        ' pending mean the save did not complete, and the close is cancelled.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf _confirm = DialogResult.Cancel Then
                    ' Cancel keeps the form open; No falls through and closes without saving.
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(view As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Columns are looked up by name. If one is missing, the exception ends this method, so the
        ' widths after it are not set.
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144675809)).Width = 130
            GridView.Columns(CallerVerifier.GetString2(-1144673483)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144151327)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144104207)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144673535)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300

        Catch

        End Try
    End Sub

    Private Sub SetupLookUpColumns()
        Try
            ' The Tag keeps the source string built here, and that same string is passed to the
            ' binding helper.
            lookUpRepository1.Tag = CallerVerifier.GetString2(-1144860137) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144673097), String.Empty, False) & CallerVerifier.GetString2(-1144859772)
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository1, CStr(lookUpRepository1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144859839), String.Empty, False, 14)
            ' The item is registered with the grid control before being assigned as the column
            ' editor.
            GridControl.RepositoryItems.Add(lookUpRepository1)
            GridView.Columns(CallerVerifier.GetString2(-1144151327)).ColumnEdit = lookUpRepository1

            lookUpRepository2.Tag = CallerVerifier.GetString2(-1144854437) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144854026)
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository2, CStr(lookUpRepository2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144854105), String.Empty, False, 14)
            GridControl.RepositoryItems.Add(lookUpRepository2)
            GridView.Columns(CallerVerifier.GetString2(-1144673535)).ColumnEdit = lookUpRepository2
        Catch

        End Try
    End Sub

    Private Sub GridForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 90 is checked first. On failure, any splash form is closed so the message
            ' box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(90, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 90 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so FormClosing returns at once and does not prompt about
                ' changes.
                closingWithoutCheck = True
                Close()
                Exit Sub
            End If

            FormLauncher.RestoreFormBounds(Me, 790, 600)
            columnLayout = DataAccess2.GetTableSchema(tableName)

            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            Else
                ' Writes one value per column into the schema layout before ApplyColumnLayout
                ' reads it.
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144859866), columnLayout)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144288675), columnLayout)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144673483), CallerVerifier.GetString2(-1144672869), columnLayout)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144151327), CallerVerifier.GetString2(-1144234784), columnLayout)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104207), CallerVerifier.GetString2(-1144239601), columnLayout)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144673535), CallerVerifier.GetString2(-1144854105), columnLayout)
            End If

            baseQuery = CallerVerifier.GetString2(-1144672924) & tableName
            whereClause = String.Empty
            orderByField = CallerVerifier.GetString2(-1144101327)
            ' whereClause is empty, so JoinNonEmpty combines only the base query and the order
            ' field.
            selectQuery = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderByField)

            LoadData()

            ' Taken right after the first load, before any user edits.
            initialRowCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnLayout, columnNames)
            ' Both lists are created after ApplyColumnLayout, so their length matches columnNames
            ' as that call leaves it.
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            previousValues = DataAccess.CreateBlankStrings(columnNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly because setting up the form raises no
            ' CheckedChanged, and the grid must match the toggles' initial state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Both steps index grid columns by name, so they run after the data is bound and the
            ' layout applied.
            SetupLookUpColumns()
            SetColumnWidths(GridView)

            ' Forces the grid to finish initializing so the row search below can find the loaded
            ' data.
            GridControl.ForceInitialize()

            ' Focus is moved only when the caller passed a key other than the fixed sentinel
            ' compared here.
            If focusKeyValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, focusKeyValue, keyColumn)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early exits, so the form is always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form stays up while the query runs, and Finally always closes it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()
            ' Replaces the whole data source, which discards any unsaved edits in the grid.
            GridControl.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadButtonItem.ItemClick
        LoadData()
    End Sub


    Private Sub DeleteButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteButtonItem.ItemClick
        Try
            Dim _confirm As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If _confirm = DialogResult.Yes Then
                ' The helper records the keys of the selected rows in deletedKeys under keyColumn;
                ' nothing is written to the database until SaveData runs.
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyColumn)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and preview items open the preview, from which printing is done.
    ''' </summary>
    Private Sub PrintButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintButtonItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible is switched together with AllowFindPanel so the panel cannot stay shown
        ' after the toggle is cleared.
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveButtonItem.ItemClick
        ' Closing the editor and calling UpdateCurrentRow commits the focused row; if ValidateRow
        ' rejects it, nothing is saved.
        GridView.CloseEditor()

        If GridView.UpdateCurrentRow Then
            SaveData(True)
        End If
    End Sub

    Private Sub SaveData(ByVal refresh As Boolean)
        Try
            ' Disabled while saving to block a second save, and re-enabled in Finally even if the
            ' save throws.
            SaveButtonItem.Enabled = False

            ' Passes tableName, baseQuery, keyColumn, the layout and the column lists, plus the
            ' pending deleted keys; a True result marks the form as saved for FormClosed.
            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, baseQuery, keyColumn, columnLayout, columnNames, columnValues, deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True

                If refresh Then
                    ' Only the explicit save reloads. The close path passes False so the
                    ' pending-change check right after it still sees the grid as it was.
                    LoadData()
                End If
            End If
        Catch

        Finally
            SaveButtonItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog when a row fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Passes e so the helper can reject a row that leaves this one column empty.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144675809), e, True)

        Catch

        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Delete uses the same confirmation and helper as the delete button.
        If e.KeyCode = Keys.Delete Then
            Dim _confirm As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If _confirm = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyColumn)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveButtonItem_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowButtonItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        ' Seeds two columns of the new row with 0 so they do not start out empty.
        GridView.SetRowCellValue(GridView.FocusedRowHandle,
                                             GridView.Columns(CallerVerifier.GetString2(-1144673483)),
                                             0)


        GridView.SetRowCellValue(GridView.FocusedRowHandle,
                                             GridView.Columns(CallerVerifier.GetString2(-1144104207)),
                                             0)
    End Sub

    Private Sub GridForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the matching button handler.
        If e.KeyCode = Keys.F5 Then
            AddRowButtonItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveButtonItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteButtonItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub FormatCellButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FormatCellButtonItem.ItemClick
        Try
            Dim filePath As String = String.Empty
            ' DBNull is checked first because CStr would fail on it; an empty path is used
            ' instead.
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                filePath = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If

            ' Opens the file picker at the current path and writes whatever it returns back into
            ' the same cell.
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub FormatCellMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FormatCellMenuItem.Click
        FormatCellButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim editorProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

            ' Applies only to columns whose Tag holds an Integer; other columns keep their default
            ' editor length.
            If TypeOf GridView.FocusedColumn.Tag Is Integer Then

                If TypeOf GridView.ActiveEditor Is TextEdit Then
                    editorProperties = CType(GridView.ActiveEditor, TextEdit).Properties

                    ' MaxLength comes from a Math member named by a string and called late-bound
                    ' with the column's Tag.
                    editorProperties.MaxLength = CInt(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {GridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
                End If
            End If
        Catch ex As Exception

            ' Errors are shown in a ten-second alert instead of being thrown out of the editor
            ' event.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub OpenProcessMenuItem_Click(sender As Object, e As EventArgs) Handles OpenProcessMenuItem.Click
        Try
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                ' Calls a Process member named by a string, passing the focused row's cell value;
                ' the return value is ignored.
                NewLateBinding.LateCall(Nothing, GetType(Process), CallerVerifier.GetString2(-1144194790), New Object() {GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)))}, Nothing, Nothing, Nothing, True)
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenProcessButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenProcessButtonItem.ItemClick
        ' Routes the bar button through the menu item's handler, so the DBNull check applies to
        ' both.
        OpenProcessMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
