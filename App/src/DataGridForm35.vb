' Shows one database table in an editable grid, lets the user add, edit and delete rows, and
' writes the changes back through GridHelper.SaveModifiedGridRows. Load reads the table schema
' into columnLists, builds the select query, fills the grid through ReloadData and records the
' starting row count. It then sizes originalValues and currentValues to the field list that
' ApplyColumnLayout produces. Deleted keys collect in deletedKeys until a save, and a reload
' clears them. Closing asks about unsaved work, and after any successful save dataChanged makes
' FormClosed refresh the caller's lookup editors.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataGridForm35

    ''' <summary>
    ''' Every argument is optional. expandKeyValue is the key of the row to focus after loading.
    ''' lookUp and rlookUp are the caller's editors, refreshed on close only if a save succeeded.
    ''' info and filter decide whether the find-panel and auto-filter bar items are shown at all.
    ''' </summary>
    Sub New(Optional ByVal defaultValueMember As String = "Id", Optional text As String = "", Optional height As String = "", Optional expandKeyValue As String = "-1", Optional info As Boolean = True, Optional filter As Boolean = True, Optional insertUpdate As Boolean = True, Optional lookUp As LookUpEdit = Nothing, Optional rlookUp As Repository.RepositoryItemLookUpEdit = Nothing)
        MyBase.New()
        InitializeComponent()
        ' The key column drives row focusing, deletion, saving and the scalar query run on close.
        keyFieldName = defaultValueMember

        ' An empty caption argument keeps the caption set by the designer.
        If text.Length > 0 Then Me.Text = text

        parentLookUp = lookUp
        parentRepositoryLookUp = rlookUp
        focusKeyValue = expandKeyValue
        formHeight = height

        If info Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If filter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub
    Private parentLookUp As LookUpEdit
    ''' <summary>
    ''' Fixed when the field is initialised, and used by the schema load, the select text, the save
    ''' and the close-time query.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144242247)
    Private columnLists As ProcessingState.ColumnLists
    Private fieldNames As List(Of String) = New List(Of String)
    Private keyFieldName As String
    Private formHeight As String
    Private focusKeyValue As String
    Private selectCommandText As String
    Private queryText As String
    Private filterClause As String
    Private orderClause As String
    ''' <summary>
    ''' Replaced in Load by blank lists of length fieldNames.Count, and handed to the save routine.
    ''' </summary>
    Private originalValues As List(Of String) = New List(Of String)
    Private currentValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows and passed to the save. ReloadData empties it, so a
    ''' reload drops deletions that were not yet saved.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private parentRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Taken right after the first load. FormClosed compares against it to tell whether rows were
    ''' added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success, never cleared afterwards.
    ''' </summary>
    Private dataChanged As Boolean = False
    Private firstColumnLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private secondColumnLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check closes the form, so FormClosing does not ask about saving.
    ''' </summary>
    Private skipClosePrompt As Boolean = False

    Private Sub DataGridForm35_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are stored on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)
        If dataChanged Then

            If Not IsNothing(parentLookUp) Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' If the parent lookup's value no longer validates and the grid now has more rows
                ' than at load, the parent gets the result of a scalar query built from
                ' keyFieldName and tableName. For example, with 10 rows loaded and 12 saved, that
                ' query supplies the new value.
                If Not GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) And MainGridView.DataRowCount > initialRowCount Then parentLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) + keyFieldName + CallerVerifier.GetString2(-1144201438) + tableName)
            End If

            ' The repository editor is re-initialised so grid columns using it see the saved rows.
            If Not IsNothing(parentRepositoryLookUp) Then GridHelper.InitLookUpRepository(parentRepositoryLookUp)

        End If

    End Sub
    Private Sub DataGridForm35_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The prompt is skipped only after a failed permission check in Load.
            If skipClosePrompt Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then
                ' The second button (No) is the default, so pressing Enter closes without saving.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    ' If the row fails validation, UpdateCurrentRow returns False and nothing is
                    ' saved, and e.Cancel keeps the form open. Otherwise only
                    ' Cancel keeps the form open.
                    If MainGridView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    ' Cancel keeps the form open. No closes it and discards the pending edits.
                    e.Cancel = True
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gives each of the two lookup repositories a Tag holding text built from fixed pieces, fills
    ''' it through BindRepositoryLookUpFromFile and registers it with the grid. It then makes it the
    ''' editor of one column. This must run after ReloadData has created the columns. Any failure
    ''' shows a 10-second alert instead of stopping Load.
    ''' </summary>
    Private Sub BindLookUpColumns()

        Try
            firstColumnLookUp.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)

            GridHelper.BindRepositoryLookUpFromFile(firstColumnLookUp, firstColumnLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 14)

            DataGridControl.RepositoryItems.Add(firstColumnLookUp)

            MainGridView.Columns(CallerVerifier.GetString2(-1144390225)).ColumnEdit = firstColumnLookUp

            secondColumnLookUp.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)

            GridHelper.BindRepositoryLookUpFromFile(secondColumnLookUp, secondColumnLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 14)

            DataGridControl.RepositoryItems.Add(secondColumnLookUp)

            MainGridView.Columns(CallerVerifier.GetString2(-1144390300)).ColumnEdit = secondColumnLookUp

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) + ex.Message.ToString, 10000)

        End Try

    End Sub
    ''' <summary>
    ''' Hides the key column that the double-click handler reads and sets fixed widths on four
    ''' columns. A missing column throws and skips the remaining steps without notice.
    ''' </summary>
    Private Sub SetColumnWidths(view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try

            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            MainGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 100

            MainGridView.Columns(CallerVerifier.GetString2(-1144102463)).Width = 290

            MainGridView.Columns(CallerVerifier.GetString2(-1144390225)).Width = 100

            MainGridView.Columns(CallerVerifier.GetString2(-1144390300)).Width = 100

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Does nothing unless the main menu is configured. Otherwise it toggles whether one column can
    ''' be edited, using the menu's restriction flag.
    ''' </summary>
    Private Sub ApplyEditPermission(f As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(MainGridView, CallerVerifier.GetString2(-1144102463), f, MainMenuHelper.IsColumnEditRestricted)
        Catch
        End Try
    End Sub
    Private Sub DataGridForm35_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Feature 237 must be allowed. The splash form is closed first so the error box is not
            ' hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 760, 700)

            ' columnLists feeds the layout, the column labels and the save. A schema without
            ' fields is reported as an error.
            columnLists = DataAccess2.GetTableSchema(tableName)

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Assigns layout values for the four displayed columns inside columnLists before
            ' ApplyColumnLayout reads them.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144102463), CallerVerifier.GetString2(-1144105735), columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144907162), columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144907187), columnLists)

            selectCommandText = CallerVerifier.GetString2(-1144907218) + tableName

            filterClause = String.Empty

            orderClause = String.Empty

            ' Both clauses are empty here, so the query is just the select text.
            queryText = DataAccess.JoinNonEmpty(selectCommandText, filterClause, orderClause)

            ReloadData()

            initialRowCount = MainGridView.DataRowCount

            ' ApplyColumnLayout fills fieldNames, which is why the two value lists are sized only
            ' after this call.
            GridHelper.ApplyColumnLayout(MainGridView, columnLists, fieldNames)

            originalValues = DataAccess.CreateBlankStrings(fieldNames.Count)

            currentValues = DataAccess.CreateBlankStrings(fieldNames.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers with Nothing makes the view match the bar items' initial
            ' checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            BindLookUpColumns()

            SetColumnWidths(MainGridView)

            ' Forces the grid to build its rows before FocusRowByValue searches them.
            DataGridControl.ForceInitialize()

            ' Row focusing is skipped when focusKeyValue equals a fixed string.
            If focusKeyValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(MainGridView, focusKeyValue, keyFieldName)


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Runs even if loading threw, so edit permission and translation are always applied.
            ApplyEditPermission(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub
    Private Sub ReloadData()

        Try

            ' The wait form is closed in Finally, so a failed fill never leaves it open.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Cleared before the refill. If the fill then fails, the old data source stays but its
            ' pending deletions are gone.
            deletedKeys.Clear()

            DataGridControl.DataSource = DataAccess2.FillDataTable(queryText, CallerVerifier.GetString2(-1144099859))

        Catch

        Finally

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub
    Private Sub ReloadButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadButton.ItemClick
        ReloadData()
    End Sub
    Private Sub ClearButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearButton.ItemClick

        Try
            ' Any answer other than Yes, including No, aborts the delete.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyFieldName)
        Catch

        End Try

    End Sub
    Private Sub PrintPreviewButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintMenuButton.ItemClick, PrintPreviewButton.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' Shows the auto-filter row exactly when the bar item is checked.
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub SaveButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        ' CloseEditor commits the open cell, and UpdateCurrentRow runs ValidateRow. The save, with
        ' a reload, happens only when the row is valid.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub
    Private Sub SaveChanges(reload As Boolean)
        Try
            SaveButton.Enabled = False
            ' In this single-line If, both statements after the colon belong to the Then part. So
            ' dataChanged is set, and a reload happens if requested, only after a successful save.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, selectCommandText, keyFieldName, columnLists, fieldNames, originalValues, deletedKeys, Nothing, Nothing, False) Then dataChanged = True : If reload Then ReloadData()
        Catch
        Finally
            ' Re-enabled in Finally, so a throwing save cannot leave the button disabled.
            SaveButton.Enabled = True
        End Try
    End Sub
    Private Sub MainGridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's built-in error dialog for a row rejected in ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub MainGridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender

            ' Both of these columns must be filled before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144102463), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)

        Catch
        End Try
    End Sub
    Private Sub DataGridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridControl.KeyDown

        ' Delete asks the same question as ClearButton before removing the selected rows.
        If e.KeyCode = Keys.Delete Then


            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyFieldName)

        End If

    End Sub
    ''' <summary>
    ''' Runs the same save path as the Save button, including the reload.
    ''' </summary>
    Private Sub SaveRowMenuItem_Click(sender As Object, e As EventArgs) Handles SaveRowMenuItem.Click

        SaveButton_ItemClick(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Runs the confirmed delete of ClearButton_ItemClick.
    ''' </summary>
    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click

        ClearButton_ItemClick(Nothing, Nothing)

    End Sub
    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        ' Starts a new row in the grid.
        MainGridView.AddNewRow()
    End Sub
    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        ' Selects every row, for example before a bulk delete.
        MainGridView.SelectAll()
    End Sub
    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        ' Deselects every row.
        MainGridView.ClearSelection()
    End Sub
    Private Sub DataGridForm35_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F6 saves through the Save button handler.
        If e.KeyCode = Keys.F6 Then
            SaveButton_ItemClick(Nothing, Nothing)
        End If

        ' F7 runs the confirmed delete.
        If e.KeyCode = Keys.F7 Then
            ClearButton_ItemClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick

        ' A row whose key cell is DBNull, such as a new unsaved row, is ignored.
        If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then Exit Sub

        ' The key cell is converted with CInt and passed, along with the grid and view, to
        ' FormLauncher.OpenLookUpSearchGrid.
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))), DataGridControl, String.Empty, Nothing, False, Nothing, MainGridView, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)

    End Sub
    Private Sub DetailsMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsMenuItem.Click
        ' Behaves like double-clicking the focused row.
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub
End Class
