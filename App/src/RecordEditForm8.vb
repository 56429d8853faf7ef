' Shows the rows of one table in an editable grid and lets the user add, delete, save, print,
' search and filter them, then hands new data back to the caller's lookup editor. Load reads the
' table schema for moduleKey, builds sqlQuery, fills the grid through RefreshData and sizes the
' per-column value lists that SaveData later passes to GridHelper.SaveModifiedGridRows. The delete
' handlers add keys to deletedKeys, which RefreshData clears and which the save call and the close
' check both read. A successful save sets dataSaved, and FormClosed uses that flag and the row
' count captured at load to refresh or set the caller's LookUpEdit and repository item.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Partial Class RecordEditForm8

    ''' <summary>
    ''' Lookup editor of the caller, or Nothing; after a save it is refreshed on close and may
    ''' receive the key of a newly added row.
    ''' </summary>
    Private callerLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Module key used for the schema lookup, the lookup filter SQL, the save call and the scalar
    ''' query run on close.
    ''' </summary>
    Private moduleKey As String = "KITM_B"
    ''' <summary>
    ''' Filled in Load from GetTableSchema; Load stops and closes the form when its Fields is
    ''' Nothing, so later methods rely on it being set.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sizes oldValues and newValues, so it must be
    ''' collected before those lists are created.
    ''' </summary>
    Private allowedColumns As New List(Of String)
    Private reservedText As String
    Private keyFieldName As String
    Private parentFilterValue As String
    Private reservedOrder As String
    Private focusRowValue As String
    Private sqlFilter As String
    Private sqlQuery As String
    Private sqlOrder As String
    Private refreshKey As String
    Private oldValues As New List(Of String)
    Private newValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed by CollectAndDeleteSelectedRows, kept until a save; RefreshData clears
    ''' it so it matches freshly loaded rows.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private additionalColumns As New List(Of String)
    Private excludedColumns As New List(Of String)
    Private callerRepositoryItem As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added, e.g. 5 at load and 6 on close means one new row.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set once a save succeeds and never reset; FormClosed skips all caller updates while it is
    ''' False.
    ''' </summary>
    Dim dataSaved As Boolean = False

    ''' <summary>
    ''' Built in SetupLookUpRepository; its Tag holds the text later passed to
    ''' BindRepositoryLookUpFromFile.
    ''' </summary>
    Dim itemLookUpRepository As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Passed unchanged to FormLauncher from the double-click handler.
    ''' </summary>
    Dim itemSearchRepository As New RepositoryItemSearchLookUpEdit
    Dim requiredColumns As New List(Of String)
    ''' <summary>
    ''' Set when the feature check fails so FormClosing closes without asking about unsaved changes.
    ''' </summary>
    Dim closeWithoutPrompt As Boolean = False

    ''' <summary>
    ''' focusValue defaults to "-1", and Load compares focusRowValue with a fixed string to decide
    ''' whether to focus a row; an empty caption keeps the designer title, and showFind/showFilter
    ''' hide the toolbar toggles rather than setting their state.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional caption As String = "", Optional parentValue As String = "", Optional focusValue As String = "-1", Optional showFind As Boolean = True, Optional showFilter As Boolean = True, Optional allowEdit As Boolean = True, Optional targetLookUpEdit As LookUpEdit = Nothing, Optional targetRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyFieldName = keyField
        If caption.Length > 0 Then Text = caption
        callerLookUpEdit = targetLookUpEdit
        callerRepositoryItem = targetRepository
        focusRowValue = focusValue
        parentFilterValue = parentValue
        If showFind Then findBarCheckItem.Visibility = BarItemVisibility.Always Else findBarCheckItem.Visibility = BarItemVisibility.Never
        If showFilter Then filterBarCheckItem.Visibility = BarItemVisibility.Always Else filterBarCheckItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Always stores window bounds; the caller updates below run only after at least one successful
    ''' save.
    ''' </summary>
    Private Sub RecordEditForm8_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved = True Then
            If Not callerLookUpEdit Is Nothing Then
                GridHelper.RefreshLookUpValue(callerLookUpEdit) ''refresh
                ' Uses And, so both conditions are evaluated; the caller's value is replaced only
                ' when it fails validation and the grid holds more rows than at load, e.g. 6
                ' against 5.
                If GridHelper.ValidateLookUpEdit(callerLookUpEdit, String.Empty, False, False) = False And Me.grdView.DataRowCount > initialRowCount Then 'and there is changes
                    '' need to find the new Id
                    callerLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyFieldName & CallerVerifier.GetString2(-1144201438) & moduleKey)
                End If
            End If
            ' Reinitialized so the repository item picks up rows saved in this form.
            If Not callerRepositoryItem Is Nothing Then
                GridHelper.InitLookUpRepository(callerRepositoryItem)
            End If

            ServiceRegistry.SetRecordEditForm8(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Asks only when the grid or deletedKeys has unsaved work; Yes saves and then cancels the
    ''' close if anything is still pending, No closes and drops the changes, Cancel keeps the form
    ''' open, and an exception lets the close go ahead.
    ''' </summary>
    Private Sub RecordEditForm8_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If closeWithoutPrompt = True Then Exit Sub

            If Not GridHelper.HasPendingChangesOrDeletions(grdView, deletedKeys) Then Exit Sub
            Select Case XtraMessageBox.Show(TranslationModule.Translate("For this window need to save changes, do you want for all unsaved changes become in that window need to saved, choose on reuired column?"), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.Yes
                    grdView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, such as an
                    ' empty required column, and the close is cancelled so the user can correct
                    ' it.
                    If grdView.UpdateCurrentRow() Then
                        ' False means no reload, so the pending-changes check that follows sees
                        ' whatever the save did not write.
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(grdView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Tag text, binds the repository from it, registers it in grd.RepositoryItems and
    ''' only then assigns it as the column editor; on any failure the column keeps its default
    ''' editor.
    ''' </summary>
    Private Sub SetupLookUpRepository() ''Dynamic repository and lookupEdit
        Try
            itemLookUpRepository.Tag = CallerVerifier.GetString2(-1144671816) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244676), String.Empty, False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindRepositoryLookUpFromFile(itemLookUpRepository, CStr(itemLookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), String.Empty, False, 14) '' create lookup dynamic setup
            grd.RepositoryItems.Add(itemLookUpRepository) ''add created lookup to repositoryItems collection
            grdView.Columns(CallerVerifier.GetString2(-1144227789)).ColumnEdit = itemLookUpRepository ''add created lookup to the column

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Hides one column and sets widths for three others; because ColumnAutoWidth is True, these
    ''' widths act as proportions, 100:240:120 of 460, so about 22%, 52% and 26% of the view.
    ''' </summary>
    Private Sub FormatColumns(view As GridView) 'Format columns

        Try

            grdView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            grdView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 100
            grdView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 240
            grdView.Columns(CallerVerifier.GetString2(-1144227789)).Width = 120
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: schema, layout values, query, data load, row count, allowed columns, value
    ''' lists, panels, lookup editor, formatting, then initialization before focusing a row; the
    ''' Finally translates the form even when loading fails.
    ''' </summary>
    Private Sub RecordEditForm8_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Try
                ' Feature 92 must be allowed; otherwise the splash is closed, an error naming the
                ' feature is shown and the form closes without the save prompt.
                If MainMenuHelper.IsFeatureAllowed(92, CallerVerifier.GetString2(-1144247508)) = False Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 92 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    closeWithoutPrompt = True
                    Me.Close()
                End If
                ServiceRegistry.SetRecordEditForm8(Me)
                FormLauncher.RestoreFormBounds(Me, 860, 700)

                columnLists = DataAccess2.GetTableSchema(moduleKey)

                If columnLists.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

                ' These layout values are written into columnLists before ApplyColumnLayout reads
                ' it below.
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144227789), CallerVerifier.GetString2(-1144228702), columnLists)

                sqlFilter = CallerVerifier.GetString2(-1144671965) & moduleKey 'INPUT SQL filter - for condition for lookups
                sqlOrder = String.Empty                      'INPUT Optional - Order sql statement if there is any specific order
                refreshKey = CallerVerifier.GetString2(-1144101327)
                ' The same sqlFilter is passed again to SaveModifiedGridRows, so loading and
                ' saving work on one condition.
                sqlQuery = DataAccess.JoinNonEmpty(sqlFilter, sqlOrder, refreshKey)

                RefreshData()
                ' Captured before any user edit, as the baseline for FormClosed.
                initialRowCount = Me.grdView.DataRowCount
                GridHelper.ApplyColumnLayout(Me.grdView, columnLists, allowedColumns) ''Collect allowed columns of the grid view
                ' Both lists hold one blank entry per allowed column; oldValues is passed to the
                ' save call.
                oldValues = DataAccess.CreateBlankStrings(allowedColumns.Count)
                newValues = DataAccess.CreateBlankStrings(allowedColumns.Count)
                Me.grdView.OptionsView.ColumnAutoWidth = True

                ' CheckedChanged fires only on a change, so calling both handlers here applies the
                ' designer check states to the grid at startup.
                findBarCheckItem_CheckedChanged(Nothing, Nothing)
                filterBarCheckItem_CheckedChanged(Nothing, Nothing)
                SetupLookUpRepository()
                FormatColumns(Me.grdView)

                ' Makes the view load its rows so FocusRowByValue can search keyFieldName; a focus
                ' value equal to the fixed string skips focusing.
                Me.grd.ForceInitialize()
                If focusRowValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.grdView, focusRowValue, keyFieldName)

            Catch ex As Exception

                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try
    End Sub

#Region "Refresh Data"
    ''' <summary>
    ''' Shows a wait form, clears deletedKeys and replaces the grid's data source; on an exception
    ''' the previous source stays, and the wait form is closed in Finally either way.
    ''' </summary>
    Private Sub RefreshData()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()

            grd.DataSource = DataAccess2.FillDataTable(sqlQuery, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub
    '----- REFRESH
    Public Sub refreshBarSubItems_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles refreshBarSubItems.ItemClick
        ' Reloading replaces the data source, so unsaved edits and pending deletions are dropped
        ' without a prompt.
        RefreshData()

    End Sub
    '----- DELETE
    Private Sub deleteBarSubItems_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles deleteBarSubItems.ItemClick

        Try
            ' Default button is No; Yes removes the selected rows from the grid and records their
            ' keys in deletedKeys, which is then passed to the save call.
            Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.Yes
                    GridHelper.CollectAndDeleteSelectedRows(Me.grdView, deletedKeys, keyFieldName)

                Case DialogResult.No
                    ''do nothing
            End Select
        Catch
        End Try

    End Sub
    '----- Print
    Private Sub printBarSubItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles printBarButtonItem.ItemClick, printBarSubItem.ItemClick
        ' Preview shows the grid view as it is, with any active filter and sort.
        Me.grdView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Setting both AllowFindPanel and AlwaysVisible keeps the panel open until the toggle is
    ''' cleared; sender and e are unused, so Load can call it with Nothing.
    ''' </summary>
    Private Sub findBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles findBarCheckItem.CheckedChanged
        If findBarCheckItem.Checked Then

            Me.grdView.OptionsFind.AllowFindPanel = True
            Me.grdView.OptionsFind.AlwaysVisible = True
            Me.grdView.ShowFindPanel()
        Else
            Me.grdView.OptionsFind.AllowFindPanel = False
            Me.grdView.OptionsFind.AlwaysVisible = False
            Me.grdView.HideFindPanel()
        End If

    End Sub

    ''' <summary>
    ''' The auto-filter row tracks the toggle state, including the call from Load.
    ''' </summary>
    Private Sub filterBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles filterBarCheckItem.CheckedChanged

        'Shows column Filter row

        Me.grdView.OptionsView.ShowAutoFilterRow = filterBarCheckItem.Checked

    End Sub
