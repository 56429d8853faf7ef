' Hosts a DevExpress grid editor over a single table. On load it checks a feature permission,
' reads the table schema, builds the query, fills the grid, and applies the column layout and row
' validation. The delete handlers, the save routine and the close check all pass the same
' varModifiedRowNOPEs list to GridHelper, and LoadData clears it. Closing with pending changes
' offers to save first. After any successful save, the close handler refreshes the lookup editor
' or repository item handed in by the caller so it can see the new rows.
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class GridEditorForm16
    Private varIDFieldName As String
    ''' <summary>
    ''' The same value serves as the schema key in GetTableSchema and is appended to the query
    ''' filter and to the scalar query run when the form closes.
    ''' </summary>
    Private varLocalId As String = CallerVerifier.GetString2(-1144400359)
    Private varDateFieldName As String
    ''' <summary>
    ''' This holds an id value to focus after loading; it is compared against a fixed string first,
    ''' and only a different value triggers FocusRowByValue.
    ''' </summary>
    Private varLockKOD As String

    Private varTableFields As ProcessingState.ColumnLists = Nothing
    Private varQueryFilter As String
    Private varQueryOrderBy As String
    Private varQuerySortField As String
    Private varQuery As String
    ''' <summary>
    ''' ApplyColumnLayout receives this list, its Count then sizes the blank-string lists, and it is
    ''' handed to the save.
    ''' </summary>
    Private varTableColumns As List(Of String) = New List(Of String)

    Private varStringFormatIDs As List(Of String) = New List(Of String)
    Private varStringFormatNOPEs As List(Of String) = New List(Of String)

    ''' <summary>
    ''' This list is shared by delete, save, the closing check and reload, so every one of those
    ''' calls must see the same instance.
    ''' </summary>
    Private varModifiedRowNOPEs As List(Of String) = New List(Of String)

    Private varLookUpText As DevExpress.XtraEditors.LookUpEdit
    Private varLookUpCombo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' This is the row count taken right after the first load; FormClosed compares the current
    ''' count against it to tell whether rows were added.
    ''' </summary>
    Private varTotalRecord As Integer = 0

    ''' <summary>
    ''' It is set only when SaveModifiedGridRows reports success, and it gates the lookup refresh in
    ''' FormClosed.
    ''' </summary>
    Private varIsNewDataChecked As Boolean = False
    ''' <summary>
    ''' It is set when load denies access, so FormClosing returns at once instead of asking about
    ''' unsaved changes.
    ''' </summary>
    Private varIsFormClosed As Boolean = False


    ''' <summary>
    ''' InitializeComponent must run before the bar items are touched, because it creates them. An
    ''' empty caption keeps the designer's title.
    ''' </summary>
    Public Sub New(Optional idFieldName As String = "Id",
                   Optional caption As String = "",
                   Optional dateFieldName As String = "",
                   Optional lockValue As String = "-1",
                   Optional showFindPanel As Boolean = True,
                   Optional showAutoFilter As Boolean = True,
                   Optional extraOption As Boolean = True,
                   Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional lookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        '
        InitializeComponent()
        varIDFieldName = idFieldName
        '
        If caption.Length > 0 Then Text = caption
        varLookUpText = lookUpEdit
        varLookUpCombo = lookUpRepository
        '
        varLockKOD = lockValue
        varDateFieldName = dateFieldName
        '
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub frmSQLAddUpdate_FormClosed(sender As Object,
                                           e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)
        If varIsNewDataChecked Then
            '
            If Not varLookUpText Is Nothing Then
                GridHelper.RefreshLookUpValue(varLookUpText)
                ' For example, if the grid loaded 10 rows and holds 12 after a save, and the
                ' lookup's current value fails validation, EditValue is set to an integer read by
                ' a query built from the ID field name and varLocalId.
                If Not GridHelper.ValidateLookUpEdit(varLookUpText, String.Empty, False, False) And DataView.DataRowCount > varTotalRecord Then
                    varLookUpText.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & varIDFieldName & CallerVerifier.GetString2(-1144201438) & varLocalId)
                End If
            End If
            If Not varLookUpCombo Is Nothing Then
                GridHelper.InitLookUpRepository(varLookUpCombo)
            End If
            '
        End If
    End Sub

    Private Sub frmSQLAddUpdate_FormClosing(sender As Object,
                                            e As FormClosingEventArgs) Handles MyBase.FormClosing
        '
        Try
            ' When load has already refused access, no pending-changes question is asked.
            If varIsFormClosed Then Return
            '
            If GridHelper.HasPendingChangesOrDeletions(DataView, varModifiedRowNOPEs) Then
                '
                Dim myDialogResult As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No closes the form and drops the pending edits.
                If myDialogResult = DialogResult.Yes Then
                    ' CloseEditor commits the value still in the active cell editor, so the
                    ' pending-changes check and the save both see it.
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when the focused row fails ValidateRow. In
                    ' that case nothing is saved and the form stays open, as it does when the save
                    ' fails and leaves the changes pending.
                    If DataView.UpdateCurrentRow Then
                        save(False)
                        ' Passing False skips the reload because the form is closing; if changes
                        ' are still pending afterwards, the save did not take and the close is
                        ' cancelled.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, varModifiedRowNOPEs) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf myDialogResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub InitializeView()
        Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The hidden column is the one used as the sort field. ColumnAutoWidth is already true when
    ''' this runs, so 340 and 90 act as relative widths rather than fixed pixels.
    ''' </summary>
    Private Sub SetColumnWidths(view As GridView)
        Try
            '
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            DataView.Columns(CallerVerifier.GetString2(-1144030224)).Width = 340
            DataView.Columns(CallerVerifier.GetString2(-1144115265)).Width = 90
            '
        Catch
        End Try
    End Sub

    Private Sub frmSQLAddUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                varIsFormClosed = True
                ' Close does not leave this method, and loading carries on; the flag set above is
                ' what keeps FormClosing from prompting.
                Close()
            End If
            '
            FormLauncher.RestoreFormBounds(Me, 400, 520)
            '
            varTableFields = DataAccess2.GetTableSchema(varLocalId)
            ' Without a schema there is nothing to lay out, so the form reports the error and
            ' closes before any query is built.
            If varTableFields.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Return
            End If
            '
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144246832), varTableFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), varTableFields)
            '
            varQueryFilter = CallerVerifier.GetString2(-1144878043) & varLocalId
            varQueryOrderBy = String.Empty
            varQuerySortField = CallerVerifier.GetString2(-1144101327)

            ' varQueryOrderBy is empty here, and all three parts go through JoinNonEmpty.
            varQuery = DataAccess.JoinNonEmpty(varQueryFilter, varQueryOrderBy, varQuerySortField)

            LoadData()
            ' The count is taken after LoadData has bound the first result set, which makes it the
            ' baseline for the close-time comparison.
            varTotalRecord = DataView.DataRowCount
            '
            GridHelper.ApplyColumnLayout(DataView, varTableFields, varTableColumns)
            ' Both lists get one entry per entry in varTableColumns after ApplyColumnLayout has
            ' run with that list, so this order of calls matters.
            varStringFormatIDs = DataAccess.CreateBlankStrings(varTableColumns.Count)
            varStringFormatNOPEs = DataAccess.CreateBlankStrings(varTableColumns.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            '
            viewMasterDetailItem_Click(Nothing, Nothing)
            ShowAutoFilterRow_Click(Nothing, Nothing)
            InitializeView()
            SetColumnWidths(DataView)
            '
            DataGrid.ForceInitialize()
            '
            If varLockKOD <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(DataView, varLockKOD, varIDFieldName)
            End If
            '
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so it happens even after an error or an access refusal.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' A wait form shows while the query runs; Finally closes it even if filling fails.
            SplashScreenManager.ShowForm(Me,
                                         GetType(WaitForm),
                                         True,
                                         True,
                                         False)
            ' Rebinding replaces the grid's rows, so any tracked row entries from before the
            ' reload are dropped along with the edits.
            varModifiedRowNOPEs.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(varQuery, CallerVerifier.GetString2(-1144099859))
            '
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub refreshDataToolStripMenuItem_Click(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub deleteItem_Click(sender As Object,
                                 e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            '
            Dim myDialogResult As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes proceeds; No and Cancel both leave the rows untouched.
            If myDialogResult <> DialogResult.Yes Then Return
            '
            GridHelper.CollectAndDeleteSelectedRows(DataView, varModifiedRowNOPEs, varIDFieldName)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_Click(sender As Object,
                                e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' Both the preview button and the print button open the print preview.
        DataView.ShowPrintPreview()
    End Sub

    Private Sub viewMasterDetailItem_Click(sender As Object,
                                           e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is both allowed and kept visible while checked, so it cannot be dismissed
        ' from inside the grid.
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub ShowAutoFilterRow_Click(sender As Object,
                                        e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' The auto-filter row follows the bar item's checked state.
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub


    Private Sub addFeedbackItem_Click(sender As Object,
                                      e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the open cell edit, and UpdateCurrentRow raises ValidateRow; a row
        ' with either required column empty stops the save.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            save(True)
        End If
    End Sub

    Private Sub save(imsa As Boolean)
        Try
            ' SaveItem stays disabled for the whole save so it cannot start again mid-save, and
            ' Finally turns it back on even after an exception.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me,
                         DataView,
                         varLocalId,
                         varQueryFilter,
                         varIDFieldName,
                         varTableFields,
                         varTableColumns,
                         varStringFormatIDs,
                         varModifiedRowNOPEs,
                         Nothing,
                         Nothing,
                         False) Then
                varIsNewDataChecked = True
                ' Only the toolbar path passes True; reloading fetches the saved rows fresh and
                ' clears varModifiedRowNOPEs.
                If imsa Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub gridView1_CellValueChanged(sender As Object,
                                           e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub


    Private Sub gridView1_InvalidRowException(sender As Object,
                                              e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error message for an invalid row, so the user is not
        ' shown a second dialog on top of the validation result.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gridView1_ValidateRow(sender As Object,
                                      e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both calls pass the same event args, so either empty column marks the row invalid.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)
            '
        Catch
        End Try
    End Sub

    Private Sub gridControl1_KeyDown(sender As Object,
                                     e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key uses the same confirmation and deletion call as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            '
            Dim myDialogResult As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If myDialogResult <> DialogResult.Yes Then Return
            '
            GridHelper.CollectAndDeleteSelectedRows(DataView, varModifiedRowNOPEs, varIDFieldName)
        End If
    End Sub

    Private Sub saveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The context menu goes through the toolbar handler, so it gets the same editor commit and
        ' row validation before saving.
        addFeedbackItem_Click(Nothing, Nothing)
    End Sub

    Private Sub deleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        deleteItem_Click(Nothing, Nothing)
    End Sub

    Private Sub InsertItem_Click(sender As Object,
                                 e As EventArgs) Handles AddRowMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub selectAllItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub clearSelectionItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub itemInsertRow_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            '
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                '
                Dim myRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                ' A column whose Tag is a boxed Integer caps the text length at its absolute
                ' value; for example, a Tag of -50 gives a MaxLength of 50. Other columns keep
                ' their default limit.
                myRepository.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
                '
            End If
            '
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub gridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves through the validated toolbar path, and F7 deletes through the
    ''' confirming toolbar path.
    ''' </summary>
    Private Sub frmSQLAddUpdate_KeyDown(sender As Object,
                                        e As KeyEventArgs) Handles MyBase.KeyDown

        '
        If e.KeyCode = Keys.F5 Then
            itemInsertRow_Click(Nothing, Nothing)

        End If
        If e.KeyCode = Keys.F6 Then
            addFeedbackItem_Click(Nothing, Nothing)

        End If
        If e.KeyCode = Keys.F7 Then
            deleteItem_Click(Nothing, Nothing)

        End If
        '
    End Sub
End Class
