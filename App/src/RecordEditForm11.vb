' Shows one table's rows in a grid where the user can add, edit, delete, import, export and save
' them. Load reads the table schema into cm, registers column layouts, builds the query text in
' BuildQueryPaths and fills the grid through Search1, then attaches the lookup editors and sets
' column widths. SaveChanges hands the grid, schema, column list, Ccid and DelList to
' GridHelper.SaveModifiedGridRows, and reloads only when asked to. Mode is shared state: above
' zero it narrows the query, pre-fills the parent column on new rows and hides that column.
' Closing with pending edits or deletions asks whether to save them first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditForm11
    ''' <summary>
    ''' Lookup editor supplied by the caller; when the form closes it is handed to
    ''' GridHelper.RefreshLookUpValue, and Nothing skips that step.
    ''' </summary>
    Private diHwy As DevExpress.XtraEditors.LookUpEdit
    Dim TableName As String = CallerVerifier.GetString2(-1144424877)
    ''' <summary>
    ''' Schema read in Load and later passed to ApplyColumnLayout and SaveModifiedGridRows; it stays
    ''' Nothing until Load runs, and a schema without Fields closes the form.
    ''' </summary>
    Dim cm As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout in Load; its count sets the size of Ccid and Cola, so
    ''' those must be created after it.
    ''' </summary>
    Dim col As New List(Of String)
    ''' <summary>
    ''' Key column name, "Id" unless the caller passes another; it is used to focus a row on load,
    ''' to collect deleted rows and to save.
    ''' </summary>
    Dim Table_Viewer As String
    ''' <summary>
    ''' Row key value to focus after loading; the constructor default is "-1", and no row is focused
    ''' while it equals the sentinel string checked in Load.
    ''' </summary>
    Dim where As String
    Dim AddChange As String
    ''' <summary>
    ''' Full query text that Search1 runs, built by BuildQueryPaths; AddChange, its first part, is
    ''' also handed to the save helper.
    ''' </summary>
    Dim find As String
    Dim WhereClause As String
    Dim OrderByField As String
    ''' <summary>
    ''' Both lists are replaced in Load with one blank string per entry in col; only Ccid reaches
    ''' the save helper.
    ''' </summary>
    Dim Ccid As New List(Of String)
    Dim Cola As New List(Of String)
    ''' <summary>
    ''' Rows marked for deletion; the delete handlers add to it, the save and close checks read it,
    ''' and every Search1 call empties it.
    ''' </summary>
    Dim DelList As New List(Of String)
    Dim RepositoryItemLookUpEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Dim RepositoryItemSearchLookUpEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
    ''' <summary>
    ''' Parent key used as a filter; 0 loads every row and leaves the parent column visible and
    ''' editable.
    ''' </summary>
    Public Mode As Integer

    ''' <summary>
    ''' Only stores arguments and sets toolbar visibility; no data is read until Load, so fields
    ''' like cm are still Nothing here. CodeBT shows or hides the find-panel toggle, MakeBt the
    ''' auto-filter toggle, and HYY becomes Mode.
    ''' </summary>
    Sub New(Optional TVW As String = "Id", Optional ModeText As String = "", Optional Where1 As String = "-1", Optional CodeBT As Boolean = True, Optional MakeBt As Boolean = True, Optional DelBt As Boolean = True, Optional HY As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional HYY As Integer = 0)
        InitializeComponent()
        Table_Viewer = TVW
        Mode = HYY
        ' The caption changes only when ModeText is non-empty; otherwise the designer caption
        ' stays.
        If ModeText.Length > 0 Then
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143119939)) & CallerVerifier.GetString2(-1144118488) & ModeText
        End If
        diHwy = HY
        where = Where1
        If CodeBT Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If MakeBt Then
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub RecordEditForm11_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed fires only after FormClosing allowed the close, so the bounds saved here are
        ' the ones RestoreFormBounds reads on the next Load.
        FormLauncher.SaveFormBounds(Me)
        If diHwy IsNot Nothing Then GridHelper.RefreshLookUpValue(diHwy)
    End Sub

    ''' <summary>
    ''' Yes saves without reloading, because the window is about to close. Cancel keeps the window
    ''' open. No closes it and drops the edits. If the focused row fails validation, the save is
    ''' skipped and the window stays open. Any exception is swallowed so closing is never blocked.
    ''' </summary>
    Private Sub RecordEditForm11_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Edited rows and a non-empty DelList both count as pending, so a form with only
            ' deletions still prompts.
            If GridHelper.HasPendingChangesOrDeletions(DataView, DelList) Then
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If (result = DialogResult.Yes) Then
                    ' CloseEditor pushes the value still in the active cell into the row, and
                    ' UpdateCurrentRow then runs DataView_ValidateRow; without it the last typed
                    ' value would be lost.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow Then
                        Call SaveChanges(False)
                        ' Checked again after saving: if the save left edits or deletions behind,
                        ' the window stays open instead of losing them.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, DelList) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Attaches a file-based lookup editor to one column and then the search lookup. The column
    ''' must already exist in the view, so this runs after ApplyColumnLayout; if it does not, the
    ''' column lookup yields Nothing, the assignment throws, and the Catch leaves the default
    ''' editor.
    ''' </summary>
    Private Sub Edit_Hwy()
        Try
            ' The Tag holds the source name and is read back with CStr as the binder's source
            ' argument, keeping both in one place.
            RepositoryItemLookUpEdit1.Tag = CallerVerifier.GetString2(-1143199587)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit1, CStr(RepositoryItemLookUpEdit1.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(RepositoryItemLookUpEdit1)
            DataView.Columns(CallerVerifier.GetString2(-1144427997)).ColumnEdit = RepositoryItemLookUpEdit1
            LoadSearchRepository()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds a query from the edition name and a formatted label, keeps it in the Tag, and binds
    ''' the search lookup with it and two field names. The editor goes on the parent column, the
    ''' same one DataView_InitNewRow fills with Mode and DataView_ShownEditor adjusts.
    ''' </summary>
    Public Sub LoadSearchRepository()
        Try
            RepositoryItemSearchLookUpEdit1.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143167879) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(RepositoryItemSearchLookUpEdit1, RepositoryItemSearchLookUpEdit1.View, CStr(RepositoryItemSearchLookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            DataGrid.RepositoryItems.Add(RepositoryItemSearchLookUpEdit1)
            DataView.Columns(CallerVerifier.GetString2(-1144622751)).ColumnEdit = RepositoryItemSearchLookUpEdit1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths and tooltips on the columns laid out in Load, always on DataView. Any missing
    ''' column throws and the Catch stops the remaining settings.
    ''' </summary>
    Private Sub ImEx_MasterFile1(View1 As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' With Mode above zero every loaded row has the same parent, so the parent column is
            ' hidden rather than sized.
            If Mode = 0 Then
                DataView.Columns(CallerVerifier.GetString2(-1144622751)).Width = 100
            Else
                DataView.Columns(CallerVerifier.GetString2(-1144622751)).Visible = False
            End If

            DataView.Columns(CallerVerifier.GetString2(-1144427997)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144117929)).Width = 250
            DataView.Columns(CallerVerifier.GetString2(-1143206711)).Width = 250
            DataView.Columns(CallerVerifier.GetString2(-1143185990)).Width = 230
            DataView.Columns(CallerVerifier.GetString2(-1143185797)).Width = 100
            DataView.Columns(CallerVerifier.GetString2(-1143185782)).Width = 100
            DataView.Columns(CallerVerifier.GetString2(-1143206711)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143120093))
            DataView.Columns(CallerVerifier.GetString2(-1143185990)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143158326))
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Joins the select prefix, an optional parent filter and the sort into find, then reloads
    ''' immediately, so calling it again rebuilds and refreshes the grid. For Mode 0 the where part
    ''' is empty and JoinNonEmpty leaves it out; for Mode 7 the where part carries the digits 7.
    ''' </summary>
    Public Sub BuildQueryPaths()
        Try
            AddChange = CallerVerifier.GetString2(-1143136052) & TableName
            If Mode > 0 Then
                ' Mode is an Integer, so only its digits are inserted into the query text.
                WhereClause = CallerVerifier.GetString2(-1143120661) & Mode & CallerVerifier.GetString2(-1144100262)
            Else
                WhereClause = String.Empty
            End If

            OrderByField = CallerVerifier.GetString2(-1143136155)
            find = DataAccess.JoinNonEmpty(AddChange, WhereClause, OrderByField)
            Search1()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: schema first, layout values before ApplyColumnLayout reads cm, Ccid and Cola
    ''' only after col is filled, editors after the columns exist, and ForceInitialize before
    ''' focusing a row so the rows are present.
    ''' </summary>
    Private Sub RecordEditForm11_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 900, 550)
            cm = DataAccess2.GetTableSchema(TableName)
            ' Without a schema nothing can be laid out or saved, so the user is told and the form
            ' closes; the Finally still translates the form.
            If cm.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' These seven calls record values in cm that ApplyColumnLayout reads further down, so
            ' they must stay ahead of it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144223305), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1143199720), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117929), CallerVerifier.GetString2(-1144246832), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1143120648), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185990), CallerVerifier.GetString2(-1143158054), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185797), CallerVerifier.GetString2(-1143158081), cm)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185782), CallerVerifier.GetString2(-1143158124), cm)
            BuildQueryPaths()
            GridHelper.ApplyColumnLayout(DataView, cm, col)
            ' One blank string for each column in col, so the lists match the column count the
            ' save helper works with.
            Ccid = DataAccess.CreateBlankStrings(col.Count)
            Cola = DataAccess.CreateBlankStrings(col.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers with Nothing applies the toggles' current checked state
            ' to the view without waiting for a user click.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            Edit_Hwy()
            ImEx_MasterFile1(DataView)
            DataGrid.ForceInitialize()
            If where <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(DataView, where, Table_Viewer)
            End If

        Catch ex As Exception
            ' Any load error is shown in a timed alert for 10000 ms, ten seconds, instead of a
            ' dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form, empties DelList because marked deletions refer to the old rows, and
    ''' swaps in a new table. A failed fill is swallowed, leaving the old rows shown with DelList
    ''' already empty; the Finally always closes the wait form.
    ''' </summary>
    Private Sub Search1()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DelList.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(find, CallerVerifier.GetString2(-1144099859))
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CloseFormItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseFormItem.ItemClick
        ' This item reloads rather than closes: the new table replaces the old one, so unsaved
        ' edits and the delete list are dropped.
        Search1()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes; No and Cancel both leave the rows untouched. The selected rows are
            ' collected into DelList by the Table_Viewer key.
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (result = DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, DelList, Table_Viewer)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' RefreshItem and PrintPreviewItem share this handler, so both open the print preview and
    ''' neither reloads data.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are set together so the panel can neither be closed by
        ' the user while checked nor reopened while unchecked.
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

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the active cell and validates the row first; an invalid row is not saved and
        ' keeps its error shown in the grid.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' ADS chooses whether to reload after a successful save: the toolbar passes True, the closing
    ''' check passes False. SaveItem is disabled for the duration so a second click cannot start
    ''' another save, and the Finally re-enables it even when an exception is swallowed.
    ''' </summary>
    Private Sub SaveChanges(ADS As Boolean)

        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, TableName, AddChange, Table_Viewer, cm, col, Ccid, DelList, Nothing, Nothing, False) Then
                ' A publish only follows a successful save, and only while DataEntryForm5 is open
                ' and the settings value equals 1; it is keyed by Mode.
                If ServiceRegistry.GetDataEntryForm5() IsNot Nothing Then
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252680), False) = 1 Then
                        RemoteSync.PublishPackage(Mode, String.Empty)
                    End If
                End If
                ' Reloading only on success keeps failed edits in the grid for the user to
                ' correct.
                If ADS Then Search1()
            End If
        Catch

        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog; the row stays invalid, so
        ' UpdateCurrentRow returns False and the save or close is skipped.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each call checks that one column of the row is not empty; passing e lets the helper
            ' mark the row invalid.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144622751), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144427997), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143185990), e, True)
        Catch

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key uses the same confirmation and helper as the toolbar delete button.
        If e.KeyCode = Keys.Delete Then
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (result = DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, DelList, Table_Viewer)
            End If
        End If
    End Sub

    Private Sub FirstContextItem_Click(sender As Object, e As EventArgs) Handles FirstContextItem.Click
        ' The five context items repeat save, delete, new row, select all and clear selection.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SecondContextItem_Click(sender As Object, e As EventArgs) Handles SecondContextItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ThirdContextItem_Click(sender As Object, e As EventArgs) Handles ThirdContextItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub FourthContextItem_Click(sender As Object, e As EventArgs) Handles FourthContextItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub FifthContextItem_Click(sender As Object, e As EventArgs) Handles FifthContextItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        ' AddNewRow raises DataView_InitNewRow, which fills the parent column and may copy values
        ' from the other form.
        DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' With Mode &gt; 0, each new row gets the parent value, so it matches the current filter. If
    ''' the GridForm4 form is open and the checked column equals 1, the value in its focused main-grid
    ''' row is copied into two columns.
    ''' </summary>
    Private Sub DataView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If Mode > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144622751)), Mode)
            End If
            If ServiceRegistry.GetGridForm4() IsNot Nothing Then

                If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144427997))) = 1 Then
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144117929)), ServiceRegistry.GetGridForm4()._gridView.GetRowCellValue(ServiceRegistry.GetGridForm4()._gridView.FocusedRowHandle, ServiceRegistry.GetGridForm4()._gridView.Columns(CallerVerifier.GetString2(-1144249907))))
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1143185990)), ServiceRegistry.GetGridForm4()._gridView.GetRowCellValue(ServiceRegistry.GetGridForm4()._gridView.FocusedRowHandle, ServiceRegistry.GetGridForm4()._gridView.Columns(CallerVerifier.GetString2(-1144249907))))
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F3 opens the document editor, F5 adds a row, F6 saves and F7 deletes, each through the
        ' same handler as its button.
        If e.KeyCode = Keys.F3 Then
            AddRecordMenuItem_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub ImportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportItem.ItemClick
        Try
            Dim str As String
            ' One of two command strings is chosen by DataAccess.IsDirty, run with a 30-second
            ' timeout, and the grid is reloaded to show the result.
            If DataAccess.IsDirty Then
                str = CallerVerifier.GetString2(-1143150238)
            Else
                str = CallerVerifier.GetString2(-1143148268)
            End If
            DataAccess2.ExecuteWithStatus(str, 30, False, True, True)
            Search1()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the parent column's search lookup is adjusted: its columns are generated, the
            ' first is hidden, and the popup is sized to fit the rest.
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144622751) AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch

        End Try
    End Sub

    Private Sub AddRecordMenuItem_Click(sender As Object, e As EventArgs) Handles AddRecordMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' An already open owned editor with that name is activated instead of a second copy
            ' being made. A new one gets this view and the focused row, and as an owned form it
            ' closes with this window.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then
                Dim frm As New DocumentEditorForm(DataView, CallerVerifier.GetString2(-1143206711), DataView.FocusedRowHandle, False, Nothing, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch

        Finally
            ' The wait form is closed in Finally, so an error while opening the editor does not
            ' leave it on screen.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        ' Export needs a value in the focused row's key column; an empty cell shows an error and
        ' stops before the confirmation.
        If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144208458)))) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143136192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143136235)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If (result = DialogResult.Yes) Then
            Dim Newcode As New List(Of String)
            Try
                Dim sqlCmda As String
                Dim alt As DataTable
                Dim sql1 As String
                ' CInt throws on a non-numeric value, and the Catch below shows it as a timed
                ' alert. A value of 12 puts the digits 12 into the query text.
                Dim nwhy As Integer = CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144208458))))
                sqlCmda = CallerVerifier.GetString2(-1143135492) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143135730) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143135252) & nwhy & CallerVerifier.GetString2(-1143135274)
                alt = DataAccess2.FillDataTable(sqlCmda, CallerVerifier.GetString2(-1144031639))
                sql1 = CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143135316)
                ' Insert statements built from the fetched rows go into Newcode; they run in one
                ' transaction only when at least one was built.
                DatabaseHelper.BuildInsertStatements(alt, sql1, Newcode, Nothing, 0, False)
                If Newcode.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, Newcode, 30, Nothing, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        End If
    End Sub

End Class
