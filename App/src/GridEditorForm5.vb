' A DevExpress grid form edits the rows of one table, identified by v_type. Load reads the schema,
' builds the query and fills the grid through myModulGrid; simpanGrid saves through
' GridHelper.SaveModifiedGridRows. arr_gd_rowedit is handed to the delete, save and pending-change
' helpers and is cleared on every reload, so it only ever concerns the data currently shown. A
' successful save sets form_modified. When the form closes, that flag makes it refresh the
' caller's lookup editor or repository item. Toolbar items, context-menu items and the F5 to F7
' keys all route to the same add, save and delete handlers.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditorForm5
    ''' <summary>
    ''' Caller's lookup editor; it is only touched in FormClosed, and only after a successful save.
    ''' </summary>
    Private edit_control As LookUpEdit
    ''' <summary>
    ''' Table or query name passed to the schema lookup, the save helper and the scalar query run
    ''' when the form closes.
    ''' </summary>
    Private v_type As String = My.Resources.x_openquery
    ''' <summary>
    ''' Replaced in Load by the schema for v_type, and filled with column titles before the grid
    ''' layout is applied.
    ''' </summary>
    Private columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its Count sizes arr_gd_column_type and arr_gd_rowview.
    ''' </summary>
    Private arr_gd_column As New List(Of String)
    Private parm_field_name As String
    Private parm_record_id As String
    Private parm_record_type As String
    Private parm_field_title As String
    Private parm_record_value As String
    Private v_filter As String
    Private v_modeltble As String
    Private v_field As String
    Private v_value As String

    Private arr_gd_column_type As New List(Of String)
    Private arr_gd_rowview As New List(Of String)
    ''' <summary>
    ''' Shared with the delete, save and pending-change helpers; myModulGrid empties it before each
    ''' reload.
    ''' </summary>
    Private arr_gd_rowedit As New List(Of String)
    Private arr_gd_table As New List(Of String)
    Private arr_tble_field As New List(Of String)

    Private repositoryLookUpEdit As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Private v_prev_rec As Integer = 0

    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success; it gates all refresh work in FormClosed.
    ''' </summary>
    Private form_modified As Boolean = False

    Private v_col_lookup As New List(Of String)

    ''' <summary>
    ''' Set when the permission check in Load closes the form, so FormClosing skips the save prompt.
    ''' </summary>
    Private form_closing As Boolean = False

    ''' <summary>
    ''' parm_record_id names the key column, which is hidden and used to find and delete rows.
    ''' show_baris and show_cari only set the initial visibility of the find-panel and auto-filter
    ''' toolbar items. An empty report name keeps the designer title.
    ''' </summary>
    Sub New(Optional parm_record_id As String = "Id", Optional parm_report_name As String = "", Optional parm_record_type As String = "", Optional parm_record_value As String = "-1", Optional show_baris As Boolean = True, Optional show_cari As Boolean = True, Optional show_export As Boolean = True, Optional parm_edit_control As LookUpEdit = Nothing, Optional parm_repository_item_lookup As RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.parm_record_id = parm_record_id
        If parm_report_name.Length > 0 Then
            Me.Text = parm_report_name
        End If

        Me.edit_control = parm_edit_control
        Me.repositoryLookUpEdit = parm_repository_item_lookup
        Me.parm_record_value = parm_record_value
        Me.parm_record_type = parm_record_type

        If show_baris Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If show_cari Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub GridEditorForm5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are stored on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)

        If form_modified Then
            If edit_control IsNot Nothing Then

                GridHelper.RefreshLookUpValue(edit_control)

                ' The caller's editor gets a new value only when its current value fails
                ' validation and the grid grew since loading. For example, 5 rows at load and one
                ' added and saved gives 6 > 5, so the editor takes the value from a scalar query
                ' built from resource fragments, the key column name and v_type.
                If Not GridHelper.ValidateLookUpEdit(edit_control, String.Empty, False, False) And GridView.DataRowCount > v_prev_rec Then
                    edit_control.EditValue = DataAccess2.ExecuteScalarInt(My.Resources.x_pilihan_dari & parm_record_id & My.Resources.x_pilihan_dari_sambung & v_type)
                End If

            End If

            If repositoryLookUpEdit IsNot Nothing Then
                ' Reinitialises the repository item so its lookup list reflects the saved rows.
                GridHelper.InitLookUpRepository(repositoryLookUpEdit)
            End If

        End If

    End Sub

    Private Sub GridEditorForm5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing started by the failed permission check must not prompt about unsaved rows.
            If form_closing Then Return
            ' The prompt's default button is No, so pressing Enter closes the form without saving.
            ' Yes saves without reloading the grid, because the form is about to go away. Cancel,
            ' or a Yes whose save does not go through, keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(GridView, arr_gd_rowedit) Then

                Dim v_reply As Integer = XtraMessageBox.Show(TranslationModule.Translate(My.Resources.x_adakah_perlu_simpan_segera), TranslationModule.Translate(My.Resources.x_notice), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If v_reply = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the focused row, so
                    ' an incomplete row cancels the close instead of being saved.
                    If GridView.UpdateCurrentRow Then
                        simpanGrid(False)
                    Else
                        e.Cancel = True
                    End If
                    If GridHelper.HasPendingChangesOrDeletions(GridView, arr_gd_rowedit) Then e.Cancel = True

                ElseIf v_reply = DialogResult.Cancel Then
                    e.Cancel = True
                    Return
                End If

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works on the form's GridView: it hides the key column and sets fixed widths of 50, 200 and
    ''' 100. If any column lookup throws, the remaining statements are skipped silently.
    ''' </summary>
    Private Sub FormatGridColumns(ByVal obj As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            GridView.Columns(parm_record_id).Visible = False

            GridView.Columns(My.Resources.x_nama_pengguna).Width = 50
            GridView.Columns(My.Resources.x_kata_laluan_pengguna).Width = 200
            GridView.Columns(My.Resources.x_peringkat).Width = 100

        Catch
        End Try
    End Sub

    Private Sub GridEditorForm5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 156 must be allowed; otherwise the splash is closed, the error names the
            ' feature number, and the form closes without a prompt.
            If Not MainMenuHelper.IsFeatureAllowed(156, My.Resources.x_modul_borang) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(My.Resources.x_pengguna_diharamkan_buka_fungsi) & 156 & My.Resources.x_sila_hubungi_mis & AppHelper.AppInfo, TranslationModule.Translate(My.Resources.x_ralat), MessageBoxButtons.OK, MessageBoxIcon.Error)
                form_closing = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 760, 700)

            ' The schema must be loaded before SetColumnLayoutValue, which writes the three column
            ' titles into columnLists.
            columnLists = DataAccess2.GetTableSchema(v_type)

            ' A schema with no Fields means nothing can be shown or saved, so loading stops here.
            If IsNothing(columnLists.Fields) Then
                XtraMessageBox.Show(TranslationModule.Translate(My.Resources.x_senarai_maklumat_tidak_dijumpai), TranslationModule.Translate(My.Resources.x_ralat), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            GridHelper.SetColumnLayoutValue(My.Resources.x_nama_pengguna, My.Resources.x_field_title_nama_pengguna, columnLists)
            GridHelper.SetColumnLayoutValue(My.Resources.x_kata_laluan_pengguna, My.Resources.x_field_title_kata_laluan_pengguna, columnLists)
            GridHelper.SetColumnLayoutValue(My.Resources.x_peringkat, My.Resources.x_field_title_peringkat, columnLists)

            ' The filter, key field and key column name are joined into the query that fills the
            ' grid. v_filter is also passed to the save helper, so both use the same condition.
            v_filter = My.Resources.x_isrecordID & v_type
            v_field = My.Resources.x_record_id
            v_value = parm_record_id
            v_modeltble = DataAccess.JoinNonEmpty(v_filter, v_field, v_value)

            myModulGrid()
            ' Snapshot taken right after the first fill, before any user edits.
            v_prev_rec = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnLists, arr_gd_column)

            ' These blank lists depend on arr_gd_column, so they must follow ApplyColumnLayout.
            arr_gd_column_type = DataAccess.CreateBlankStrings(arr_gd_column.Count)
            arr_gd_rowview = DataAccess.CreateBlankStrings(arr_gd_column.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly applies the toolbar items' initial checked states to
            ' the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            FormatGridColumns(GridView)
            GridControl.ForceInitialize()

            ' A specific row is focused only when the caller passed a value other than the default
            ' resource value.
            If Not parm_record_value = My.Resources.x_default Then

                GridHelper.FocusRowByValue(GridView, parm_record_value, parm_record_id)

            End If
        Catch ex As Exception
            ' Any load failure is reported through a timed alert rather than a modal dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Translation runs in Finally, so the form is translated even after a load error.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try
    End Sub


    Private Sub myModulGrid()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before the new data source is set, so tracked rows from the old data never
            ' reach the next save.
            arr_gd_rowedit.Clear()

            ' On failure the exception is swallowed and the grid keeps its previous data source,
            ' while the splash is still closed in Finally.
            GridControl.DataSource = DataAccess2.FillDataTable(v_modeltble, My.Resources.x_dr_column_name)

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The focus is restored by row handle, meaning position, not by key; if the reload
            ' changes the row order, a different record ends up focused.
            Dim currentRow As Integer = GridView.FocusedRowHandle
            myModulGrid()
            GridView.FocusedRowHandle = currentRow
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            Dim v_soal As Integer
            v_soal = XtraMessageBox.Show(TranslationModule.Translate(My.Resources.x_adakah_perlu_padam_rekod), TranslationModule.Translate(My.Resources.x_padam_rekod), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes deletes; No and Cancel both return, and No is the default button.
            If v_soal <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(GridView, arr_gd_rowedit, parm_record_id)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the open cell, and UpdateCurrentRow then runs ValidateRow; if
        ' validation fails, nothing is saved.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            Me.simpanGrid(True)
        End If

    End Sub

    Private Sub simpanGrid(parm_refresh As Boolean)
        Try
            ' Save is disabled during the save to stop a second click from re-entering, and
            ' Finally re-enables it even on error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, v_type, v_filter, parm_record_id, columnLists, arr_gd_column, arr_gd_column_type, arr_gd_rowedit, Nothing, Nothing, False) Then
                form_modified = True

                ' FormClosing passes False because reloading a form that is about to close is
                ' wasted work.
                If parm_refresh Then
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog, so a rejected row stays focused with no message
        ' box.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each of the three columns is checked separately; an exception in any check is
            ' swallowed, leaving the row's validity as set so far.
            GridHelper.ValidateColumnNotEmpty(view, My.Resources.x_nama_pengguna, e, True)
            GridHelper.ValidateColumnNotEmpty(view, My.Resources.x_kata_laluan_pengguna, e, True)
            GridHelper.ValidateColumnNotEmpty(view, My.Resources.x_peringkat, e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Delete in the grid follows the same confirm-then-delete path as the toolbar Delete item.
        If e.KeyCode = Keys.Delete Then
            Dim v_soal As Integer
            v_soal = XtraMessageBox.Show(TranslationModule.Translate(My.Resources.x_adakah_perlu_padam_rekod), TranslationModule.Translate(My.Resources.x_padam_rekod), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If v_soal <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(GridView, arr_gd_rowedit, parm_record_id)
            Return
        End If
    End Sub

    Private Sub ContextSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextSaveItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextDeleteItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextAddItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextSelectAllItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ContextClearItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextClearItem.Click
        GridView.ClearSelection()
    End Sub


    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridEditorForm5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' F5 adds a row, F6 saves and F7 deletes; each calls the matching toolbar handler with
        ' Nothing arguments.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub


    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor

        '=--------- change lookup column width -------------
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' For the key column, a SearchLookUpEdit popup gets its columns populated, the first
            ' column hidden and the popup best-fitted to the rest.
            If view.FocusedColumn.FieldName = parm_record_id Then

                If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then

                    Dim edit2 As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)

                    edit2.Properties.PopulateViewColumns()
                    edit2.Properties.View.Columns(0).Visible = False
                    edit2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    edit2.Properties.View.BestFitColumns()

                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try


        ' A separate Try block keeps a failure in the lookup sizing from skipping the length limit
        ' below.
        Try

            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then

                Dim tx_edit As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                ' An integer column Tag becomes the text editor's maximum length; Math.Abs makes a
                ' Tag of -30 give a limit of 30.
                tx_edit.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)

            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(My.Resources.x_column_tag_not_integer & ex.Message.ToString, 10000)

        End Try
    End Sub
End Class
