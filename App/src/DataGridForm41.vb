' Shows one database table in an editable DevExpress grid, where rows can be added, saved, deleted
' and printed, and the current code can be opened in a related form. Load first checks a feature
' permission, then reads the table schema, builds the select query, fills the grid and applies the
' column layout, lookup editor and widths, in that order. Edits and deletions are tracked through
' the shared Bookmarks list, which the delete, save and pending-change helpers all receive. On
' closing, unsaved work triggers a Yes/No/Cancel prompt, and the caller's lookup is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm41
    ''' <summary>
    ''' Lookup supplied by the caller; it is refreshed on FormClosed so it can show rows changed
    ''' here.
    ''' </summary>
    Private StatusCodeMap As LookUpEdit
    ''' <summary>
    ''' Table key passed to the schema read, the query builder and the save helper.
    ''' </summary>
    Private GridKodikos As String = CallerVerifier.GetString2(-1144858434)
    ''' <summary>
    ''' Table schema from Load; if its Fields is Nothing the form closes before any grid setup.
    ''' </summary>
    Private AcrSettings As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes _DbTypes and _gridTypes.
    ''' </summary>
    Private _visibleColumns As New List(Of String)
    Private TitleM As String
    Private _uniqueField As String
    Private _layoutKey As String = CallerVerifier.GetString2(-1143398282)
    Private TitleMD As String
    ''' <summary>
    ''' Used as-is when non-empty; otherwise Load builds it from the schema fields.
    ''' </summary>
    Dim _selectSql As String = CallerVerifier.GetString2(-1143397883)

    Dim _DbTypes As New List(Of String)

    Dim _gridTypes As New List(Of String)

    ''' <summary>
    ''' Shared row-tracking list; it is cleared on each reload and handed to the delete, save and
    ''' pending-change helpers.
    ''' </summary>
    Dim Bookmarks As New List(Of String)

    Dim lueCode01 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()

    ''' <summary>
    ''' Set when Load rejects the permission check, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private bClosing As Boolean = False

    ''' <summary>
    ''' AIfilterName becomes the key column used for deletes, saves and the initial row focus, and
    ''' apcd is the key value to focus after loading.
    ''' </summary>
    Public Sub New(Optional AIfilterName As String = "Id", Optional AIfilterValue As String = "", Optional apcd As String = "-1", Optional AIAnaNea As Boolean = True, Optional AISettings As Boolean = True, Optional aIEntoles As Boolean = True, Optional lue As DevExpress.XtraEditors.LookUpEdit = Nothing)

        Me.InitializeComponent()
        _uniqueField = AIfilterName
        StatusCodeMap = lue
        TitleMD = apcd

        ' The two flags only set whether the toolbar toggles are visible; the grid options follow
        ' each toggle's Checked state in Load.
        If AIAnaNea Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If AISettings Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub DataGridForm41_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved here and restored in Load with a default size of 780 by 500.
        FormLauncher.SaveFormBounds(Me)
        If Not StatusCodeMap Is Nothing Then GridHelper.RefreshLookUpValue(StatusCodeMap)
    End Sub

    Private Sub DataGridForm41_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Set only on a failed permission check, so no save prompt is shown for a form that
            ' never loaded data.
            If bClosing Then Exit Sub

            If (GridHelper.HasPendingChangesOrDeletions(Me.mainGridView, Bookmarks)) Then
                ' Yes saves before closing, No closes and discards the edits, and Cancel keeps the
                ' form open. Button2 makes No the default.
                Dim dialogResult As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dialogResult = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor commits the value still in the active cell, so UpdateCurrentRow
                    ' validates and posts it.
                    Me.mainGridView.CloseEditor()
                    ' If the current row fails ValidateRow, nothing is saved and the close is
                    ' cancelled.
                    If Me.mainGridView.UpdateCurrentRow() Then
                        FormSearc(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf dialogResult = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch

        End Try

    End Sub

    Private Sub CodeRepositoryItems()
        Try
            ' The Tag string is the lookup source passed to the binder; it is kept on the item so
            ' the same text can be read back.
            Me.lueCode01.Tag = CallerVerifier.GetString2(-1143397612) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398277), String.Empty, False) & CallerVerifier.GetString2(-1143397243)
            GridHelper.BindRepositoryLookUpFromFile(Me.lueCode01, CStr(Me.lueCode01.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397306), String.Empty, False, 14)
            Me.dataGrid.RepositoryItems.Add(Me.lueCode01)
            ' Failures are swallowed, so on error this column keeps its default editor.
            Me.mainGridView.Columns.Item(CallerVerifier.GetString2(-1143397313)).ColumnEdit = Me.lueCode01
        Catch
        End Try
    End Sub

    Private Sub FormAlterosSistimatos(ByVal gridView As GridView)
        Try
            ' Column widths are stored and restored under _layoutKey.
            GridHelper.ApplyColumnWidths(Me.dataGrid, Me.mainGridView, Me, _layoutKey, False, False)
        Catch
        End Try
    End Sub

    Private Sub DataGridForm41_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' When feature 86 is not allowed, the splash is closed before the error box so the box
            ' is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(86, CallerVerifier.GetString2(-1144247508)) Then

                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(86) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                bClosing = True

                Me.Close()

            End If

            FormLauncher.RestoreFormBounds(Me, 780, 500)


            ' Schema must be read before the query is built and the layout is applied, since both
            ' use its Fields.
            AcrSettings = DataAccess2.GetTableSchema(GridKodikos)

            If AcrSettings.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Per-column layout values are written into AcrSettings before ApplyColumnLayout reads
            ' them.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143397368), CallerVerifier.GetString2(-1143397349), AcrSettings)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143397313), CallerVerifier.GetString2(-1143397796), AcrSettings)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143382262), CallerVerifier.GetString2(-1143382243), AcrSettings)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143398230), CallerVerifier.GetString2(-1143398210), AcrSettings)

            ' The query is built from the schema only when _selectSql is empty.
            If _selectSql.Length = 0 Then _selectSql = SqlClauseBuilder.BuildArrayValueList(GridKodikos, AcrSettings.Fields, True)

            ' Data is loaded before the layout because the grid's columns come from the
            ' DataSource; Columns.Item(0) and the named column in CodeRepositoryItems would fail
            ' without them.
            AtlWriting()

            GridHelper.ApplyColumnLayout(Me.mainGridView, AcrSettings, _visibleColumns)

            ' The first column stays hidden.
            Me.mainGridView.Columns.Item(0).Visible = False

            _DbTypes = DataAccess.CreateBlankStrings(_visibleColumns.Count)

            _gridTypes = DataAccess.CreateBlankStrings(_visibleColumns.Count)

            Me.mainGridView.OptionsView.ColumnAutoWidth = True

            ' Both handlers are called once with Nothing to apply the toggles' starting Checked
            ' states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            CodeRepositoryItems()

            FormAlterosSistimatos(Me.mainGridView)

            ' ForceInitialize makes rows available before FocusRowByValue searches the
            ' _uniqueField column for TitleMD.
            Me.dataGrid.ForceInitialize()

            ' Focusing is skipped when TitleMD equals the sentinel string.
            If TitleMD <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(mainGridView, TitleMD, _uniqueField)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs even when Load fails or closes early, so the form and bar captions are always
            ' translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try

    End Sub

    Private Sub AtlWriting()
        Try
            ' Shows a wait form while the DataTable loads; Finally closes it even when the query
            ' fails.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before the new DataTable arrives, so entries tied to the old rows are not
            ' saved or deleted against the new data.
            Bookmarks.Clear()
            ' Errors are swallowed, so a failed query leaves the previous DataSource in place.
            Me.dataGrid.DataSource = DataAccess2.FillDataTable(_selectSql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        AtlWriting()
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick

        Try

            Dim MsgBoxResult As New DialogResult
            ' This handler asks for confirmation and deletes the selected rows; only Yes
            ' continues, and No or Cancel leaves the grid unchanged.
            MsgBoxResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If Not (MsgBoxResult = Windows.Forms.DialogResult.Yes) Then Exit Sub

            ' Selected rows are identified by _uniqueField and recorded in Bookmarks.
            GridHelper.CollectAndDeleteSelectedRows(Me.mainGridView, Bookmarks, _uniqueField)

        Catch
        End Try

    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExtraButtonItem.ItemClick, PrintItem.ItemClick
        ' Both the extra button and the print button open the grid's print preview.
        Me.mainGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked = True Then
            ' AlwaysVisible keeps the panel from being closed by the user while the toggle is on.
            Me.mainGridView.OptionsFind.AllowFindPanel = True
            Me.mainGridView.OptionsFind.AlwaysVisible = True
            Me.mainGridView.ShowFindPanel()
        Else
            Me.mainGridView.OptionsFind.AllowFindPanel = False
            Me.mainGridView.OptionsFind.AlwaysVisible = False
            Me.mainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.mainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the open cell editor so its value is validated and included in the save.
        Me.mainGridView.CloseEditor()
        ' Saving runs only when the current row passes ValidateRow.
        If Me.mainGridView.UpdateCurrentRow() Then
            FormSearc(True)
        End If
    End Sub

    Private Sub FormSearc(ByVal showSaved As Boolean)

        Try

            ' The save helper gets the schema, the visible columns, _DbTypes and Bookmarks, so it
            ' can write edited rows and apply recorded deletions.
            GridHelper.SaveModifiedGridRows(Me, Me.mainGridView, GridKodikos, _selectSql, _uniqueField, AcrSettings, _visibleColumns, _DbTypes, Bookmarks, Nothing, Nothing, False)

        Catch
        End Try

    End Sub

    Private Sub mainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles mainGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog when ValidateRow rejects a row; the row
        ' stays invalid and focused.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub mainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles mainGridView.ValidateRow
        Try

            Dim View As GridView = CType(sender, GridView)

            ' One column must hold a non-empty string and the other must not be empty; the helpers
            ' receive e so they can mark the row invalid.
            GridHelper.ValidateNonEmptyString(View, CallerVerifier.GetString2(-1143397368), e)

            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1143397313), e, True)

        Catch
        End Try
    End Sub

    Private Sub dataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dataGrid.KeyDown
        ' Delete uses the same confirmation and deletion path as the delete toolbar button.
        If e.KeyCode = Keys.Delete Then
            Dim MsgBoxResult As New DialogResult
            MsgBoxResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Not (MsgBoxResult = Windows.Forms.DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.mainGridView, Bookmarks, _uniqueField)
        End If
    End Sub

    Private Sub ContextSaveMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextDeleteMenuItem.Click
        ' The context delete reuses the toolbar handler, so it shows the same confirmation.
        PrintPreviewItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddRowMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextAddRowMenuItem.Click
        Me.mainGridView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        Me.mainGridView.SelectAll()
    End Sub

    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextClearSelectionMenuItem.Click
        Me.mainGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.mainGridView.AddNewRow()
    End Sub

    Private Sub DataGridForm41_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            ' F5 adds a row, F6 saves, and F7 runs the confirmed delete of the selected rows.
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            PrintPreviewItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub ContextRemoveMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContextRemoveMenuItem.Click

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reads the focused row's code as an integer, with -1 as the fallback. For example, a
            ' cell holding 7 gives 7.
            Dim focusedCode As Integer = DataAccess2.ToIntOrDefault(Me.mainGridView.GetRowCellValue(Me.mainGridView.FocusedRowHandle, Me.mainGridView.Columns.Item(CallerVerifier.GetString2(-1143397313))), -1)

            ' A new form is created only when ActivateOwnedForm returns False. Making it owned
            ' ties its lifetime to this form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143398000)) Then

                ' When the code is -1, the sentinel string is passed instead of the number, so the
                ' new form opens without a preselected code.
                Dim MPM As New DataGridForm18(CallerVerifier.GetString2(-1144101327), String.Empty, If(focusedCode = -1, CallerVerifier.GetString2(-1144004860), CStr(focusedCode)), True, True, True, Nothing, Nothing)

                Me.AddOwnedForm(MPM)

                MPM.Show()

            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub OpenDetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        ' The toolbar detail button and the context menu item share one handler.
        ContextRemoveMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub mainGridView_ShownEditor(sender As Object, e As EventArgs) Handles mainGridView.ShownEditor

        Try
            ' Only columns whose Tag is an Integer get a limit. The absolute value is used, so a
            ' Tag of -50 gives a MaxLength of 50.
            If TypeOf mainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.mainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim tx As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.mainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                tx.MaxLength = CInt(Math.Abs(mainGridView.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            ' Errors are shown in a timed alert that lasts 10 seconds instead of being thrown from
            ' the editor event.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
