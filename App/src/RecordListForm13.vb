' Shows the rows of one database table in an editable DevExpress grid and writes additions, edits
' and deletions back in one batch. Load checks a feature permission, reads the table schema,
' builds the query text, fills the grid through LoadRecords and then sizes the default lists from
' the column names found. Deleting only removes rows from the view and records their keys in
' DeletedKeys until a save. LoadRecords clears that list, so a reload drops unsaved deletions.
' Closing with unsaved work prompts the user, and a parent lookup passed to the constructor is
' refreshed afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm13
    ''' <summary>
    ''' Key column used when the caller passes no keyField.
    ''' </summary>
    Private Const DefaultKeyField As String = "Id"

    ''' <summary>
    ''' Used both to read the schema in Load and as the target table in SaveChanges.
    ''' </summary>
    Private TableName As String = "bh"

    ''' <summary>
    ''' Stays Nothing until Load; a schema whose Fields is Nothing makes Load show an error and
    ''' close the form.
    ''' </summary>
    Private ColumnLayout As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Filled by ApplyColumnLayout. Its Count sizes InsertDefaults and UpdateDefaults, so those
    ''' lists must be built after the layout is applied.
    ''' </summary>
    Private ColumnNames As New List(Of String)

    ''' <summary>
    ''' Passed to the save helper as well, not only used to build QueryText.
    ''' </summary>
    Private SelectText As String

    Private OrderText As String

    Private WhereText As String

    ''' <summary>
    ''' Built once in Load; LoadRecords and every reload reuse it unchanged.
    ''' </summary>
    Private QueryText As String

    Private KeyFieldName As String

    Private SpareText1 As String

    ''' <summary>
    ''' Load focuses the row whose key equals this value, unless it matches a fixed string that Load
    ''' compares it against.
    ''' </summary>
    Private InitialKeyValue As String

    Private SpareText2 As String

    Private InsertDefaults As New List(Of String)

    Private UpdateDefaults As New List(Of String)

    Private ExtraList1 As New List(Of String)

    ''' <summary>
    ''' Keys of rows removed from the grid but not yet deleted in the database. Both the close
    ''' prompt check and SaveChanges read it.
    ''' </summary>
    Private DeletedKeys As New List(Of String)

    Private ExtraList2 As New List(Of String)

    Private ParentLookUp As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Shared with the RecordGridForm8 opened by EditItem, so both forms use the same lookup data.
    ''' </summary>
    Private LookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set only when Load closes the form for a missing permission, so FormClosing returns without
    ''' checking for changes.
    ''' </summary>
    Private SkipClosePrompt As Boolean = False

    ''' <summary>
    ''' The title replaces Text only when non-empty. showFindPanel and showAutoFilter only decide
    ''' whether the toggle items appear; their checked state is applied in Load.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = DefaultKeyField, Optional ByVal title As String = "", Optional ByVal initialKey As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal enableEditing As Boolean = True, Optional ByVal parentLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()

        KeyFieldName = keyField

        If title.Length > 0 Then Text = title

        ParentLookUp = parentLookUpEdit

        InitialKeyValue = initialKey

        If showFindPanel = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        If showAutoFilter = True Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Saves the window bounds that RestoreFormBounds reads back in Load, then refreshes the
    ''' caller's lookup so it sees rows added or changed here.
    ''' </summary>
    Private Sub RecordListForm13_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If ParentLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(ParentLookUp)

    End Sub

    ''' <summary>
    ''' Any exception here is swallowed and the form closes.
    ''' </summary>
    Private Sub RecordListForm13_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            If SkipClosePrompt = True Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(RecordView, DeletedKeys) = True Then

                ' Button2, the default, is No, so pressing Enter discards the changes.
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then

                    ' Commits the value still held by the in-place editor, so the edit being typed
                    ' is included in validation and in the save.
                    RecordView.CloseEditor()

                    ' UpdateCurrentRow runs ValidateRow on the focused row. If it fails, nothing
                    ' is saved and the window stays open.
                    If RecordView.UpdateCurrentRow = True Then

                        ' No reload, since the form is about to close.
                        SaveChanges(False)

                    Else

                        e.Cancel = True

                    End If

                ElseIf answer = DialogResult.Cancel Then

                    ' Cancel keeps the window open. No closes it and discards the changes.
                    e.Cancel = True

                End If

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Binds the lookup repository to its data, registers it with the grid and then assigns it to a
    ''' column. It runs after ApplyColumnLayout so the named columns exist. A failure at any step
    ''' silently skips the remaining steps.
    ''' </summary>
    Private Sub SetupLookUpColumn(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            ' The composed source text is stored in Tag, and the next line reads it back as the
            ' source to bind from.
            LookUpRepository.Tag = CallerVerifier.GetString2(-1144219329) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221636), String.Empty, False) & CallerVerifier.GetString2(-1144254220)

            GridHelper.BindRepositoryLookUpFromFile(LookUpRepository, CStr(LookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 14)

            ' The repository must be in the grid's collection before a column uses it as its
            ' editor.
            RecordGrid.RepositoryItems.Add(LookUpRepository)

            RecordView.Columns.Item(CallerVerifier.GetString2(-1144218976)).ColumnEdit = LookUpRepository

            RecordView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False

            RecordView.Columns.Item(CallerVerifier.GetString2(-1144204538)).Width = 120

            RecordView.Columns.Item(CallerVerifier.GetString2(-1144218976)).Width = 70

        Catch
        End Try
    End Sub

    Private Sub RecordListForm13_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try

            If Not (MainMenuHelper.IsFeatureAllowed(82, CallerVerifier.GetString2(-1144247508))) Then SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(82) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : SkipClosePrompt = True : Close()

            FormLauncher.RestoreFormBounds(Me, 620, 600)

            ColumnLayout = DataAccess2.GetTableSchema(TableName)

            ' Without a schema nothing can be laid out or saved, so the form closes here.
            If ColumnLayout.Fields Is Nothing Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Close() : Exit Sub

            ' Both layout values are set on ColumnLayout before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144204538), CallerVerifier.GetString2(-1144246832), ColumnLayout)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144218997), ColumnLayout)

            SelectText = CallerVerifier.GetString2(-1144219036)

            WhereText = String.Empty

            OrderText = CallerVerifier.GetString2(-1144101327)

            QueryText = DataAccess.JoinNonEmpty(SelectText, WhereText, OrderText)

            ' The grid's columns come from this data source, so loading has to happen before the
            ' layout and the lookup column setup.
            LoadRecords()

            GridHelper.ApplyColumnLayout(RecordView, ColumnLayout, ColumnNames)

            InsertDefaults = DataAccess.CreateBlankStrings(ColumnNames.Count)

            UpdateDefaults = DataAccess.CreateBlankStrings(ColumnNames.Count)

            RecordView.OptionsView.ColumnAutoWidth = True

            ' Both handlers ignore their arguments, so passing Nothing applies the current checked
            ' states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupLookUpColumn(RecordView)

            ' Forces the grid to build its rows now, so FocusRowByValue can find the initial key.
            RecordGrid.ForceInitialize()

            If Not InitialKeyValue = CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordView, InitialKeyValue, KeyFieldName)

        Catch ex As Exception

            ' Errors stay on screen for 10000 ms, that is ten seconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs even after a failure, so the form is always translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Clears DeletedKeys before refilling, because the refreshed rows come straight from the
    ''' database. On failure the previous data source stays, and the wait form is always closed.
    ''' </summary>
    Private Sub LoadRecords()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            DeletedKeys.Clear()

            RecordGrid.DataSource = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally

            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick

        LoadRecords()

    End Sub

    ''' <summary>
    ''' Only Yes removes rows. The database is not touched until the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(RecordView, DeletedKeys, KeyFieldName)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Print and print preview both open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick

        RecordView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are set together: on, the panel cannot be hidden by the
    ''' user; off, it cannot be opened.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then

            RecordView.OptionsFind.AllowFindPanel = True

            RecordView.OptionsFind.AlwaysVisible = True

            RecordView.ShowFindPanel()

        Else
            RecordView.OptionsFind.AllowFindPanel = False

            RecordView.OptionsFind.AlwaysVisible = False

            RecordView.HideFindPanel()

        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    ''' <summary>
    ''' If the focused row fails ValidateRow, UpdateCurrentRow returns False and nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordView.CloseEditor()
        If RecordView.UpdateCurrentRow = True Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' Save is disabled during the save so it cannot start twice, and the Finally block always
    ''' re-enables it. The reload and the capacity warning happen only when the helper reports
    ''' success.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try

            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordView, TableName, SelectText, KeyFieldName, ColumnLayout, ColumnNames, InsertDefaults, DeletedKeys, Nothing, Nothing, False) = True Then
                ExportHelper.ShowCapacityWarning()
                If reload = True Then LoadRecords()

            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    Private Sub RecordView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles RecordView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error dialog. The invalid row stays focused until it
    ''' is corrected or cancelled.
    ''' </summary>
    Private Sub RecordView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Both checked columns must be non-empty. The helper marks the failure on e, which blocks the
    ''' row from being committed.
    ''' </summary>
    Private Sub RecordView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144204538), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144218976), e, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirmation and deletion path as DeleteItem.
    ''' </summary>
    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(RecordView, DeletedKeys, KeyFieldName)

            End If

        End If

    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click

        RecordView.AddNewRow()

    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click

        RecordView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click

        RecordView.ClearSelection()

    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick

        RecordView.AddNewRow()

    End Sub

    ''' <summary>
    ''' A new row gets False in this column, which is also one of the two ValidateRow checks as
    ''' non-empty. A freshly added row therefore fails validation only on the other column.
    ''' </summary>
    Private Sub RecordView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles RecordView.InitNewRow
        Try

            RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns.Item(CallerVerifier.GetString2(-1144218976)), False)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as the bar item.
    ''' </summary>
    Private Sub RecordListForm13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' An Integer in the focused column's Tag is used as the editor's maximum length. Math.Abs
    ''' makes a negative tag work too: a Tag of -50 allows 50 characters.
    ''' </summary>
    Private Sub RecordView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles RecordView.ShownEditor
        Try
            If TypeOf RecordView.FocusedColumn.Tag Is Integer Then
                If TypeOf RecordView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    With CType(RecordView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                        .MaxLength = Math.Abs(RecordView.FocusedColumn.Tag)

                    End With

                End If
            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' If an owned form matching the given string is already open, it is activated and nothing new
    ''' opens. Otherwise the focused row's value becomes the record id; an empty or non-numeric cell
    ''' gives -1.
    ''' </summary>
    Private Sub EditItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditItem.ItemClick
        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221636)) = True Then Exit Sub

            Dim recordId As Integer = DataAccess2.ToIntOrDefault(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns.Item(CallerVerifier.GetString2(-1144218976))), -1)

            Dim fieldForm As New RecordGridForm8(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144219077)), CStr(recordId), True, True, True, Nothing, LookUpRepository)

            ' Registering the form as owned is what lets ActivateOwnedForm find it on the next
            ' click.
            AddOwnedForm(fieldForm) : fieldForm.Show()

        Catch
        End Try
    End Sub

    Private Sub EditMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditMenuItem.Click

        EditItem_ItemClick(Nothing, Nothing)

    End Sub

End Class