#End Region

#Region "Save Edit Data"


    ''' <summary>
    ''' CloseEditor posts the value still in the cell, and UpdateCurrentRow runs ValidateRow; the
    ''' save with reload runs only when the row is accepted.
    ''' </summary>
    Private Sub saveSubBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles saveSubBarItem.ItemClick
        Me.grdView.CloseEditor()
        If Me.grdView.UpdateCurrentRow Then SaveData(True)
    End Sub
    ''' <summary>
    ''' The save button is disabled during the call so it cannot run twice and is re-enabled in
    ''' Finally; on success dataSaved is set and, when asked, the grid is reloaded from the
    ''' database.
    ''' </summary>
    Private Sub SaveData(refreshAfterSave As Boolean)

        Try
            saveSubBarItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, Me.grdView, moduleKey, sqlFilter, keyFieldName _
                                        , columnLists, allowedColumns, oldValues _
                                        , deletedKeys, Nothing, Nothing, False) Then

                dataSaved = True
                If refreshAfterSave = True Then RefreshData()
            End If

        Catch
        Finally
            saveSubBarItem.Enabled = True
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' NoAction stops the grid from showing its own error for a rejected row, leaving callers such
    ''' as UpdateCurrentRow to react to the False result.
    ''' </summary>
    Private Sub grdView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles grdView.InvalidRowException
        '' In that Way grd does not shows Invalide row exceptions While Programmer could handle Them with his Code.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction

    End Sub

    ''' <summary>
    ''' Rejects the row when the required column is empty; if an exception occurs, the row keeps its
    ''' existing valid state.
    ''' </summary>
    Private Sub grdView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles grdView.ValidateRow
        Try

            Dim view As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key uses the same prompt and deletion path as the toolbar delete button.
    ''' </summary>
    Private Sub grd_KeyDown(sender As Object, e As KeyEventArgs) Handles grd.KeyDown
        'row delete

        If e.KeyCode = Keys.Delete Then

            Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.Yes
                    GridHelper.CollectAndDeleteSelectedRows(Me.grdView, deletedKeys, keyFieldName)

                Case DialogResult.No
                    ''do nothing
            End Select

        End If

    End Sub
    ''' <summary>
    ''' The context-menu items call the toolbar handlers so menu, toolbar and keys share the same
    ''' logic.
    ''' </summary>
    Private Sub saveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles saveToolStripMenuItem.Click
        saveSubBarItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub deleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles deleteToolStripMenuItem.Click
        deleteBarSubItems_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub addToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles addToolStripMenuItem.Click
        Me.grdView.AddNewRow()

    End Sub


    Private Sub selectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles selectAllToolStripMenuItem.Click

        Me.grdView.SelectAll()
    End Sub
    Private Sub deSelectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles deSelectToolStripMenuItem.Click
        Me.grdView.ClearSelection()
    End Sub
    Private Sub addBarSubItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles addBarSubItem.ItemClick

        Me.grdView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the toolbar handler.
    ''' </summary>
    Private Sub RecordEditForm8_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then addBarSubItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F6 Then saveSubBarItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then deleteBarSubItems_ItemClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' A DBNull key, as on a row not yet saved, opens the lookup without a record; otherwise the
    ''' key is converted with CInt and passed with the grid and view.
    ''' </summary>
    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick
        If Me.grdView.GetRowCellValue(Me.grdView.FocusedRowHandle, Me.grdView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, itemSearchRepository, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Me.grdView.GetRowCellValue(Me.grdView.FocusedRowHandle, Me.grdView.Columns(CallerVerifier.GetString2(-1144101327)))), Me.grd, String.Empty, Nothing, False, Nothing, Me.grdView, itemSearchRepository, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' The copy item reuses the double-click path for the focused row.
    ''' </summary>
    Private Sub copyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles copyToolStripMenuItem.Click

        grdView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When the focused column's Tag is an Integer and the editor is a TextEdit, the Tag is passed
    ''' to a Math method resolved by name at run time and the result becomes the editor's MaxLength;
    ''' copyBack lets a ByRef argument flow back into the Tag.
    ''' </summary>
    Private Sub grdView_ShownEditor(sender As Object, e As EventArgs) Handles grdView.ShownEditor
        Try
            If TypeOf Me.grdView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.grdView.ActiveEditor Is TextEdit Then
                Dim properties As RepositoryItemTextEdit = DirectCast(Me.grdView.ActiveEditor, TextEdit).Properties
                Dim focusedColumn As GridColumn = Me.grdView.FocusedColumn
                Dim arguments As Object() = {focusedColumn.Tag}
                Dim copyBack As Boolean() = {True}
                Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), arguments, Nothing, Nothing, copyBack)
                If copyBack(0) Then focusedColumn.Tag = arguments(0)
                properties.MaxLength = CInt(result)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the focused row has a value in the required column and passes that value as a
    ''' string.
    ''' </summary>
    Private Sub recordEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles recordEntryToolStripMenuItem.Click
        Try
            If Not Me.grdView.GetRowCellValue(Me.grdView.FocusedRowHandle, Me.grdView.Columns(CallerVerifier.GetString2(-1144124964))) Is DBNull.Value Then
                ExportHelper.RecordEntry(0, CStr(Me.grdView.GetRowCellValue(Me.grdView.FocusedRowHandle, Me.grdView.Columns(CallerVerifier.GetString2(-1144124964)))), 0, True, CallerVerifier.GetString2(-1144659975))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Joins the quoted values of the selected rows; with none selected it shows a warning,
    ''' otherwise it activates an existing owned form or opens a new ExportForm10 owned by this
    ''' form, and the wait form is closed in Finally on every path.
    ''' </summary>
    Private Sub toBillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles toBillToolStripMenuItem.Click

        Try

            Dim selectedValues As String = GridHelper.JoinSelectedValuesQuoted(grdView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If selectedValues.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144671982)) Then
                    Dim billForm As New ExportForm10(selectedValues)
                    Me.AddOwnedForm(billForm)
                    billForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Select row to be billed"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
End Class
