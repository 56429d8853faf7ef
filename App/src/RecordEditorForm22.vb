' An editable grid over one database table, where the user adds, edits, deletes and saves rows and
' is asked about unsaved work on close. The Load handler checks permission, reads the table schema
' and builds SqlQuery once, then LoadData fills the grid and column layout is applied. Saving goes
' through GridHelper.SaveModifiedGridRows, and the same DeleteRowIfValidating list is shared with
' the delete, reload and close checks. After a successful save RowModified is set, so FormClosed
' refreshes whichever parent lookup controls were handed to the constructor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public Class RecordEditorForm22
    ''' <summary>
    ''' Passed with DefaultValue to focus a row after load, to the delete and save helpers, and into
    ''' the scalar query run on close.
    ''' </summary>
    Dim TableName As String
    Dim Parameter As String
    Dim ParentLookUpEdit As LookUpEdit
    Dim DefaultValue As String
    Dim SettingCode As String = ""

    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema; a Nothing Fields list stops the load before
    ''' any query is built.
    ''' </summary>
    Dim EditRow As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Dim MyParameters As List(Of String) = New List(Of String)

    Dim SqlTable As String
    Dim SqlQuery As String
    Dim SqlTableParameter As String
    Dim SqlTablParameterValue As String
    Dim SqlField As String
    Dim SqlFilter As String

    ''' <summary>
    ''' FtDefaultValue and FtNamaParameter are resized to MyParameters.Count only after
    ''' ApplyColumnLayout has filled MyParameters.
    ''' </summary>
    Dim FtDefaultValue As List(Of String) = New List(Of String)
    Dim FtNamaParameter As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Rows picked for deletion; LoadData clears it, so a refresh drops deletions that were not yet
    ''' saved.
    ''' </summary>
    Dim DeleteRowIfValidating As List(Of String) = New List(Of String)
    Dim FtLabel As List(Of String) = New List(Of String)
    Dim FtLength As List(Of String) = New List(Of String)

    Dim RepositoryLookUpComboBox As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count captured right after the first load; on close a larger grid count means rows were
    ''' added during this session.
    ''' </summary>
    Dim DefaultValueSource As Integer = 0

    ''' <summary>
    ''' Set only when the save helper returns True; FormClosed refreshes the parent lookups only
    ''' when it is set.
    ''' </summary>
    Dim RowModified As Boolean = False
    Dim EditedParameters As List(Of String) = New List(Of String)

    Dim RepositoryMemo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Dim RepositorySearchLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Set when permission is denied so FormClosing closes without the unsaved-changes prompt.
    ''' </summary>
    Dim CloseRequested As Boolean = False

    ''' <summary>
    ''' Only stores arguments and sets toolbar visibility; nothing is loaded until the Load event.
    ''' id shows or hides the find panel button and Add_Export the auto-filter button.
    ''' </summary>
    Public Sub New(Optional TableName As String = "Id",
                   Optional Title As String = "",
                   Optional Parameter As String = "",
                   Optional DefaultValue As String = "-1",
                   Optional id As Boolean = True,
                   Optional Add_Export As Boolean = True,
                   Optional StatusBar As Boolean = True,
                   Optional ParentLookUp As LookUpEdit = Nothing,
                   Optional RepositoryLookupCombo As RepositoryItemLookUpEdit = Nothing,
                   Optional RepositoryLookupEdit As RepositoryItemSearchLookUpEdit = Nothing)
        InitializeComponent()
        Me.TableName = TableName
        ' An empty Title keeps the caption set in the designer.
        If Title.Length > 0 Then Me.Text = Title
        Me.ParentLookUpEdit = ParentLookUp
        Me.RepositoryLookUpComboBox = RepositoryLookupCombo
        Me.RepositorySearchLookUpEdit = RepositoryLookupEdit
        Me.DefaultValue = DefaultValue
        Me.Parameter = Parameter
        If id Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If Add_Export Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub SetupFormulir(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' On denial the splash is closed, an error naming feature 66 is shown, and the form is
            ' closed with CloseRequested set.
            If Not MainMenuHelper.IsFeatureAllowed(66, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("") & CStr(66) & "" & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                CloseRequested = True
                Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 400, 450)

            EditRow = DataAccess2.GetTableSchema(SettingCode)

            ' Fields is Nothing when the schema could not be read; the user is told and the form
            ' closes.
            If (EditRow.Fields Is Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("", "", EditRow)
            GridHelper.SetColumnLayoutValue("", "", EditRow)

            SqlTable = "" & SettingCode
            SqlFilter = String.Empty
            SqlField = ""
            ' Built once here and reused by every LoadData call, including refreshes.
            SqlQuery = DataAccess.JoinNonEmpty(SqlTable, SqlFilter, SqlField)

            LoadData()
            ' Must follow LoadData so it holds the loaded count, e.g. 5 rows here and 6 at close
            ' after a saved insert lets FormClosed pick the new value.
            DefaultValueSource = DataView.DataRowCount

            ' Fills MyParameters, so the two lists below depend on this running first.
            GridHelper.ApplyColumnLayout(DataView, EditRow, MyParameters)
            FtDefaultValue = DataAccess.CreateBlankStrings(MyParameters.Count)
            FtNamaParameter = DataAccess.CreateBlankStrings(MyParameters.Count)

            DataView.OptionsView.ColumnAutoWidth = True
            ' Both handlers ignore their arguments, so calling them here applies the buttons'
            ' initial checked state to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupColumns(DataView)

            ' Forces the grid to create its rows so the focus below can find the target row; with
            ' the constructor default of -1 a focus is still attempted.
            DataGrid.ForceInitialize()
            If DefaultValue <> "" Then GridHelper.FocusRowByValue(DataView, DefaultValue, TableName)

        Catch ex As Exception
            ' Load errors appear as a ten-second alert, and Finally still translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub SetupColumns(View As GridView)
        Try
            DataView.Columns("").Visible = False
            DataView.Columns("").Width = 150
            DataView.Columns("").Width = 60

            ' The editor is registered in the grid's repository before being assigned as a column
            ' editor.
            RepositoryMemo = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGrid.RepositoryItems.Add(RepositoryMemo)

            DataView.Columns("").ColumnEdit = RepositoryMemo

            GridHelper.FormatNumericColumnDecimals(DataView, "", 2)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bounds are saved every time. Refreshes only follow a successful save: the parent lookup is
    ''' reloaded, and if its value no longer validates while rows were added, it takes the result of
    ''' the scalar query; repository editors are re-initialised.
    ''' </summary>
    Private Sub RecordEditorForm22_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If RowModified Then
            If ParentLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(ParentLookUpEdit)
                If Not GridHelper.ValidateLookUpEdit(ParentLookUpEdit, String.Empty, False, False) And DataView.DataRowCount > DefaultValueSource Then ParentLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("" & TableName & "" & SettingCode)
            End If
            If RepositoryLookUpComboBox IsNot Nothing Then GridHelper.InitLookUpRepository(RepositoryLookUpComboBox)
            If RepositorySearchLookUpEdit IsNot Nothing Then GridHelper.InitSearchLookUpRepository(RepositorySearchLookUpEdit)
        End If
    End Sub

    Private Sub RecordEditorForm22_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close triggered by the permission check skips the prompt.
            If CloseRequested Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataView, DeleteRowIfValidating) Then
                Dim Answer As System.Windows.Forms.DialogResult = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Answer = System.Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when row validation fails. In that case
                    ' nothing is saved and the close is cancelled. Reload is False because
                    ' the form is closing anyway.
                    If DataView.UpdateCurrentRow() Then
                        ' Reload is False because the form is closing; if changes are still
                        ' pending afterwards the save did not take, and the close is cancelled.
                        Save_Click(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, DeleteRowIfValidating) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf Answer = System.Windows.Forms.DialogResult.Cancel Then
                    ' Cancel keeps the form open. No closes it and drops the pending edits
                    ' and queued deletions.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form, clears queued deletions and replaces the grid's data source; errors are
    ''' swallowed and the wait form is always closed in Finally.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DeleteRowIfValidating.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(SqlQuery, "")

        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the focused row handle across the reload; handles are positional, so handle 3
    ''' refocuses the fourth row even if the data changed.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim IdValue As Integer
            IdValue = DataView.FocusedRowHandle
            LoadData()
            DataView.FocusedRowHandle = IdValue
            DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on Yes; the selected rows go through the helper with the same deletion list that
    ''' save and the close check read.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, DeleteRowIfValidating, TableName)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Both AllowFindPanel and AlwaysVisible are switched so the panel stays shown or hidden rather
    ''' than appearing on demand.
    ''' </summary>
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

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

#Region "Save"
    ''' <summary>
    ''' The save button is disabled for the duration and re-enabled in Finally, even if the helper
    ''' throws. Reload is True from the toolbar and False from the close path.
    ''' </summary>
    Private Sub Save_Click(Reload As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataView, SettingCode, SqlTable, TableName, EditRow, MyParameters, FtDefaultValue, DeleteRowIfValidating, Nothing, Nothing, False) Then
                RowModified = True
                If Reload Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception

        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#Region "Valid"

#Region "Rowvalidating"
    ''' <summary>
    ''' NoAction suppresses the grid's built-in error dialog when ValidateRow rejects a row; the row
    ''' stays unsaved and focused.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Runs when UpdateCurrentRow is called or focus leaves an edited row; both checked columns
    ''' must not be empty.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(View, "", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "", e, True)
        Catch ex As Exception

        End Try
    End Sub

#End Region


#End Region


    ''' <summary>
    ''' Same confirm-then-delete flow as DeleteItem, triggered by the Delete key on the grid.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, DeleteRowIfValidating, TableName)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    ''' <summary>
    ''' An Integer column Tag becomes the text editor's maximum length; Math.Abs lets a negative tag
    ''' work, e.g. Tag -50 gives MaxLength 50.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                CType(DataView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each new row gets 0.0 in one column before the user types.
    ''' </summary>
    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(""), 0.0)
    End Sub

#Region "Master"

    ''' <summary>
    ''' CloseEditor commits the in-place edit first; UpdateCurrentRow then runs ValidateRow, and
    ''' save with reload proceeds only if the row passes.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then Save_Click(True)
    End Sub

#End Region

    ''' <summary>
    ''' F6 saves and F7 deletes, through the same handlers as the toolbar buttons.
    ''' </summary>
    Private Sub RecordEditorForm22_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
