' Loads one database table into a DevExpress grid, lets the user add, edit and delete rows, and
' writes the changes back through GridHelper.SaveModifiedGridRows. Load checks permission, reads
' the table schema, builds SelectSql and calls LoadData, then lays out the columns from the
' schema. ColumnFields, TableNames and DeletedKeys carry state from loading through to saving.
' Deleted rows are only collected in DeletedKeys until a save, and LoadData clears that list on
' every reload. On close, unsaved edits or deletions bring up a Yes/No/Cancel prompt, and any
' lookup passed to the constructor is refreshed so it sees the edited data.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class GridEditorForm7
    Private ParentLookUp As LookUpEdit
    ''' <summary>
    ''' Table that this form reads and writes; it is also used to build TablesSql and is passed to
    ''' the save helper.
    ''' </summary>
    Private TableName As String = CallerVerifier.GetString2(-1144608804)
    ''' <summary>
    ''' Filled in Load, and the form closes if its Fields is Nothing, so the code after that check
    ''' can rely on it.
    ''' </summary>
    Private ColumnSchema As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout after the first load; TableNames and PictureFields are then
    ''' sized to its count, so it must be filled before they are created.
    ''' </summary>
    Private ColumnFields As List(Of String) = New List(Of String)
    Private CallForm As String
    Private IdField As String
    Private ColorizeExpression As String
    Private FocusId As String
    Private TablesSql As String
    Private SelectSql As String
    Private IdWhere As String
    Private TextWhere As String
    Private TableNames As List(Of String) = New List(Of String)
    Private PictureFields As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet saved; LoadData clears it, so a refresh drops
    ''' any pending deletions.
    ''' </summary>
    Private DeletedKeys As List(Of String) = New List(Of String)
    Private ExtraFields As List(Of String) = New List(Of String)
    Private ExtraTables As List(Of String) = New List(Of String)
    Private ParentRepositoryLookUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails, so that FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private _lockMe As Boolean = False

    ''' <summary>
    ''' In Load, focusValue is compared against a fixed string, and any other value focuses the row
    ''' whose IdField matches it; lookUp and repositoryLookUp are refreshed when the form closes.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional extraOption As Boolean = True, Optional lookUp As LookUpEdit = Nothing, Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        IdField = keyField
        If title.Length > 0 Then Text = title
        ParentLookUp = lookUp
        ParentRepositoryLookUp = repositoryLookUp
        FocusId = focusValue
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

    ''' <summary>
    ''' Saves the window bounds and refreshes the caller's lookup after the form closes, so new or
    ''' edited rows appear in it; errors are swallowed so closing always finishes.
    ''' </summary>
    Private Sub GridEditorForm7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If ParentLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(ParentLookUp)
            If ParentRepositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(ParentRepositoryLookUp)
        Catch
        End Try
    End Sub
    Private Sub GridEditorForm7_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _lockMe Then Return
            ' Yes saves without reloading, and closing is cancelled if the current row fails
            ' validation or changes are still pending after the save; No closes and discards the
            ' changes; Cancel keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                    If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Hides one column and sets widths and bold headers on the two columns that ValidateRow
    ''' requires to be filled; if a column is missing, the exception skips the remaining steps.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataView.Columns(CallerVerifier.GetString2(-1144893728)).Width = 180
            DataView.Columns(CallerVerifier.GetString2(-1144852950)).Width = 90
            GridHelper.MakeColumnHeaderBold(DataView, CallerVerifier.GetString2(-1144893728))
            GridHelper.MakeColumnHeaderBold(DataView, CallerVerifier.GetString2(-1144852950))
        Catch
        End Try
    End Sub
    Private Sub GridEditorForm7_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 238 is checked first; when it is denied, the splash is closed, the number is
            ' shown in the error text, and _lockMe is set before Close so the closing prompt is
            ' bypassed.
            If Not MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 238 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _lockMe = True
                Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 490, 400)
            ColumnSchema = DataAccess2.GetTableSchema(TableName)
            If ColumnSchema.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Return
            End If
            ' Layout values for the two required columns are written into the schema before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144893728), CallerVerifier.GetString2(-1144852934), ColumnSchema)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144852950), CallerVerifier.GetString2(-1144239601), ColumnSchema)
            TablesSql = CallerVerifier.GetString2(-1144852975) & TableName

            ' Both filter parts are set blank before being joined into SelectSql, which LoadData
            ' reuses on every refresh.
            IdWhere = ""
            TextWhere = ""
            SelectSql = DataAccess.JoinNonEmpty(TablesSql, IdWhere, TextWhere)
            LoadData()
            GridHelper.ApplyColumnLayout(DataView, ColumnSchema, ColumnFields)
            TableNames = DataAccess.CreateBlankStrings(ColumnFields.Count)
            PictureFields = DataAccess.CreateBlankStrings(ColumnFields.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly applies the bar items' initial checked state to
            ' the view, because their events fire only when the state changes.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(DataView)
            ' Forces the grid to build its rows now, so FocusRowByValue can find the target row
            ' before the form is shown.
            Grid.ForceInitialize()
            If FocusId <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataView, FocusId, IdField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, so it does not stay open when the query throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DeletedKeys.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(SelectSql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub
    Private Sub DeleteRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            ' DeletedKeys is passed here and again later to SaveModifiedGridRows, which is the
            ' point where the collected deletions are written.
            GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, IdField)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the cell being edited, and UpdateCurrentRow runs ValidateRow; when the
    ''' row is invalid, no save happens.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub
    ''' <summary>
    ''' reload is False when called from FormClosing because the form is about to close; the Save
    ''' button is disabled during the write and re-enabled in Finally, even on failure.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, TableName, TablesSql, IdField, ColumnSchema,
                                     ColumnFields, TableNames, DeletedKeys, Nothing,
                                     Nothing, False) Then

                If reload Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog and keeps the focus on the invalid
        ' row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            ' Both required columns are checked and the helper reports failure through e; that
            ' failure is what makes UpdateCurrentRow return False in the save paths.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144893728), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144852950), e, True)
        Catch
        End Try
    End Sub
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        ' The Delete key follows the same path as DeleteRowsItem, including the confirmation, and
        ' only an explicit Yes goes on.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, IdField)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' An Integer Tag on a column is read as a length limit; its absolute value is used, so
            ' a Tag of -50 gives a MaxLength of 50.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                DirectCast(DataView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            ' New rows start with 0 in the second required column, so ValidateRow's non-empty
            ' check passes unless the user clears that cell.
            DataView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144852950), 0)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes by reusing the toolbar handlers, which do not read the
    ''' Nothing arguments.
    ''' </summary>
    Private Sub GridEditorForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
